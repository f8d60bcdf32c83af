/*
 * Renders 2020 1095-B data onto an embedded portrait proof template, for download as a PDF stream
 * or for direct printing. The shared flow runs ExtractOperableItems, then ToFieldData per form,
 * then FillFormsData to group and rename fields per page, then one ApplyDataToPage call per page
 * on a single Generate. Draft mode and the pre-printed flag are taken from PrintParameters when
 * Generate is built.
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
    [Print("1095BIRS-2020-OUTPUT-Prtrt-Proof.pdf")]
    public class Print_1095BIRS_2020_OUTPUT_Prtrt_Proof : IPrint
    {
 				/// <summary>
 				/// Resource name looked up in the executing assembly. If it matches nothing,
 				/// Generate receives a null stream.
 				/// </summary>
 				public const string RESOURCE_NAME = "5dd9f2b2-8ba3-4cf2-b1a6-9330f876f759";
        /// <summary>
        /// Used by FillFormsData as both the copies per recipient and the group size. 1 gives one
        /// recipient per page with suffix 1.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        /// <summary>
        /// Mixed input lists are allowed: non-matching objects are skipped, but a null element
        /// throws when GetType is called.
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
            // Fails fast when nothing in the list is a 1095-B item.
            if (operableForms.Count == 0)
            {
                throw new Exception("No printable forms found");
            }
            
            List<List<FieldData>> formsData = new List<List<FieldData>>();
            foreach (var form in operableForms) {
                // Relies on each item being the concrete _1095_B type, since the as cast gives
                // null otherwise.
                var innerForm = form as _1095_B;
                formsData.Add(innerForm.ToFieldData());
            }
            // The boolean passed here picks the repeat-per-slot branch for OneRecipientPerPage and
            // the packing branch for every other FormKind.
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

            // The data now lives entirely in memory, so the caller owns and should dispose the
            // stream.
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
            
            // No temporary file is created here; the files from SaveToFiles go straight to Render
            // with the offsets.
            var files = generate.SaveToFiles();
            var renderer = new Render(files, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            renderer.PrintPdf();
        }

        /// <summary>
        /// Returns a list of page field lists. Clones keep the renaming off the items from
        /// ToFieldData, and names with # gain their slot number.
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
                // Packing mode. With 2 slots and 3 recipients, the first gets suffix 1, the second
                // gets 2 and closes the page, and the third gets 1 on a new page.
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
                // Flushes the leftover page from an uneven count. With no recipients, the output
                // stays empty.
                if (innerData.Count > 0) {
                    output.Add(innerData);
                }
            }

            return output;
        }
    }
}
