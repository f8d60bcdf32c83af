/*
 * Fills a 1094-C PDF template stored as an assembly resource with field data from each form, then
 * returns the PDF as a stream or prints it. Both public methods run the same steps in the same
 * order: filter the input, convert each form to fields, group fields into pages with
 * FillFormsData, and apply each page to a Generate document. After that, PrintToPDF reads the
 * saved file into memory, while Print saves files for Render.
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
    [Print("1094CT-2020-OUTPUT-Prt1-2.pdf")]
    public class Print_1094CT_2020_OUTPUT_Prt1_2 : IPrint
    {
        /// <summary>
        /// Resource key that selects this class's embedded template.
        /// </summary>
        public const string RESOURCE_NAME = "2d90e4a9-a4a8-47d1-a78a-997d84302422";
        /// <summary>
        /// Number of form slots per page, handed to FillFormsData.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;
        public List<IForm1094C> ExtractOperableItems(List<object> objects)
        {
            Type characteristic = typeof(IForm1094C);
            // Only items whose runtime type implements IForm1094C are kept; other objects are
            // dropped without error.
            return objects.Where(q => characteristic.IsAssignableFrom(q.GetType())).Select(q => (IForm1094C)q).ToList();
        }
        public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
        {
            var objects = ExtractOperableItems(forms);
            if (objects.Count == 0) throw new Exception("No printable forms found");
            var data = new List<List<FieldData>>();
            foreach (IForm1094C FRW in objects)
            {
                RalriTo.Forms2020._1094_C FRWConverted = FRW as RalriTo.Forms2020._1094_C;
                data.Add(FRWConverted.ToFieldData());
            }
            // The FormKind check picks between repeating one record per page and packing records
            // into slots; with one slot both give one page per record.
            var result = FillFormsData(data, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);
            var assembly = Assembly.GetExecutingAssembly();
            var resource = assembly.GetManifestResourceStream(RESOURCE_NAME);
            var document = new Generate(resource, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
            foreach (var section in result)
            {
                document.ApplyDataToPage(section);
            }
            string tempFilename = Path.GetTempFileName();
            document.Save(tempFilename);
            MemoryStream stream = new MemoryStream(File.ReadAllBytes(tempFilename));
            // Rewinds the stream so the caller reads the PDF from the first byte.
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
            // Print skips the temp-file round trip and hands the saved files straight to Render
            // together with the pre-printed offsets.
            var files = document.SaveToFiles();
            var render = new Render(files, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            render.PrintPdf();
        }
        /// <summary>
        /// Returns one field list per page; the input lists are not modified because every field is
        /// cloned before its name changes.
        /// </summary>
        private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
        {
            List<List<FieldData>> result = new List<List<FieldData>>();
            if (sameRecipientPerPage)
            {
                foreach (var personsFRW in data)
                {
                    List<FieldData> pageData = new List<FieldData>();
                    // Runs numberOfFormsPerPage times per record, so a value of 1 gives one copy
                    // with suffix 1.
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
                // id counts slots from 1 on the current page.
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
                    // A full page is stored and a new list started; id is set to 0 so the
                    // following increment brings it back to 1.
                    if (id >= numberOfFormsPerPage)
                    {
                        result.Add(currentPageData);
                        id = 0;
                        currentPageData = new List<FieldData>();
                    }
                    id++;
                }
                // Adds a trailing page that ran out of records before filling every slot.
                if (currentPageData.Count > 0)
                {
                    result.Add(currentPageData);
                }
            }
            return result;
        }
    }
}
