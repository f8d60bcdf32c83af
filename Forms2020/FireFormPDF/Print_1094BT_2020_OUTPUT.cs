/*
 * Runs the same 1094-B pipeline as Print_1094BT_2020_FrVwng, differing only in the PrintAttribute
 * file name and the embedded template resource it opens. Forms are filtered, converted to field
 * values, paged by FillFormsData, and applied to a Generate. The result is then either read back
 * into a MemoryStream or passed to Render for printing.
 */
using System;
using System.IO;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using DorbeVo;
using DorbeVo.Forms2020;
using RalriTo.Forms2020;

namespace FireFormPDF.Forms2020
{
    [FormTypeAttribute("1094-B")]
	[FormYearAttribute(2020)]
	[PrintAttribute("1094BT-2020-OUTPUT.pdf")]
	public class Print_1094BT_2020_OUTPUT : IPrint
	{
		/// <summary>
		/// Resource name of the embedded template stream this class loads.
		/// </summary>
		public const string RESOURCE_NAME = "0648dc35-a8c5-44ae-b6ab-d30698257cd8";
		public const int FORMS_PER_PAGE = 1;

		public List<I_1094_B> ExtractOperableItems(List<object> objects)
		{
			Type type = typeof(I_1094_B);
            return objects.Where(q => type.IsAssignableFrom(q.GetType())).Select(q=>(I_1094_B)q).ToList();
        }
		public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
		{
			var printableForms = ExtractOperableItems(forms);
			// Throws before any template work when no item implements I_1094_B.
			if (printableForms.Count == 0) throw new Exception("No printable forms found");
			var data = new List<List<FireFormPDF.FieldData>>();
			foreach (var form in printableForms)
			{
				var frm = form as RalriTo.Forms2020._1094_B;
				data.Add(frm.ToFieldData());
			}
			// The FormKind chooses the FillFormsData branch: OneRecipientPerPage repeats each form
			// into every slot of its own page, and any other kind packs forms in order.
			var newData = FillFormsData(data, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);
			var template = Assembly.GetExecutingAssembly().GetManifestResourceStream(RESOURCE_NAME);
			// The draft flag and whether the target is a pre-printed form are passed straight to
			// the generator.
			var gen = new FireFormPDF.Generate(template, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
			foreach (var page in newData)
				gen.ApplyDataToPage(page);
			var tempFile = Path.GetTempFileName();
			gen.Save(tempFile);
			// Copies the saved file into memory so the temp file can be deleted before the stream
			// is returned.
			var stream = new MemoryStream(System.IO.File.ReadAllBytes(tempFile));
			stream.Position = 0;
			System.IO.File.Delete(tempFile);
			return stream;
		}

		public void Print(List<object> forms, PrintParameters parameters)
		{
			var printableForms = ExtractOperableItems(forms);
			if (printableForms.Count == 0) throw new Exception("No printable forms found");
			var data = new List<List<FireFormPDF.FieldData>>();
			foreach (var form in printableForms)
			{
				var frm = form as RalriTo.Forms2020._1094_B;
				data.Add(frm.ToFieldData());
			}
			var newData = FillFormsData(data, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);
			var template = Assembly.GetExecutingAssembly().GetManifestResourceStream(RESOURCE_NAME);
			var gen = new FireFormPDF.Generate(template, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
			foreach (var page in newData)
				gen.ApplyDataToPage(page);

			var tempFiles = gen.SaveToFiles();
			// The pre-printed offsets matter only in this path; PrintToPDF does not use them.
			var render = new FireFormPDF.Render(tempFiles, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
			render.PrintPdf();
		}
        #region Query Form Data
        /// <summary>
        /// With FORMS_PER_PAGE at 1, both branches give one page per form. For example, "Title_#"
        /// becomes "Title_#1" on every page. Fields whose names lack '#' are copied unchanged.
        /// </summary>
        private List<List<FireFormPDF.FieldData>> FillFormsData(List<List<FireFormPDF.FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
		{
			var newdata = new List<List<FireFormPDF.FieldData>>();
			if (sameRecipientPerPage)
			{
				foreach(var page in data)
				{
					var newPage = new List<FireFormPDF.FieldData>();
					for (int i = 1; i <= numberOfFormsPerPage; i++)
					{
						foreach (var field in page)
						{
							var newField = field.Clone();
							if (newField.Name.Contains("#"))
								newField.Name += i;
							newPage.Add(newField);
						}
					}
					newdata.Add(newPage);
				}
			}
            else
            {
                // formCnt is the 1-based slot for the next form on the page being built.
                int formCnt = 1;
                List<FireFormPDF.FieldData> newPage = new List<FireFormPDF.FieldData>();
                foreach (var page in data)
                {
                    foreach (var field in page)
                    {
                        var newField = field.Clone();
                        if (newField.Name.Contains("#"))
                            newField.Name += formCnt;
                        newPage.Add(newField);
                    }
                    if (formCnt >= numberOfFormsPerPage)
                    {
                        newdata.Add(newPage);
                        formCnt = 0;
                        newPage = new List<FireFormPDF.FieldData>();
                    }
                    formCnt++;
                }
                if (newPage.Count > 0)
                    newdata.Add(newPage);
            }
            return newdata;
		}

        #endregion
    }
}
