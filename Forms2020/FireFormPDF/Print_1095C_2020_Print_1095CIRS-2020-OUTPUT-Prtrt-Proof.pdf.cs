/*
 * Fills an embedded 1095-C template with per-form field data, producing either an in-memory PDF
 * stream or a render run over saved files. Both public entry points filter the objects to I_1095_C
 * items, convert each through Form1095C.ToFieldData, let FillFormsData group the resulting field
 * lists into pages, and apply those pages one by one to a Generate made from the manifest
 * resource. PrintToPDF returns the saved document via a temporary file that it deletes again;
 * Print calls SaveToFiles and gives the resulting paths to Render.
 */
using DorbeVo;
using DorbeVo.Forms2020;
using RalriTo.Forms2020;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;

namespace FireFormPDF.Forms2020
{
    /// <summary>
    /// Marks the class with form type "1095-C", year 2020 and the PDF name
    /// "1095CIRS-2020-OUTPUT-Prtrt-Proof.pdf".
    /// </summary>
    [FormType("1095-C")]
    [FormYear(2020)]
    [Print("1095CIRS-2020-OUTPUT-Prtrt-Proof.pdf")]
    public class Print_1095CIRS_2020_OUTPUT_Prtrt_Proof : IPrint
    {
        /// <summary>
        /// Name of the embedded template resource; if no manifest resource matches it exactly,
        /// GetManifestResourceStream returns null.
        /// </summary>
        public const string RESOURCE_NAME = "1fb3ed77-b47a-4cd9-ad28-03f40a775b5e";
        /// <summary>
        /// At 1, each form lands on its own page and every field name containing "#" gets the
        /// suffix 1.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        /// <summary>
        /// Filters by runtime type, keeping input order; a null element throws
        /// NullReferenceException from GetType.
        /// </summary>
        public List<I_1095_C> ExtractOperableItems(List<object> objects)
        {
            Type type = typeof(I_1095_C);
            List<I_1095_C> forms_1095C = objects.Where(q => type.IsAssignableFrom(q.GetType())).Select(q => (I_1095_C)q).ToList();

            return forms_1095C;
        }

        public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
        {
            var form_1095Cs = ExtractOperableItems(forms);

            // Also reached when the input list is empty, so no template is opened without forms.
            if (form_1095Cs.Count == 0)
            {
                throw new Exception("No printable forms found");
            }

            List<List<FieldData>> dataList = new List<List<FieldData>>();

            foreach (var form_1095C in form_1095Cs)
            {
                // An I_1095_C implementation other than Form1095C becomes null here, and
                // ToFieldData then throws NullReferenceException.
                Form1095C concrete = form_1095C as Form1095C;
                 dataList.Add(concrete.ToFieldData());
            }

            // Only OneRecipientPerPage selects the branch that repeats each form on its page;
            // other kinds group consecutive forms.
            var adaptedData = FillFormsData(dataList, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            var assembly = Assembly.GetExecutingAssembly();
            var pdfFile = assembly.GetManifestResourceStream(RESOURCE_NAME);

            Generate pdf = new Generate(pdfFile, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);

            // One inner list is one page, applied in the order of the filtered forms.
            foreach (var page in adaptedData)
            {
                pdf.ApplyDataToPage(page);
            }

            //Return a single PDF but as a stream.
            var tempLocation = Path.GetTempFileName();

            pdf.Save(tempLocation);

            // Reading every byte into memory lets the temp file be deleted while the returned
            // stream stays usable.
            MemoryStream ms = new MemoryStream(File.ReadAllBytes(tempLocation));
            ms.Position = 0;

            File.Delete(tempLocation);

            return ms;
        }

        public void Print(List<object> forms, PrintParameters parameters)
        {
            var form_1095Cs = ExtractOperableItems(forms);
            if (form_1095Cs.Count == 0)
            {
                throw new Exception("No printable forms found");
            }

            List<List<FieldData>> dataList = new List<List<FieldData>>();

            foreach (var form_1095C in form_1095Cs)
            {
                Form1095C concrete = form_1095C as Form1095C;
                 dataList.Add(concrete.ToFieldData());
            }

            var adaptedData = FillFormsData(dataList, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            var assembly = Assembly.GetExecutingAssembly();
            var pdfFile = assembly.GetManifestResourceStream(RESOURCE_NAME);

            Generate pdf = new Generate(pdfFile, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);

            foreach (var page in adaptedData)
            {
                pdf.ApplyDataToPage(page);
            }

            // The saved paths go to Render together with the pre-printed position and size
            // offsets; PrintPdf runs only after all pages are applied.
            List<string> templateFiles = pdf.SaveToFiles();

            Render rendering = new Render(templateFiles, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            rendering.PrintPdf();
        }

        /// <summary>
        /// Produces one FieldData list per page, appending the copy or slot number to the end of
        /// any field name that contains "#".
        /// </summary>
        private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
        {
            List<List<FieldData>> adaptedData = new List<List<FieldData>>();

            if (sameRecipientPerPage == true)
            {
                //Each received Form List (not data) contains the information to print the same thing multiple times per 
                //sheet of paper.
                foreach (var formList in data)
                {
                    List<FieldData> combinedForm = new List<FieldData>();
                    // With 2 per page, each form's fields appear twice, with suffixes 1 and 2;
                    // names without "#" stay identical in both copies, and there is one page per
                    // form.
                    for (int j = 1; j <= numberOfFormsPerPage; j++)
                    {
                        foreach (var field in formList)
                        {
                            // Renaming applies to the result of Clone, not to the field objects in
                            // data.
                            var newField = field.Clone();

                            if (newField.Name.Contains("#"))
                            {
                                newField.Name += j;
                            }

                            combinedForm.Add(newField);
                        }
                    }

                    adaptedData.Add(combinedForm);
                }
            }
            else
            {
                // Slot number of the next form on the current page, starting at 1.
                int i = 1;
                List<FieldData> combinedForm = new List<FieldData>();

                foreach (var formList in data)
                {
                    foreach (var field in formList)
                    {
                        FieldData newField = field.Clone();

                        if (newField.Name.Contains("#"))
                        {
                            newField.Name += i;
                        }

                        combinedForm.Add(newField);
                    }

                    // Trace with 2 per page and 5 forms: form 1 gets suffix 1 and form 2 suffix 2,
                    // which closes a page; i becomes 0, then 1 after the increment; the same
                    // happens for forms 3 and 4, and form 5 stays open with suffix 1.
                    if (i >= numberOfFormsPerPage)
                    {
                        adaptedData.Add(combinedForm);
                        i = 0;
                        combinedForm = new List<FieldData>();
                    }
                    i++;
                }

                // Adds a partial last page; with 1 per page nothing is left here, since every form
                // closes its own page.
                if (combinedForm.Count > 0)
                {
                    adaptedData.Add(combinedForm);
                }
            }

            return adaptedData;
        }
    }
}
