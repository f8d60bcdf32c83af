/*
 * Defines four IPrint printers for the 2020 1095-C form that differ only in the embedded PDF
 * template they load and the file name in their Print attribute. Each one takes a mixed list of
 * objects and keeps the I_1095_C ones. It turns each kept item into a FieldData list through
 * Form1095C.ToFieldData, groups those lists into per-page sets with FillFormsData, and applies
 * each set as one page of a Generate built on the template. PrintToPDF then saves to a temp file
 * and returns the bytes as a stream, while Print saves through SaveToFiles and passes the files to
 * Render. FORMS_PER_PAGE is 1 in every class, so every page carries exactly one form.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using RalriTo.Forms2020;
using DorbeVo.Forms2020;
using DorbeVo;


namespace FireFormPDF.Forms2020
{
    /// <summary>
    /// Marks this class as a 1095-C, 2020 printer for the landscape backer template; its
    /// RESOURCE_NAME and Print file name are all that set it apart from the classes below.
    /// </summary>
    [FormType("1095-C")]
    [FormYear(2020)]
    [Print("1095CIRS-2020-Lndscp-Backer.pdf")]
    public class Print_1095CIRS_2020_Lndscp_Backer : IPrint
    {
        /// <summary>
        /// Manifest resource name passed to GetManifestResourceStream to load this class's PDF
        /// template from the executing assembly.
        /// </summary>
        public const string RESOURCE_NAME = "61503dde-7b35-4df3-94b3-01461723f2ae";

        /// <summary>
        /// Number of form copies placed on one page; FillFormsData uses it as the range of the
        /// suffix added to field names containing "#".
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        /// <summary>
        /// Keeps only entries whose runtime type is assignable to I_1095_C, in their original
        /// order; other entries are dropped without notice, and a null entry makes q.GetType()
        /// throw.
        /// </summary>
        public List<I_1095_C> ExtractOperableItems(List<object> objects)
        {
            var supportedType = typeof(I_1095_C);
            var typedItems =
                    (from q in objects
                     where supportedType.IsAssignableFrom(q.GetType())
                     select (I_1095_C)q).ToList();
            return typedItems;
        }

		public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
		{
			var operableItems = ExtractOperableItems(forms);
			// With no I_1095_C item there is nothing to fill, so it throws before the template is
			// loaded.
			if (operableItems.Count == 0)
				throw new Exception("No printable forms found");

			var inputData = new List<List<FieldData>>();
			foreach (var item in operableItems)
			{
				// ToFieldData is reached through the concrete Form1095C type, so each item is cast
				// down from the interface first.
				var actualForm = item as Form1095C;
				inputData.Add(actualForm.ToFieldData());
			}

			// OneRecipientPerPage selects the FillFormsData branch that repeats one form across a
			// page; any other FormKind packs successive forms onto pages.
			bool datasetPerEachNumberOfCopies = parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage;
			var groupedData = FillFormsData(inputData, Print_1095CIRS_2020_Lndscp_Backer.FORMS_PER_PAGE, datasetPerEachNumberOfCopies);

			var assembly = System.Reflection.Assembly.GetExecutingAssembly();
			var pdfTemplate = assembly.GetManifestResourceStream(RESOURCE_NAME);
			// The last flag is true only for the PrePrintedForm print type; Generate gets it and
			// the draft setting before any page data is applied.
			var generate = new Generate(pdfTemplate, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
			// Pages are applied in the order FillFormsData returned them, which follows the order
			// of the input forms.
			foreach (var groupData in groupedData)
			{
				generate.ApplyDataToPage(groupData);
			}

			// Temporary File path from system's temp dir
			var tempFile = Path.GetTempFileName();

			// Save takes a file path, so the PDF passes through a temp file before it is read
			// back.
			generate.Save(tempFile);

			// Reading all bytes into memory before the delete lets the returned stream outlive the
			// temp file.
			var result = new MemoryStream(File.ReadAllBytes(tempFile));
			// Rewinds so the caller reads from the first byte.
			result.Position = 0;
			File.Delete(tempFile);

			return result;
		}

		/// <summary>
		/// Same preparation as PrintToPDF, but the result goes to Render instead of back to the
		/// caller, and nothing is returned.
		/// </summary>
		public void Print(List<object> forms, PrintParameters parameters)
		{
			var operableItems = ExtractOperableItems(forms);
			if (operableItems.Count == 0)
				throw new Exception("No printable forms found");

			var inputData = new List<List<FieldData>>();
			foreach (var item in operableItems)
			{
				var actualForm = item as Form1095C;
				inputData.Add(actualForm.ToFieldData());
			}

			bool datasetPerEachNumberOfCopies = parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage;
			var groupedData = FillFormsData(inputData, Print_1095CIRS_2020_Lndscp_Backer.FORMS_PER_PAGE, datasetPerEachNumberOfCopies);

			var assembly = System.Reflection.Assembly.GetExecutingAssembly();
			var pdfTemplate = assembly.GetManifestResourceStream(RESOURCE_NAME);
			var generate = new Generate(pdfTemplate, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
			foreach (var groupData in groupedData)
			{
				generate.ApplyDataToPage(groupData);
			}
			// Render takes the file set from SaveToFiles together with the pre-printed position
			// and size offsets from the parameters.
			var tempFiles = generate.SaveToFiles();
			var render = new Render(tempFiles, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
			render.PrintPdf();
		}

		/// <summary>
		/// Turns one FieldData list per form into one FieldData list per page. Fields whose name
		/// contains "#" get the copy number appended, so each copy on a page has its own field
		/// names; other fields are added once per copy under the same name. Example with 3 per page
		/// and 4 forms: sameRecipientPerPage gives 4 pages, each holding copies #1 to #3 of one
		/// form; otherwise the first page holds forms 1 to 3 as #1 to #3 and the second holds form
		/// 4 alone as #1.
		/// </summary>
		private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
		{
			List<List<FieldData>> output = new List<List<FieldData>>();
			if (sameRecipientPerPage)
			{
				foreach (List<FieldData> formData in data)
				{
					List<FieldData> pageData = new List<FieldData>();
					// Copy numbers run from 1 up to numberOfFormsPerPage; with 1 per page each
					// form gets a single copy whose numbered names end in "1".
					for (int i = 1; i <= numberOfFormsPerPage; i++)
					{
						foreach (FieldData fieldData in formData)
						{
							// The rename is made on the value returned by Clone rather than on
							// fieldData itself, and each copy gets its own Clone result.
							FieldData clone = fieldData.Clone();
							if (clone.Name.Contains("#"))
								clone.Name = $"{clone.Name}{i}";
							pageData.Add(clone);
						}
					}
					output.Add(pageData);
				}
			}
			else
			{
				// copiesCycle is the slot number the next form takes on the current page, starting
				// at 1.
				int copiesCycle = 1;
				List<FieldData> pageData = new List<FieldData>();
				foreach (List<FieldData> formData in data)
				{
					foreach (FieldData fieldData in formData)
					{
						FieldData clone = fieldData.Clone();
						if (clone.Name.Contains("#")) clone.Name = $"{clone.Name}{copiesCycle}";
						pageData.Add(clone);
					}

					// Once the page holds numberOfFormsPerPage forms it is closed; the reset to 0
					// followed by the increment below restarts the count at 1. With 1 per page,
					// slot 1 matches at once, so each form makes its own page and the cycle stays
					// at 1.
					if (copiesCycle >= numberOfFormsPerPage)
					{
						output.Add(pageData);
						copiesCycle = 0;
						pageData = new List<FieldData>();
					}
					copiesCycle++;
				}
				// Adds a last page that was only partly filled; an empty data list adds nothing,
				// so the output is empty.
				if (pageData.Count > 0)
				{
					output.Add(pageData);
				}
			}
			return output;
		}
	}

    /// <summary>
    /// Same pipeline as the backer printer, loading the template this variant's RESOURCE_NAME
    /// points at.
    /// </summary>
    [FormType("1095-C")]
    [FormYear(2020)]
    [Print("1095CIRS-2020-FrVwng.pdf")]
    public class Print_1095CIRS_2020_FrVwng : IPrint
    {
        /// <summary>
        /// Must match a manifest resource name in the executing assembly for the template stream to
        /// be found.
        /// </summary>
        public const string RESOURCE_NAME = "3f54c2e5-fd0d-4905-991d-d29eba70ef43";

        /// <summary>
        /// With one copy per page, both FillFormsData branches produce the same pages for this
        /// class.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        public List<I_1095_C> ExtractOperableItems(List<object> objects)
        {
            var supportedType = typeof(I_1095_C);
            var typedItems =
                    (from q in objects
                     where supportedType.IsAssignableFrom(q.GetType())
                     select (I_1095_C)q).ToList();
            return typedItems;
        }

		/// <summary>
		/// Returns a rewound MemoryStream holding the saved PDF; the temp file used by Save is
		/// deleted before returning.
		/// </summary>
		public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
		{
			var operableItems = ExtractOperableItems(forms);
			if (operableItems.Count == 0)
				throw new Exception("No printable forms found");

			var inputData = new List<List<FieldData>>();
			foreach (var item in operableItems)
			{
				var actualForm = item as Form1095C;
				inputData.Add(actualForm.ToFieldData());
			}

			// The FormKind choice only changes how forms are grouped into pages, not which forms
			// are printed.
			bool datasetPerEachNumberOfCopies = parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage;
			var groupedData = FillFormsData(inputData, Print_1095CIRS_2020_FrVwng.FORMS_PER_PAGE, datasetPerEachNumberOfCopies);

			var assembly = System.Reflection.Assembly.GetExecutingAssembly();
			var pdfTemplate = assembly.GetManifestResourceStream(RESOURCE_NAME);
			var generate = new Generate(pdfTemplate, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
			foreach (var groupData in groupedData)
			{
				generate.ApplyDataToPage(groupData);
			}

			// Temporary File path from system's temp dir
			var tempFile = Path.GetTempFileName();

			generate.Save(tempFile);

			var result = new MemoryStream(File.ReadAllBytes(tempFile));
			result.Position = 0;
			File.Delete(tempFile);

			return result;
		}

		/// <summary>
		/// Fills every page, then hands the saved files to Render and calls PrintPdf.
		/// </summary>
		public void Print(List<object> forms, PrintParameters parameters)
		{
			var operableItems = ExtractOperableItems(forms);
			if (operableItems.Count == 0)
				throw new Exception("No printable forms found");

			var inputData = new List<List<FieldData>>();
			foreach (var item in operableItems)
			{
				var actualForm = item as Form1095C;
				inputData.Add(actualForm.ToFieldData());
			}

			bool datasetPerEachNumberOfCopies = parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage;
			var groupedData = FillFormsData(inputData, Print_1095CIRS_2020_FrVwng.FORMS_PER_PAGE, datasetPerEachNumberOfCopies);

			var assembly = System.Reflection.Assembly.GetExecutingAssembly();
			var pdfTemplate = assembly.GetManifestResourceStream(RESOURCE_NAME);
			var generate = new Generate(pdfTemplate, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
			foreach (var groupData in groupedData)
			{
				generate.ApplyDataToPage(groupData);
			}
			var tempFiles = generate.SaveToFiles();
			var render = new Render(tempFiles, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
			render.PrintPdf();
		}

		/// <summary>
		/// The output list has one entry per page, in the form that ApplyDataToPage takes.
		/// </summary>
		private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
		{
			List<List<FieldData>> output = new List<List<FieldData>>();
			if (sameRecipientPerPage)
			{
				foreach (List<FieldData> formData in data)
				{
					List<FieldData> pageData = new List<FieldData>();
					for (int i = 1; i <= numberOfFormsPerPage; i++)
					{
						foreach (FieldData fieldData in formData)
						{
							FieldData clone = fieldData.Clone();
							// Only names containing "#" are numbered, so the copy number lands
							// right after the existing name text.
							if (clone.Name.Contains("#"))
								clone.Name = $"{clone.Name}{i}";
							pageData.Add(clone);
						}
					}
					output.Add(pageData);
				}
			}
			else
			{
				int copiesCycle = 1;
				List<FieldData> pageData = new List<FieldData>();
				foreach (List<FieldData> formData in data)
				{
					foreach (FieldData fieldData in formData)
					{
						FieldData clone = fieldData.Clone();
						if (clone.Name.Contains("#")) clone.Name = $"{clone.Name}{copiesCycle}";
						pageData.Add(clone);
					}

					// The check uses >= so a page closes as soon as its slot count reaches
					// numberOfFormsPerPage.
					if (copiesCycle >= numberOfFormsPerPage)
					{
						output.Add(pageData);
						copiesCycle = 0;
						pageData = new List<FieldData>();
					}
					copiesCycle++;
				}
				// Only a partly filled page is left here; full pages were added inside the loop.
				if (pageData.Count > 0)
				{
					output.Add(pageData);
				}
			}
			return output;
		}
	}

    /// <summary>
    /// Portrait output variant; only the template resource and the Print file name differ from the
    /// other classes.
    /// </summary>
    [FormType("1095-C")]
    [FormYear(2020)]
    [Print("1095CIRS-2020-OUTPUT-Prtrt.pdf")]
    public class Print_1095CIRS_2020_OUTPUT_Prtrt : IPrint
    {
        /// <summary>
        /// Identifies this variant's embedded template in the manifest.
        /// </summary>
        public const string RESOURCE_NAME = "1bd9a717-3494-4419-8bb8-8382153da21c";

        public const int FORMS_PER_PAGE = 1;

        public List<I_1095_C> ExtractOperableItems(List<object> objects)
        {
            var supportedType = typeof(I_1095_C);
            var typedItems =
                    (from q in objects
                     where supportedType.IsAssignableFrom(q.GetType())
                     select (I_1095_C)q).ToList();
            return typedItems;
        }

		/// <summary>
		/// Throws when no I_1095_C item is found; otherwise each form becomes one page of the
		/// returned PDF.
		/// </summary>
		public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
		{
			var operableItems = ExtractOperableItems(forms);
			if (operableItems.Count == 0)
				throw new Exception("No printable forms found");

			var inputData = new List<List<FieldData>>();
			foreach (var item in operableItems)
			{
				var actualForm = item as Form1095C;
				inputData.Add(actualForm.ToFieldData());
			}

			bool datasetPerEachNumberOfCopies = parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage;
			var groupedData = FillFormsData(inputData, Print_1095CIRS_2020_OUTPUT_Prtrt.FORMS_PER_PAGE, datasetPerEachNumberOfCopies);

			var assembly = System.Reflection.Assembly.GetExecutingAssembly();
			var pdfTemplate = assembly.GetManifestResourceStream(RESOURCE_NAME);
			var generate = new Generate(pdfTemplate, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
			foreach (var groupData in groupedData)
			{
				generate.ApplyDataToPage(groupData);
			}

			// Temporary File path from system's temp dir
			var tempFile = Path.GetTempFileName();

			generate.Save(tempFile);

			// The temp file's bytes become the stream's whole content.
			var result = new MemoryStream(File.ReadAllBytes(tempFile));
			result.Position = 0;
			File.Delete(tempFile);

			return result;
		}

		public void Print(List<object> forms, PrintParameters parameters)
		{
			// A list holding only non-1095-C objects fails here the same way an empty list does.
			var operableItems = ExtractOperableItems(forms);
			if (operableItems.Count == 0)
				throw new Exception("No printable forms found");

			var inputData = new List<List<FieldData>>();
			foreach (var item in operableItems)
			{
				var actualForm = item as Form1095C;
				inputData.Add(actualForm.ToFieldData());
			}

			bool datasetPerEachNumberOfCopies = parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage;
			var groupedData = FillFormsData(inputData, Print_1095CIRS_2020_OUTPUT_Prtrt.FORMS_PER_PAGE, datasetPerEachNumberOfCopies);

			var assembly = System.Reflection.Assembly.GetExecutingAssembly();
			var pdfTemplate = assembly.GetManifestResourceStream(RESOURCE_NAME);
			var generate = new Generate(pdfTemplate, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
			foreach (var groupData in groupedData)
			{
				generate.ApplyDataToPage(groupData);
			}
			// Saving and rendering happen only after every page has been applied.
			var tempFiles = generate.SaveToFiles();
			var render = new Render(tempFiles, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
			render.PrintPdf();
		}

		/// <summary>
		/// Copies numbered 1 to numberOfFormsPerPage share one page; see the worked example in the
		/// first class.
		/// </summary>
		private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
		{
			List<List<FieldData>> output = new List<List<FieldData>>();
			if (sameRecipientPerPage)
			{
				foreach (List<FieldData> formData in data)
				{
					List<FieldData> pageData = new List<FieldData>();
					for (int i = 1; i <= numberOfFormsPerPage; i++)
					{
						foreach (FieldData fieldData in formData)
						{
							FieldData clone = fieldData.Clone();
							if (clone.Name.Contains("#"))
								clone.Name = $"{clone.Name}{i}";
							pageData.Add(clone);
						}
					}
					output.Add(pageData);
				}
			}
			else
			{
				int copiesCycle = 1;
				List<FieldData> pageData = new List<FieldData>();
				foreach (List<FieldData> formData in data)
				{
					foreach (FieldData fieldData in formData)
					{
						FieldData clone = fieldData.Clone();
						if (clone.Name.Contains("#")) clone.Name = $"{clone.Name}{copiesCycle}";
						pageData.Add(clone);
					}

					// With FORMS_PER_PAGE at 1 this closes a page after every form.
					if (copiesCycle >= numberOfFormsPerPage)
					{
						output.Add(pageData);
						copiesCycle = 0;
						pageData = new List<FieldData>();
					}
					copiesCycle++;
				}
				if (pageData.Count > 0)
				{
					output.Add(pageData);
				}
			}
			return output;
		}
	}

    /// <summary>
    /// Landscape output variant; same flow as the other three, with its own template.
    /// </summary>
    [FormType("1095-C")]
    [FormYear(2020)]
    [Print("1095CIRS-2020-OUTPUT-Lndscp-Prt3.pdf")]
    public class Print_1095CIRS_2020_OUTPUT_Lndscp_Prt3 : IPrint
    {
        /// <summary>
        /// Loaded from the executing assembly, so the template must be embedded under exactly this
        /// name.
        /// </summary>
        public const string RESOURCE_NAME = "8f0726e8-5be6-4ffe-a72b-ed06d3bdcdae";

        /// <summary>
        /// Setting this above 1 would put several numbered copies on one page in FillFormsData.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        public List<I_1095_C> ExtractOperableItems(List<object> objects)
        {
            var supportedType = typeof(I_1095_C);
            var typedItems =
                    (from q in objects
                     where supportedType.IsAssignableFrom(q.GetType())
                     select (I_1095_C)q).ToList();
            return typedItems;
        }

		/// <summary>
		/// Produces the PDF in memory through Generate.Save and a temp file, as in the other
		/// classes.
		/// </summary>
		public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
		{
			var operableItems = ExtractOperableItems(forms);
			if (operableItems.Count == 0)
				throw new Exception("No printable forms found");

			var inputData = new List<List<FieldData>>();
			foreach (var item in operableItems)
			{
				var actualForm = item as Form1095C;
				inputData.Add(actualForm.ToFieldData());
			}

			// True only for OneRecipientPerPage; with one form per page the result is the same
			// either way.
			bool datasetPerEachNumberOfCopies = parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage;
			var groupedData = FillFormsData(inputData, Print_1095CIRS_2020_OUTPUT_Lndscp_Prt3.FORMS_PER_PAGE, datasetPerEachNumberOfCopies);

			var assembly = System.Reflection.Assembly.GetExecutingAssembly();
			var pdfTemplate = assembly.GetManifestResourceStream(RESOURCE_NAME);
			var generate = new Generate(pdfTemplate, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
			foreach (var groupData in groupedData)
			{
				generate.ApplyDataToPage(groupData);
			}

			// Temporary File path from system's temp dir
			var tempFile = Path.GetTempFileName();

			generate.Save(tempFile);

			var result = new MemoryStream(File.ReadAllBytes(tempFile));
			result.Position = 0;
			File.Delete(tempFile);

			return result;
		}

		public void Print(List<object> forms, PrintParameters parameters)
		{
			// Same empty-input rule as PrintToPDF.
			var operableItems = ExtractOperableItems(forms);
			if (operableItems.Count == 0)
				throw new Exception("No printable forms found");

			var inputData = new List<List<FieldData>>();
			foreach (var item in operableItems)
			{
				var actualForm = item as Form1095C;
				inputData.Add(actualForm.ToFieldData());
			}

			bool datasetPerEachNumberOfCopies = parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage;
			var groupedData = FillFormsData(inputData, Print_1095CIRS_2020_OUTPUT_Lndscp_Prt3.FORMS_PER_PAGE, datasetPerEachNumberOfCopies);

			var assembly = System.Reflection.Assembly.GetExecutingAssembly();
			var pdfTemplate = assembly.GetManifestResourceStream(RESOURCE_NAME);
			var generate = new Generate(pdfTemplate, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
			foreach (var groupData in groupedData)
			{
				generate.ApplyDataToPage(groupData);
			}
			// SaveToFiles is called once, after the last page has been applied.
			var tempFiles = generate.SaveToFiles();
			var render = new Render(tempFiles, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
			render.PrintPdf();
		}

		/// <summary>
		/// Both branches read from the value returned by Clone, so the names in data are not
		/// renamed here.
		/// </summary>
		private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
		{
			List<List<FieldData>> output = new List<List<FieldData>>();
			if (sameRecipientPerPage)
			{
				foreach (List<FieldData> formData in data)
				{
					List<FieldData> pageData = new List<FieldData>();
					for (int i = 1; i <= numberOfFormsPerPage; i++)
					{
						foreach (FieldData fieldData in formData)
						{
							FieldData clone = fieldData.Clone();
							if (clone.Name.Contains("#"))
								clone.Name = $"{clone.Name}{i}";
							pageData.Add(clone);
						}
					}
					output.Add(pageData);
				}
			}
			else
			{
				int copiesCycle = 1;
				List<FieldData> pageData = new List<FieldData>();
				foreach (List<FieldData> formData in data)
				{
					foreach (FieldData fieldData in formData)
					{
						FieldData clone = fieldData.Clone();
						if (clone.Name.Contains("#")) clone.Name = $"{clone.Name}{copiesCycle}";
						pageData.Add(clone);
					}

					// A page is added to output when its slot count reaches the per-page limit.
					if (copiesCycle >= numberOfFormsPerPage)
					{
						output.Add(pageData);
						copiesCycle = 0;
						pageData = new List<FieldData>();
					}
					copiesCycle++;
				}
				// Covers the final page when the form count isn't a multiple of
				// numberOfFormsPerPage.
				if (pageData.Count > 0)
				{
					output.Add(pageData);
				}
			}
			return output;
		}
	}
}
