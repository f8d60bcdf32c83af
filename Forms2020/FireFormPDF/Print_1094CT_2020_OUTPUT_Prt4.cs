/*
 * Generates a 1094-C PDF by applying per-form field values to an embedded template, with two
 * outputs: a memory stream from PrintToPDF or a printed document from Print. Data flows from the
 * input list through ExtractOperableItems, ToFieldData and FillFormsData into a Generate document,
 * one page list at a time, and the page lists are applied in input order.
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
    [Print("1094CT-2020-OUTPUT-Prt4.pdf")]
    public class Print_1094CT_2020_OUTPUT_Prt4 : IPrint
    {
        /// <summary>
        /// Looked up among this assembly's manifest resources to open the template.
        /// </summary>
        public const string RESOURCE_NAME = "2262464a-0f29-4f4d-a8d0-35ab74ca64e9";
        /// <summary>
        /// Per-page slot count; every '#' field therefore ends in 1.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;
        public List<IForm1094C> ExtractOperableItems(List<object> objects)
        {
            Type characteristic = typeof(IForm1094C);
            return objects.Where(q => characteristic.IsAssignableFrom(q.GetType())).Select(q => (IForm1094C)q).ToList();
        }
        public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
        {
            var objects = ExtractOperableItems(forms);
            // Guards both outputs against an input with no 1094-C forms.
            if (objects.Count == 0) throw new Exception("No printable forms found");
            var data = new List<List<FieldData>>();
            foreach (IForm1094C FRW in objects)
            {
                RalriTo.Forms2020._1094_C FRWConverted = FRW as RalriTo.Forms2020._1094_C;
                data.Add(FRWConverted.ToFieldData());
            }
            // Same-recipient layout is chosen only when FormKind is OneRecipientPerPage; any other
            // kind packs records.
            var result = FillFormsData(data, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);
            var assembly = Assembly.GetExecutingAssembly();
            var resource = assembly.GetManifestResourceStream(RESOURCE_NAME);
            var document = new Generate(resource, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
            foreach (var section in result)
            {
                // Each page's field list is applied in the order FillFormsData returned them.
                document.ApplyDataToPage(section);
            }
            string tempFilename = Path.GetTempFileName();
            document.Save(tempFilename);
            // All bytes are copied into memory so the stream remains usable after the temp file is
            // deleted.
            MemoryStream stream = new MemoryStream(File.ReadAllBytes(tempFilename));
            stream.Position = 0;
            File.Delete(tempFilename);
            return stream;
        }
        /// <summary>
        /// Sends the same filled document to a printer instead of returning it.
        /// </summary>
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
            // Render receives the saved files plus the pre-printed position and size offsets from
            // the parameters, then prints them.
            var render = new Render(files, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            render.PrintPdf();
        }
        /// <summary>
        /// Builds page lists in one of two layouts; a record's fields appear once per slot it
        /// occupies, with '#' names numbered by slot.
        /// </summary>
        private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
        {
            List<List<FieldData>> result = new List<List<FieldData>>();
            if (sameRecipientPerPage)
            {
                foreach (var personsFRW in data)
                {
                    List<FieldData> pageData = new List<FieldData>();
                    // Slot numbers start at 1 and run to numberOfFormsPerPage inclusive.
                    for (int i = 1; i <= numberOfFormsPerPage; i++)
                    {
                        foreach (var dataItem in personsFRW)
                        {
                            // A fresh clone per slot is needed because each copy gets a different
                            // name.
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
                // Starting at 1 makes the first record's '#' fields end in 1, matching the
                // same-recipient branch.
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
                    // Trace with 1 slot: id is 1, so the page is stored at once, and id goes to 0
                    // and then back to 1 for the next record.
                    if (id >= numberOfFormsPerPage)
                    {
                        result.Add(currentPageData);
                        id = 0;
                        currentPageData = new List<FieldData>();
                    }
                    id++;
                }
                // Empty lists are never added, so no blank page is produced.
                if (currentPageData.Count > 0)
                {
                    result.Add(currentPageData);
                }
            }
            return result;
        }
    }
}
