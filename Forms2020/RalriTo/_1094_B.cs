/*
 * Holds one 1094-B filer record, exposes it to the PDF printers as named field values, and reports
 * validation failures as a JSON-like string. String properties pass their values through Truncate
 * with fixed limits both when set and when read, so ToFieldData hands on the limited values.
 * Validate clears the error list, calls FormValidation, then groups whatever failed results
 * _formErrors holds by field into the returned ValidationResult.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DorbeVo;
using DorbeVo.Forms2020;

namespace RalriTo.Forms2020
{
	[DataObject]
    [FormYearAttribute(2020)]
	[FormTypeAttribute("1094-B")]
	[DataOperationClass(typeof(_1094_B_DatabaseOperations))]
	public class _1094_B : I_1094_B, IId, IFormValidation
	{
		public long Id
		{
			get;
			set;
		}

		private string _Filers_name1_;
		/// <summary>
		/// Each property of this shape applies its limit on set and again on get; a null value is
		/// stored and returned as null without calling Truncate.
		/// </summary>
		public string Filers_name1_ { get { return _Filers_name1_?.Truncate(75); } set { _Filers_name1_ = value == null ? null : value.Truncate(75); } }
		private string _Employer_identification_number_;
		public string Employer_identification_number_ { get { return _Employer_identification_number_?.Truncate(10); } set { _Employer_identification_number_ = value == null ? null : value.Truncate(10); } }
		private string _Contact_name_;
		public string Contact_name_ { get { return _Contact_name_?.Truncate(120); } set { _Contact_name_ = value == null ? null : value.Truncate(120); } }
		private string _telephone_number_;
		public string telephone_number_ { get { return _telephone_number_?.Truncate(30); } set { _telephone_number_ = value == null ? null : value.Truncate(30); } }
		private string _Street_address1_;
		public string Street_address1_ { get { return _Street_address1_?.Truncate(35); } set { _Street_address1_ = value == null ? null : value.Truncate(35); } }
		private string _City_town_;
		public string City_town_ { get { return _City_town_?.Truncate(22); } set { _City_town_ = value == null ? null : value.Truncate(22); } }
		private string _Zipcode_;
		public string Zipcode_ { get { return _Zipcode_?.Truncate(16); } set { _Zipcode_ = value == null ? null : value.Truncate(16); } }
		private string _Title_;
		public string Title_ { get { return _Title_?.Truncate(35); } set { _Title_ = value == null ? null : value.Truncate(35); } }
		public DateTime? Date_ { get; set; }
		private string _Filers_name2_;
		public string Filers_name2_ { get { return _Filers_name2_?.Truncate(75); } set { _Filers_name2_ = value == null ? null : value.Truncate(75); } }
		private string _Street_address2_;
		public string Street_address2_ { get { return _Street_address2_?.Truncate(35); } set { _Street_address2_ = value == null ? null : value.Truncate(35); } }
		private string _State_province_;
		public string State_province_ { get { return _State_province_?.Truncate(17); } set { _State_province_ = value == null ? null : value.Truncate(17); } }
		private static readonly string[] StateFiling = new string[] {};
		private string _Signature_;
		public string Signature_ { get { return _Signature_?.Truncate(50); } set { _Signature_ = value == null ? null : value.Truncate(50); } }
		public string Country_code_ { get; set; }
		private string _Total_number_Forms_;
		public string Total_number_Forms_ { get { return _Total_number_Forms_?.Truncate(5); } set { _Total_number_Forms_ = value == null ? null : value.Truncate(5); } }
		public string Select_Filler_Payer_ { get; set; }
		/// <summary>
		/// Returns a new list built from the static array, so callers can change it without
		/// touching the shared StateFiling.
		/// </summary>
		public List<string> StateFilingList()
		{
            return new List<string>(StateFiling);
		}
		/// <summary>
		/// Failed checks accumulate here during one Validate call. Validate clears it first so
		/// results from earlier calls are not counted again.
		/// </summary>
		private List<ValidatorResult> _formErrors = new List<ValidatorResult>();
		/// <summary>
		/// A failing field listed in one of these sets adds the isPayerValid or isRecipientValid
		/// false flag to the result.
		/// </summary>
		private HashSet<string> _payerFields = new HashSet<string>();
		private HashSet<string> _recipientFields = new HashSet<string>();
		public ValidationResult Validate()
		{
			_formErrors.Clear();
			FormValidation();
			bool allIsValid = true;
			bool payerValid = true;
            bool recipientValid = true;
            var list = new List<string>();
            var errors = new HashSet<string>();
            // Only failed results are kept, grouped by field name, so each field yields a single
            // entry.
            var validationResults = _formErrors.Where(q => !q.IsValid).GroupBy(q => q.Field, (key, g) => new { field = key, validators = g.ToList() });
            foreach (var validationResult in validationResults)
            {
                allIsValid = false;
                var messages = new List<string>();
                foreach (var message in validationResult.validators)
                {
					// Within one field, a repeated message is listed once; errors collects the
					// distinct messages across all fields for the "form" entry.
					if(!messages.Contains(message.Message))
						messages.Add(message.Message);
					errors.Add(message.Message);
                }
                var c = string.Join("|", messages);
				if (_payerFields.Contains(validationResult.field)) payerValid = false;
				if (_recipientFields.Contains(validationResult.field)) recipientValid = false;
				// For example, field Zipcode_ failing with "Required" twice and "Bad" once gives
				// "Zipcode_":"Required|Bad".
				list.Add(string.Format("\"{0}\":\"{1}\"", validationResult.field, c));
            }
            if (!payerValid)
                list.Add(string.Format("\"{0}\":\"{1}\"", "isPayerValid", "false"));
            if (!recipientValid)
                list.Add(string.Format("\"{0}\":\"{1}\"", "isRecipientValid", "false"));
			var eString = string.Join("|", errors);
			if (eString.Length > 0)
				list.Add(string.Format("\"{0}\":\"{1}\"", "form", eString));
			// With no failures, the list is empty, the result is "{  }" and allIsValid stays true.
			// Otherwise field entries come first, then the payer and recipient flags, then the
			// form entry.
			var json = "{ " + string.Join(", ", list) + " }";
			return new ValidationResult(this.Id, allIsValid, json);
		}
		#region Validation

		private void FormValidation()
		{
		}
        /// <summary>
        /// Records one failed ValidatorResult per listed field when the expression is true; with no
        /// fields, nothing is recorded.
        /// </summary>
        private void ValidateTrue(bool trueExpression, string message, params string[] fields)
		{
			if(trueExpression)
            {
				foreach(var field in fields)
					_formErrors.Add(new ValidatorResult(false, message, field));
            }
		}
		/// <summary>
		/// Same as ValidateTrue with the condition inverted: failures are recorded when the
		/// expression is false.
		/// </summary>
		private void ValidateFalse(bool falseExpression, string message, params string[] fields)
        {
			if(!falseExpression)
            {
				foreach(var field in fields)
					_formErrors.Add(new ValidatorResult(false, message, field));
            }
		}
		#endregion Validation
		#region FieldData
		/// <summary>
		/// Every name ends in '#' so FillFormsData can append the form's slot number. Values come
		/// from the property getters, so strings are already limited. Date_ is sent as a date field
		/// and all others as strings.
		/// </summary>
		public List<FireFormPDF.FieldData> ToFieldData()
		{
			var list = new List<FireFormPDF.FieldData>();
			list.Add(new FireFormPDF.FieldDataString {Name = "Filers_name1_#", Value = Filers_name1_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Employer_identification_number_#", Value = Employer_identification_number_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Contact_name_#", Value = Contact_name_});
			list.Add(new FireFormPDF.FieldDataString {Name = "telephone_number_#", Value = telephone_number_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Street_address1_#", Value = Street_address1_});
			list.Add(new FireFormPDF.FieldDataString {Name = "City_town_#", Value = City_town_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Zipcode_#", Value = Zipcode_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Title_#", Value = Title_});
			list.Add(new FireFormPDF.FieldDataDate {Name = "Date_#", Value = Date_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Filers_name2_#", Value = Filers_name2_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Street_address2_#", Value = Street_address2_});
			list.Add(new FireFormPDF.FieldDataString {Name = "State_province_#", Value = State_province_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Signature_#", Value = Signature_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Country_code_#", Value = Country_code_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Total_number_Forms_#", Value = Total_number_Forms_});
			list.Add(new FireFormPDF.FieldDataString {Name = "Select_Filler_Payer_#", Value = Select_Filler_Payer_});
			return list;
		}
		#endregion
		#region Helpers


		/// <summary>
		/// Drops a leading underscore only when a digit follows: "_1099" becomes "1099", while
		/// "_Title" and strings shorter than two characters are returned unchanged.
		/// </summary>
		private string StripLeadingUnderscore(string value)
        {
			if (value.Length < 2) return value;
			if (value[0] == '_' && char.IsDigit(value[1])) return value.Substring(1);
			return value;
        }

		#endregion
	}
}
