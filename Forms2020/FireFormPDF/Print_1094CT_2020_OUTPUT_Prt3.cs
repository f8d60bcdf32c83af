/*
 * Produces a 1094-C PDF by loading an embedded template and writing field data from each form into
 * its pages, returning the file as a stream or printing it. PrintToPDF and Print repeat the same
 * sequence up to the save: filter with ExtractOperableItems, call ToFieldData per form, lay the
 * results out with FillFormsData, then apply pages to a Generate document one by one.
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
    /// <summary>
    /// These attributes attach the form type, year and PDF name to the class as metadata; nothing
    /// in this class reads them.
    /// </summary>
    [FormType("1094-C")]
    [FormYear(2020)]
    [Print("1094CT-2020-OUTPUT-Prt3.pdf")]
    public class Print_1094CT_2020_OUTPUT_Prt3 : IPrint
    {
        /// <summary>
        /// Name of the manifest resource holding the template.
        /// </summary>
        public const string RESOURCE_NAME = "2a640f3f-1807-48e8-a115-0f1e3611e010";
        /// <summary>
        /// One slot per page, so FillFormsData puts each record on a page of its own.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;        
        public List<IForm1094C> ExtractOperableItems(List<object> objects)
        {
            Type characteristic = typeof(IForm1094C);
            // Assignability is tested on each object's actual type, so the cast in Select cannot
            // fail.
            return objects.Where(q => characteristic.IsAssignableFrom(q.GetType())).Select(q => (IForm1094C)q).ToList();
        }
        public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
        {
            var objects = ExtractOperableItems(forms);
            // An empty or unrelated input raises an exception here instead of producing an empty
            // PDF.
            if (objects.Count == 0) throw new Exception("No printable forms found");
            var data = new List<List<FieldData>>();
            foreach (IForm1094C FRW in objects)
            {
                // ToFieldData is called on the concrete _1094_C type.
                RalriTo.Forms2020._1094_C FRWConverted = FRW as RalriTo.Forms2020._1094_C;
                data.Add(FRWConverted.ToFieldData());
            }
            var result = FillFormsData(data, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);
            var assembly = Assembly.GetExecutingAssembly();
            var resource = assembly.GetManifestResourceStream(RESOURCE_NAME);
            // Draft and pre-printed settings are fixed when the document is created, before any
            // page data is applied.
            var document = new Generate(resource, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);
            foreach (var section in result)
            {
                document.ApplyDataToPage(section);
            }
            // The PDF passes through a temporary file that is read into memory and removed before
            // the stream goes back.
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
        /// Spreads the records' fields over pages, giving each copied field whose name has a '#'
        /// the number of the slot it fills.
        /// </summary>
        private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
        {
            List<List<FieldData>> result = new List<List<FieldData>>();
            if (sameRecipientPerPage)
            {
                foreach (var personsFRW in data)
                {
                    List<FieldData> pageData = new List<FieldData>();
                    for (int i = 1; i <= numberOfFormsPerPage; i++) 
                    {
                        foreach (var dataItem in personsFRW)
                        {
                            FieldData field = dataItem.Clone();
                            // For 'Box#' in slot 1 the name becomes 'Box#1'; names without '#'
                            // stay as they are in every slot.
                            if(field.Name.Contains("#")) { field.Name = field.Name + i; }
                            pageData.Add(field);
                        }
                    }
                    result.Add(pageData);
                }
            }
            else
            {
                int id = 1;
                List<FieldData> currentPageData = new List<FieldData>();
                // Records are packed in input order; with 1 slot, record one closes page one,
                // record two closes page two, and so on.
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
                // Only a page left unfinished at the end needs adding here.
                if (currentPageData.Count > 0)
                { 
                    result.Add(currentPageData); 
                }
            }
            return result;
        }
    }
}
