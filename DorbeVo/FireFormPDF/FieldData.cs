/*
 * Holds named form-field values of several kinds: string, nullable bool, long, decimal and
 * DateTime, each as a FieldData subclass that adds a Value. Cloning works in two steps. The base
 * Clone calls the virtual CreateInstanceForClone, so the new object has the right derived type,
 * and then copies Name. Each override then casts that result and copies its own Value.
 */
using System;

namespace FireFormPDF
{
	public class FieldData
	{
		public string Name { get; set; }

		public virtual FieldData Clone()
		{
			// The virtual factory gives the clone this object's runtime type. The casts in the
			// subclass Clone overrides rely on that, so they would throw if a subclass left the
			// factory unoverridden.
			FieldData clone = this.CreateInstanceForClone();
			clone.Name = this.Name;
			return clone;
		}

		protected virtual FieldData CreateInstanceForClone()
		{
			return new FieldData();
		}
	}

	public class FieldDataString : FieldData
	{
		public string Value { get; set; }

		public override FieldData Clone()
		{
			// The cast succeeds because CreateInstanceForClone is overridden below, and Name is
			// already copied at this point.
			FieldDataString clone = (FieldDataString)base.Clone();
			clone.Value = this.Value;
			return clone;
		}

		protected override FieldData CreateInstanceForClone()
		{
			return new FieldDataString();
		}
	}


	public class FieldDataBool : FieldData
	{
		public bool? Value { get; set; }

		public override FieldData Clone()
		{
			FieldDataBool clone = (FieldDataBool)base.Clone();
			clone.Value = this.Value;
			return clone;
		}

		protected override FieldData CreateInstanceForClone()
		{
			return new FieldDataBool();
		}
	}

	public class FieldDataInt : FieldData
	{
		public long? Value { get; set; }

		public override FieldData Clone()
		{
			FieldDataInt clone = (FieldDataInt)base.Clone();
			clone.Value = this.Value;
			return clone;
		}

		protected override FieldData CreateInstanceForClone()
		{
			return new FieldDataInt();
		}
	}

	public class FieldDataDecimal : FieldData
	{
		public decimal? Value { get; set; }

		public override FieldData Clone()
		{
			FieldDataDecimal clone = (FieldDataDecimal)base.Clone();
			clone.Value = this.Value;
			return clone;
		}

		protected override FieldData CreateInstanceForClone()
		{
			return new FieldDataDecimal();
		}
	}


	public class FieldDataDate : FieldData
	{
		public DateTime? Value { get; set; }

		public override FieldData Clone()
		{
			FieldDataDate clone = (FieldDataDate)base.Clone();
			clone.Value = this.Value;
			return clone;
		}

		protected override FieldData CreateInstanceForClone()
		{
			return new FieldDataDate();
		}
	}
}
