/*
 * Holds print settings: the draft flag, pre-printed versus background-included output, recipients
 * per page, and two Point offsets for pre-printed forms.
 */
using System.Drawing;

namespace FireFormPDF
{
	public class PrintParameters
	{

		public bool IsDraft { get; set; }

		public PrintTypeEnum PrintType { get; set; }

		public Point PrePrintedOffset { get; set; }

		public FormKindEnum FormKind { get; set; }

		public Point PrePrintedSizeOffset { set; get; }


		public enum FormKindEnum
		{
			OneRecipientPerPage = 0,
			MultipleRecipientsPerPage = 1,
		}

		public enum PrintTypeEnum
		{
			PrePrintedForm = 0,
			BackgroundIncluded = 1,
		}
	}
}
