/*
 * Fills an embedded 1095-C template with field data taken from the supplied forms and either
 * returns the filled PDF as a memory stream or passes saved files to Render. Each public method
 * filters to I_1095_C items and converts every one through Form1095C.ToFieldData. FillFormsData
 * then groups the field lists into pages, which are applied in order to a Generate built from the
 * manifest resource. After that the two methods part: PrintToPDF goes through a temporary file
 * into memory, while Print uses SaveToFiles and renders the returned paths.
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
    /// Labels the class with form type "1095-C", year 2020 and the PDF name
    /// "1095CIRS-2020-OUTPUT-Prtrt-Prt3.pdf".
    /// </summary>
    [FormType("1095-C")]
    [FormYear(2020)]
    [Print("1095CIRS-2020-OUTPUT-Prtrt-Prt3.pdf")]
    public class Print_1095CIRS_2020_OUTPUT_Prtrt_Prt3 : IPrint
    {
        /// <summary>
        /// Manifest resource name of the template; GetManifestResourceStream returns null for a
        /// name it does not hold.
        /// </summary>
        public const string RESOURCE_NAME = "03e74f69-4b7d-4ee3-bd5d-c10d18b3ccd1";
        /// <summary>
        /// A value of 1 gives one page per form, with the suffix 1 on each "#" field name.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        /// <summary>
        /// Returns the items whose runtime type is assignable to I_1095_C, in their original order;
        /// a null entry throws NullReferenceException at GetType.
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

            // An empty input list ends here as well, so Generate never sees zero pages.
            if (form_1095Cs.Count == 0)
            {
                throw new Exception("No printable forms found");
            }

            List<List<FieldData>> dataList = new List<List<FieldData>>();

            foreach (var form_1095C in form_1095Cs)
            {
                // An I_1095_C that is not a Form1095C becomes null, and the ToFieldData call then
                // throws NullReferenceException.
                Form1095C concrete = form_1095C as Form1095C;
                 dataList.Add(concrete.ToFieldData());
            }

            // The last argument is true only for OneRecipientPerPage, which repeats each form
            // across its page.
            var adaptedData = FillFormsData(dataList, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            var assembly = Assembly.GetExecutingAssembly();
            var pdfFile = assembly.GetManifestResourceStream(RESOURCE_NAME);

            Generate pdf = new Generate(pdfFile, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);

            // Pages are applied in form order, one ApplyDataToPage call per inner list.
            foreach (var page in adaptedData)
            {
                pdf.ApplyDataToPage(page);
            }

            //Return a single PDF but as a stream.
            var tempLocation = Path.GetTempFileName();

            pdf.Save(tempLocation);

            // The bytes are copied out before the temp file is deleted, so the stream does not
            // depend on that file.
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

            // Render gets these paths plus the pre-printed position and size offsets; printing
            // starts only once all pages are applied.
            List<string> templateFiles = pdf.SaveToFiles();

            Render rendering = new Render(templateFiles, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            rendering.PrintPdf();
        }

        /// <summary>
        /// Regroups per-form field lists into per-page lists, appending the copy or slot number to
        /// the end of any name containing "#".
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
                    // With 4 per page, the form's fields repeat four times with suffixes 1 to 4;
                    // names without "#" are duplicated unchanged, and each form yields exactly one
                    // page.
                    for (int j = 1; j <= numberOfFormsPerPage; j++)
                    {
                        foreach (var field in formList)
                        {
                            // Suffixes go onto the result of Clone, leaving the fields in data
                            // unrenamed.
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
                // Slot of the current form on its page, from 1 up to numberOfFormsPerPage.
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

                    // Trace with 4 per page and 6 forms: forms 1 to 4 take suffixes 1 to 4 and
                    // close a page; i resets to 0 and is incremented to 1, so forms 5 and 6 take
                    // suffixes 1 and 2 and stay open.
                    if (i >= numberOfFormsPerPage)
                    {
                        adaptedData.Add(combinedForm);
                        i = 0;
                        combinedForm = new List<FieldData>();
                    }
                    i++;
                }

                // Emits the unfinished last page, as with the 6-form trace; at 1 per page this
                // list is always empty here.
                if (combinedForm.Count > 0)
                {
                    adaptedData.Add(combinedForm);
                }
            }

            return adaptedData;
        }
    }
}
