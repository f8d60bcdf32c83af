/*
 * Fills an embedded 1095-C PDF template with field data and either returns the filled document as
 * a stream or hands it to a renderer. PrintToPDF and Print share one path: filter the objects to
 * I_1095_C items, turn each into a FieldData list through Form1095C.ToFieldData, group those lists
 * into pages with FillFormsData, and apply each page in turn to a Generate built from the template
 * resource. PrintToPDF then reads the saved result back into memory through a temporary file,
 * while Print saves template files and passes their paths to Render.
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
    /// Tags the class with form type "1095-C", year 2020 and the PDF name
    /// "1095CIRS-2020-OUTPUT-Lndscp.pdf".
    /// </summary>
    [FormType("1095-C")]
    [FormYear(2020)]
    [Print("1095CIRS-2020-OUTPUT-Lndscp.pdf")]
    public class Print_1095CIRS_2020_OUTPUT_Lndscp : IPrint
    {
        /// <summary>
        /// Manifest resource name of the embedded template; GetManifestResourceStream returns null
        /// when no resource has exactly this name.
        /// </summary>
        public const string RESOURCE_NAME = "1f0e5ab1-b87a-42a5-81a0-93af8b8f9747";
        /// <summary>
        /// With a value of 1, FillFormsData gives each form its own page in both branches, and
        /// every "#" field name gets the suffix 1.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        /// <summary>
        /// Keeps, in input order, items whose runtime type is or implements I_1095_C; a null entry
        /// makes GetType throw NullReferenceException.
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

            // Also fires for an empty input list, so Generate is never built without data.
            if (form_1095Cs.Count == 0)
            {
                throw new Exception("No printable forms found");
            }

            List<List<FieldData>> dataList = new List<List<FieldData>>();

            foreach (var form_1095C in form_1095Cs)
            {
                // "as" yields null for an I_1095_C that is not a Form1095C, and the ToFieldData
                // call then throws NullReferenceException.
                Form1095C concrete = form_1095C as Form1095C;
                 dataList.Add(concrete.ToFieldData());
            }

            // OneRecipientPerPage selects the repeating branch of FillFormsData; any other
            // FormKind groups consecutive forms.
            var adaptedData = FillFormsData(dataList, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            var assembly = Assembly.GetExecutingAssembly();
            var pdfFile = assembly.GetManifestResourceStream(RESOURCE_NAME);

            Generate pdf = new Generate(pdfFile, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);

            // Each inner list from FillFormsData is one page, applied in the order the forms
            // arrived.
            foreach (var page in adaptedData)
            {
                pdf.ApplyDataToPage(page);
            }

            //Return a single PDF but as a stream.
            var tempLocation = Path.GetTempFileName();

            pdf.Save(tempLocation);

            // Copying the bytes leaves the returned stream independent of the temp file, so the
            // file can be deleted before returning.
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

            // Render receives these paths together with the pre-printed position and size offsets,
            // after every page has been applied.
            List<string> templateFiles = pdf.SaveToFiles();

            Render rendering = new Render(templateFiles, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            rendering.PrintPdf();
        }

        /// <summary>
        /// Turns one FieldData list per form into one list per page, appending the copy or slot
        /// number to the end of every field name containing "#", wherever the "#" sits.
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
                    // For 3 per page, a form's fields are emitted three times with suffixes 1, 2
                    // and 3; names without "#" repeat unchanged in each copy, and there is one
                    // page per form.
                    for (int j = 1; j <= numberOfFormsPerPage; j++)
                    {
                        foreach (var field in formList)
                        {
                            // Only the result of Clone is renamed, never the field object held in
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
                // i is the slot of the current form on the page, counting from 1.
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

                    // Trace with 3 per page and 7 forms: forms 1 to 3 get suffixes 1, 2 and 3 and
                    // close a page; i is reset to 0 and then incremented to 1; forms 4 to 6 repeat
                    // this, and form 7 stays open with suffix 1.
                    if (i >= numberOfFormsPerPage)
                    {
                        adaptedData.Add(combinedForm);
                        i = 0;
                        combinedForm = new List<FieldData>();
                    }
                    i++;
                }

                // Flushes a partly filled last page; with 1 per page this list is empty here,
                // because each form closes its own page.
                if (combinedForm.Count > 0)
                {
                    adaptedData.Add(combinedForm);
                }
            }

            return adaptedData;
        }
    }
}
