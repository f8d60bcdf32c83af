/*
 * Fills an embedded 1095-C template with each form's field values and either returns the filled
 * PDF as a stream or renders it from saved files. Print and PrintToPDF both filter the objects to
 * I_1095_C items, map each one through Form1095C.ToFieldData, group the field lists into pages
 * with FillFormsData, and apply those pages in order to a Generate created from the manifest
 * resource. PrintToPDF saves to a temporary file, loads it into memory and deletes it; Print
 * passes the paths from SaveToFiles to Render.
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
    /// Attaches form type "1095-C", year 2020 and the PDF name "1095CIRS-2020-Prtrt-Backer.pdf" to
    /// the class.
    /// </summary>
    [FormType("1095-C")]
    [FormYear(2020)]
    [Print("1095CIRS-2020-Prtrt-Backer.pdf")]
    public class Print_1095CIRS_2020_Prtrt_Backer : IPrint
    {
        /// <summary>
        /// Exact manifest resource name of the template; a name with no matching resource makes
        /// GetManifestResourceStream return null.
        /// </summary>
        public const string RESOURCE_NAME = "1fb2fe82-9202-4417-8455-6b135e9db6bb";
        /// <summary>
        /// Being 1, this makes each form its own page, with suffix 1 on every "#" field name.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        /// <summary>
        /// Selects, by runtime type and in input order, the items assignable to I_1095_C; GetType
        /// on a null item throws NullReferenceException.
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

            // Covers an empty input list too, so no template is loaded when nothing qualifies.
            if (form_1095Cs.Count == 0)
            {
                throw new Exception("No printable forms found");
            }

            List<List<FieldData>> dataList = new List<List<FieldData>>();

            foreach (var form_1095C in form_1095Cs)
            {
                // Null when the item implements I_1095_C but is not a Form1095C, in which case
                // ToFieldData throws NullReferenceException.
                Form1095C concrete = form_1095C as Form1095C;
                 dataList.Add(concrete.ToFieldData());
            }

            // OneRecipientPerPage sends the data through the repeating branch; other FormKind
            // values pack consecutive forms.
            var adaptedData = FillFormsData(dataList, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            var assembly = Assembly.GetExecutingAssembly();
            var pdfFile = assembly.GetManifestResourceStream(RESOURCE_NAME);

            Generate pdf = new Generate(pdfFile, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);

            // Every inner list is one page; pages follow the order of the filtered forms.
            foreach (var page in adaptedData)
            {
                pdf.ApplyDataToPage(page);
            }

            //Return a single PDF but as a stream.
            var tempLocation = Path.GetTempFileName();

            pdf.Save(tempLocation);

            // Loading the whole file into memory allows its deletion before the stream is
            // returned.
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

            // Render takes these paths with the pre-printed position and size offsets; PrintPdf
            // follows after every page is applied.
            List<string> templateFiles = pdf.SaveToFiles();

            Render rendering = new Render(templateFiles, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            rendering.PrintPdf();
        }

        /// <summary>
        /// Builds per-page field lists from per-form lists, appending a number to the end of each
        /// field name containing "#": the copy number in one branch, the slot on the page in the
        /// other.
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
                    // For 2 per page, a form's fields are added twice, suffixed 1 and 2; names
                    // lacking "#" recur unchanged, and the result has one page per form.
                    for (int j = 1; j <= numberOfFormsPerPage; j++)
                    {
                        foreach (var field in formList)
                        {
                            // Only the result of Clone gets renamed, not the field objects in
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
                // Tracks which slot on the page the next form fills, starting at 1.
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

                    // Trace with 3 per page and 4 forms: forms 1 to 3 take suffixes 1, 2 and 3 and
                    // close a page; i drops to 0 and then 1, so form 4 takes suffix 1 and remains
                    // open.
                    if (i >= numberOfFormsPerPage)
                    {
                        adaptedData.Add(combinedForm);
                        i = 0;
                        combinedForm = new List<FieldData>();
                    }
                    i++;
                }

                // Adds a short final page, such as form 4 in that trace; at 1 per page nothing
                // remains here.
                if (combinedForm.Count > 0)
                {
                    adaptedData.Add(combinedForm);
                }
            }

            return adaptedData;
        }
    }
}
