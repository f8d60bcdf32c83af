/*
 * Fills an embedded template with 1094-B filer data, and either returns the finished PDF as an
 * in-memory stream or hands it to a renderer for printing. Both public entry points take the same
 * path: keep only I_1094_B items, turn each into named field values, group those values into pages
 * with FillFormsData, and apply each page to a Generate built from the template. They differ only
 * in the final step.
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
	[PrintAttribute("1094BT-2020-FrVwng.pdf")]
	public class Print_1094BT_2020_FrVwng : IPrint
	{
		/// <summary>
		/// Name of the manifest resource opened as the template stream passed to Generate.
		/// </summary>
		public const string RESOURCE_NAME = "7a5f747c-a8cc-4484-9a5e-612a313347f6";
		/// <summary>
		/// Number of forms FillFormsData puts on one page; at 1, each form gets its own page and
		/// each '#' field name gets the suffix 1.
		/// </summary>
		public const int FORMS_PER_PAGE = 1;

		/// <summary>
		/// Keeps only items whose runtime type implements I_1094_B, in their original order; other
		/// objects are dropped silently rather than rejected.
		/// </summary>
		public List<I_1094_B> ExtractOperableItems(List<object> objects)
		{
			Type type = typeof(I_1094_B);
            return objects.Where(q => type.IsAssignableFrom(q.GetType())).Select(q=>(I_1094_B)q).ToList();
        }
		public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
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
			// Generate saves to a file path, so the PDF goes through a temp file, which is copied
			// into memory and then deleted before returning.
			var tempFile = Path.GetTempFileName();
			gen.Save(tempFile);
			var stream = new MemoryStream(System.IO.File.ReadAllBytes(tempFile));
			// Rewinds so the caller reads the PDF from its first byte.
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

			// The pages are saved to files rather than returned. Render prints them, shifted by
			// the pre-printed offsets from the parameters.
			var tempFiles = gen.SaveToFiles();
			var render = new FireFormPDF.Render(tempFiles, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
			render.PrintPdf();
		}
        #region Query Form Data
        /// <summary>
        /// Regroups per-form field lists into per-page lists, appending the form's slot (1 to
        /// numberOfFormsPerPage) to names containing '#', so that several forms fill distinct
        /// fields on one page. Example with 2 per page and forms A, B, C: packing gives pages [A#1,
        /// B#2] and [C#1], and same-recipient gives [A#1, A#2], [B#1, B#2] and [C#1, C#2].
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
                    // When the page's slots are full, the page is closed. formCnt is reset to 0 so
                    // that the increment below brings it back to 1 for the next page.
                    if (formCnt >= numberOfFormsPerPage)
                    {
                        newdata.Add(newPage);
                        formCnt = 0;
                        newPage = new List<FireFormPDF.FieldData>();
                    }
                    formCnt++;
                }
                // Keeps a last, partly filled page. When the forms divide evenly, this list is
                // empty and nothing is added.
                if (newPage.Count > 0)
                    newdata.Add(newPage);
            }
            return newdata;
		}

        #endregion
    }
}
