/*
 * Builds a filled 1094-C PDF from an embedded template and either returns it as a stream or sends
 * it to a printer. PrintToPDF and Print share one path: ExtractOperableItems filters the input,
 * each form becomes a field list, FillFormsData groups the lists into pages, and a Generate
 * document applies the pages in order. Only the last step differs: PrintToPDF reads a saved
 * temporary file back into a stream, while Print passes saved files to Render.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using RalriTo.Forms2020;
using DorbeVo;
using DorbeVo.Forms2020;

namespace FireFormPDF.Forms2020
{
    [FormType("1094-C")]
    [FormYear(2020)]
    [Print("1094CT-2020-FrVwng.pdf")]
    public class Print_1094CT_2020_FrVwng : IPrint
    {
        /// <summary>
        /// Key passed to GetManifestResourceStream to load the template embedded in this assembly.
        /// </summary>
        public const string RESOURCE_NAME = "8e5a04f2-9500-4612-9aa9-6fce49a25a73";
        /// <summary>
        /// Slots per page; at 1, every record gets its own page and '#' fields always get suffix 1.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;
        public List<IForm1094C> ExtractOperableItems(List<object> objects)
        {
            Type characteristic = typeof(IForm1094C);
            // Checks each item's runtime type, so any implementer of IForm1094C passes; a null
            // entry makes q.GetType() throw.
            return objects.Where(q => characteristic.IsAssignableFrom(q.GetType())).Select(q => (IForm1094C)q).ToList();
        }
        public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
        {
            var objects = ExtractOperableItems(forms);
            // Fails before any template is loaded when nothing in the input is an IForm1094C.
            if (objects.Count == 0) throw new Exception("No printable forms found");
            var data = new List<List<FieldData>>();
            foreach (IForm1094C FRW in objects)
            {
                RalriTo.Forms2020._1094_C FRWConverted = FRW as RalriTo.Forms2020._1094_C;
                data.Add(FRWConverted.ToFieldData());
            }
            var result = FillFormsData(data, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);
            var assembly = Assembly.GetExecutingAssembly();
            var resource = assembly.GetManifestResourceStream(RESOURCE_NAME);
            var document = new Generate(resource, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
            foreach (var section in result)
            {
                document.ApplyDataToPage(section);
            }
            // Saving to disk and reading all bytes back lets the temp file be deleted before
            // returning; the caller owns the resulting stream.
            string tempFilename = Path.GetTempFileName();
            document.Save(tempFilename);
            MemoryStream stream = new MemoryStream(File.ReadAllBytes(tempFilename));
            stream.Position = 0;
            File.Delete(tempFilename);
            return stream;
        }
        public void Print(List<object> forms, PrintParameters parameters)
        {
            var objects = ExtractOperableItems(forms);
            if (objects.Count == 0) throw new Exception("No printable forms found");
            var data = new List<List<FieldData>>();
            foreach (IForm1094C FRW in objects)
            {
                RalriTo.Forms2020._1094_C FRWConverted = FRW as RalriTo.Forms2020._1094_C;
                data.Add(FRWConverted.ToFieldData());
            }
            var result = FillFormsData(data, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);
            var assembly = Assembly.GetExecutingAssembly();
            var resource = assembly.GetManifestResourceStream(RESOURCE_NAME);
            var document = new Generate(resource, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
            foreach (var section in result)
            {
                document.ApplyDataToPage(section);
            }
            var files = document.SaveToFiles();
            var render = new Render(files, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            render.PrintPdf();
        }
        /// <summary>
        /// Clones each record's fields into page lists and appends the slot number to every field
        /// name containing '#', so each slot on a page fills its own set of template fields.
        /// </summary>
        private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
        {
            List<List<FieldData>> result = new List<List<FieldData>>();
            if (sameRecipientPerPage)
            {
                foreach (var personsFRW in data)
                {
                    List<FieldData> pageData = new List<FieldData>();
                    // Same-recipient mode copies one record into every slot of its page, numbering
                    // from 1: with 2 slots, 'Name#' becomes 'Name#1' and 'Name#2'.
                    for (int i = 1; i <= numberOfFormsPerPage; i++)
                    {
                        foreach (var dataItem in personsFRW)
                        {
                            FieldData field = dataItem.Clone();
                            if (field.Name.Contains("#")) { field.Name = field.Name + i; }
                            pageData.Add(field);
                        }
                    }
                    result.Add(pageData);
                }
            }
            else
            {
                // Packing mode: id is the slot the next record takes; once it reaches the slot
                // count the page is closed and id returns to 1 after the increment. With 1 slot
                // and 3 records, that gives 3 pages, each with suffix 1.
                int id = 1;
                List<FieldData> currentPageData = new List<FieldData>();
                foreach (var personFRW in data)
                {
                    foreach (var dataItem in personFRW)
                    {
                        FieldData field = dataItem.Clone();
                        if (field.Name.Contains("#")) { field.Name = field.Name + id; }
                        currentPageData.Add(field);
                    }
                    if (id >= numberOfFormsPerPage)
                    {
                        result.Add(currentPageData);
                        id = 0;
                        currentPageData = new List<FieldData>();
                    }
                    id++;
                }
                // Keeps a partly filled last page; with one slot per page this list is already
                // empty by now.
                if (currentPageData.Count > 0)
                {
                    result.Add(currentPageData);
                }
            }
            return result;
        }
    }
}
