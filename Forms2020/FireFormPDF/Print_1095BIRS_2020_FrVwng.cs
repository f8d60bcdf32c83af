/*
 * Fills an embedded 2020 1095-B PDF template with form data, then either returns the result as an
 * in-memory PDF or sends it to a printer. PrintToPDF and Print follow the same path.
 * ExtractOperableItems filters the input, each form becomes a FieldData list, FillFormsData groups
 * those lists into pages and renames the slot fields, and Generate applies each page in order. The
 * two entry points differ only in how the finished document leaves Generate.
 */
namespace FireFormPDF.Forms2020
{
    using RalriTo.Forms2020;
    using DorbeVo;
    using DorbeVo.Forms2020;
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Linq;
    using System.Reflection;

    [FormType("1095-B")]
    [FormYear(2020)]
    [Print("1095BIRS-2020-FrVwng.pdf")]
    public class Print_1095BIRS_2020_FrVwng : IPrint
    {
 				/// <summary>
 				/// Manifest resource name of the template. GetManifestResourceStream returns null
 				/// if no resource has exactly this name, and that null is passed on to Generate.
 				/// </summary>
 				public const string RESOURCE_NAME = "c3928deb-6528-4aa7-b629-fb0d1e868d46";
        /// <summary>
        /// Slots per page. With 1, FillFormsData in either mode puts each recipient alone on its
        /// own page and suffixes every # field with 1.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        /// <summary>
        /// Keeps only the objects whose runtime type implements I_1095_B, in input order, and drops
        /// the rest without an error. A null entry throws from GetType.
        /// </summary>
        public List<I_1095_B> ExtractOperableItems(List<object> objects)
        {
            Type t = typeof(I_1095_B);
            List<I_1095_B> operableItems = objects
                .Where(q => t.IsAssignableFrom(q.GetType()))
                .Select(q => (I_1095_B)q)
                .ToList();

            return operableItems;
        }

        public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
        {
            var operableForms = ExtractOperableItems(forms);
            // An input holding only unrelated objects fails here, before the template is opened.
            if (operableForms.Count == 0)
            {
                throw new Exception("No printable forms found");
            }
            
            List<List<FieldData>> formsData = new List<List<FieldData>>();
            foreach (var form in operableForms) {
                // The as cast yields null for an I_1095_B implementation that is not a _1095_B.
                var innerForm = form as _1095_B;
                formsData.Add(innerForm.ToFieldData());
            }
            // OneRecipientPerPage repeats each recipient across every slot of its page. Any other
            // FormKind packs successive recipients into the slots.
            List<List<FieldData>> formsDataFilled = FillFormsData(formsData, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            Assembly assembly = Assembly.GetExecutingAssembly();
            var resourceStream = assembly.GetManifestResourceStream(RESOURCE_NAME);
            // The last flag has Generate blank the form behind the data for PrePrintedForm.
            Generate generate = new Generate(resourceStream, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
            foreach (var formData in formsDataFilled)
            {
                generate.ApplyDataToPage(formData);
            }

            // Save to a temporary file first
            string tempPath = Path.GetTempFileName();
            generate.Save(tempPath);

            // Read the file contents into a memory stream
            var stream = new MemoryStream(File.ReadAllBytes(tempPath));
            stream.Position = 0; // Ensure the position is at the start

            // Delete the temporary file
            File.Delete(tempPath);

            // The bytes were copied before the delete, so the stream outlives the temporary file.
            // Disposing it is left to the caller.
            return stream;
        }

        public void Print(List<object> forms, PrintParameters parameters)
        {
            var operableForms = ExtractOperableItems(forms);
            if (operableForms.Count == 0)
            {
                throw new Exception("No printable forms found");
            }
            
            List<List<FieldData>> formsData = new List<List<FieldData>>();
            foreach (var form in operableForms) {
                var innerForm = form as _1095_B;
                formsData.Add(innerForm.ToFieldData());
            }
            List<List<FieldData>> formsDataFilled = FillFormsData(formsData, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            Assembly assembly = Assembly.GetExecutingAssembly();
            var resourceStream = assembly.GetManifestResourceStream(RESOURCE_NAME);
            Generate generate = new Generate(resourceStream, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
            foreach (var formData in formsDataFilled)
            {
                generate.ApplyDataToPage(formData);
            }
            
            // This path skips the temporary-file round trip and passes Generate's saved files to
            // Render together with the pre-printed offsets.
            var files = generate.SaveToFiles();
            var renderer = new Render(files, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            renderer.PrintPdf();
        }

        /// <summary>
        /// Builds one FieldData list per page from one list per recipient. It clones each field and
        /// appends the slot number to any name containing #, so a field such as Name# becomes
        /// Name#1.
        /// </summary>
        private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage) {
            List<List<FieldData>> output = new List<List<FieldData>>();
            
            if (sameRecipientPerPage) {
                foreach (var recipient in data) {
                    List<FieldData> innerData = new List<FieldData>();
                    for (int x=1; x<= numberOfFormsPerPage; x++) {
                        foreach (var item in recipient) {
                            var innerItem = item.Clone();
                            if (innerItem.Name.Contains("#")) {
                                innerItem.Name = innerItem.Name + x;
                            }
                            innerData.Add(innerItem);
                        }
                    }
                    output.Add(innerData);
                }
            }
            else {
                // num is the slot for the next recipient. Reaching numberOfFormsPerPage closes the
                // page, and the reset to 0 followed by the increment restarts num at 1. With 2
                // slots and 3 recipients, page one holds suffixes 1 and 2, and page two holds 1
                // alone.
                int num = 1;
                List<FieldData> innerData = new List<FieldData>();
                foreach (var recipient in data) {
                    foreach (var item in recipient) {
                        var innerItem = item.Clone();
                        if (innerItem.Name.Contains("#")) {
                            innerItem.Name = innerItem.Name + num;
                        }
                        innerData.Add(innerItem);
                    }
                    if (num >= numberOfFormsPerPage) {
                        output.Add(innerData);
                        num = 0;
                        innerData = new List<FieldData>();
                    }
                    num++;
                }
                // Adds a partly filled last page, such as the lone third recipient above. An empty
                // input adds nothing.
                if (innerData.Count > 0) {
                    output.Add(innerData);
                }
            }

            return output;
        }
    }
}
