using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using DorbeVo;
using iTextSharp.text.pdf;

namespace Forms2020.Tests
{
	/// <summary>Records made as the host makes them, and the text a PDF holds.</summary>
	static class Records
	{
		public const short Year = 2020;

		public static object New(string formType, long id, params string[] propertyValues)
		{
			var record = FireFormTypes.GetNewFromFormType(Year, formType);
			((IId)record).Id = id;
			for (int i = 0; i < propertyValues.Length; i += 2)
				record.GetType().GetProperty(propertyValues[i]).SetValue(record, propertyValues[i + 1]);
			return record;
		}

		public static object Get(object record, string property) => record.GetType().GetProperty(property).GetValue(record);

		/// <summary>All stream contents of the PDF, decoded, joined; and its page count.</summary>
		public static (string Text, int Pages) Read(Stream pdf)
		{
			var reader = new PdfReader(pdf);
			var text = new StringBuilder();
			for (int i = 1; i < reader.XrefSize; i++)
				if (reader.GetPdfObject(i) is PrStream stream)
					text.Append(Encoding.Latin1.GetString(PdfReader.GetStreamBytes(stream)));
			return (text.ToString(), reader.NumberOfPages);
		}
	}
}
