/*
 * Builds filled PDFs for 1095-B forms from the template embedded as the manifest resource
 * RESOURCE_NAME. PrintToPDF and Print run the same steps up to rendering: filter the input to
 * I_1095_B, convert each form to FieldData, page the data, and apply each page to a Generate
 * instance. They differ only at the end. PrintToPDF saves through a temporary file into a
 * MemoryStream, while Print saves to files and prints them via Render.
 */
using System.Collections.Generic;
using System.IO;
using System;
using System.Linq;
using System.Reflection; 
using DorbeVo;
using RalriTo.Forms2020;
using DorbeVo.Forms2020;

namespace FireFormPDF.Forms2020
{
    /// <summary>
    /// These attributes tag the class with a form type, a year and a PDF name. The template
    /// actually loaded is the one named by RESOURCE_NAME.
    /// </summary>
    [FormType("1095-B")]
    [FormYear(2020)]
    [Print("1095BIRS-2020-OUTPUT-Prtrt.pdf")]
    public class Print_1095BIRS_2020_OUTPUT_Prtrt : IPrint
    {
        public const string RESOURCE_NAME = "b5b333af-2c1f-4eab-a5f6-386dbdda8a8f";
        /// <summary>
        /// One form per page. In either FillFormsData branch, every form gets a page of its own and
        /// its '#' fields end in 1, so 'Name#' becomes 'Name#1'.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        public List<I_1095_B> ExtractOperableItems(List<Object> objects)
        {
            Type type = typeof(I_1095_B);
            // Items are tested by their runtime type, so subclasses and implementers of I_1095_B
            // are kept, in the order given.
            List<I_1095_B> printableObjects = objects.Where(q => type.IsAssignableFrom(q.GetType())).Select(q => (I_1095_B)q).ToList();

            return printableObjects;
        }

        public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
        {
            List<I_1095_B> formsWhichCouldBePrinted = ExtractOperableItems(forms);

            // With nothing printable, an exception is thrown instead of an empty PDF being
            // produced.
            if (formsWhichCouldBePrinted.Count == 0)
            {
                throw new Exception("No printable forms found");
            }

            List<List<FieldData>> formsData = new List<List<FieldData>>();

            foreach (I_1095_B form in formsWhichCouldBePrinted)
            {
                // Field data comes from the concrete _1095_B type, not from the interface.
                RalriTo.Forms2020._1095_B frm = form as RalriTo.Forms2020._1095_B;
                formsData.Add(frm.ToFieldData());
            }

            List<List<FieldData>> pagesData = FillFormsData(formsData, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            Assembly assembly = Assembly.GetExecutingAssembly();
            Stream stream = assembly.GetManifestResourceStream(RESOURCE_NAME);
            Generate generate = new Generate(stream, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);

            foreach (List<FieldData> data in pagesData)
            {
                generate.ApplyDataToPage(data);
            }

            // GetTempFileName creates an empty file on disk, which Save then fills. Its bytes are
            // copied into memory and the file is removed before returning.
            string fileName = Path.GetTempFileName();
            generate.Save(fileName);

            Stream resultStream = new MemoryStream(File.ReadAllBytes(fileName));
            resultStream.Position = 0;

            File.Delete(fileName);

            return resultStream;
        }

        /// <summary>
        /// Runs the same steps as PrintToPDF up to the page loop, then prints the output instead of
        /// returning it.
        /// </summary>
        public void Print(List<object> forms, PrintParameters parameters)
        {
            List<I_1095_B> formsWhichCouldBePrinted = ExtractOperableItems(forms);

            if (formsWhichCouldBePrinted.Count == 0)
            {
                throw new Exception("No printable forms found");
            }

            List<List<FieldData>> formsData = new List<List<FieldData>>();

            foreach (I_1095_B form in formsWhichCouldBePrinted)
            {
                RalriTo.Forms2020._1095_B frm = form as RalriTo.Forms2020._1095_B;
                formsData.Add(frm.ToFieldData());
            }

            List<List<FieldData>> pagesData = FillFormsData(formsData, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            Assembly assembly = Assembly.GetExecutingAssembly();
            Stream stream = assembly.GetManifestResourceStream(RESOURCE_NAME);
            Generate generate = new Generate(stream, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);

            foreach (List<FieldData> data in pagesData)
            {
                generate.ApplyDataToPage(data);
            }

            List<string> filenames = generate.SaveToFiles();
            Render render = new Render(filenames, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            render.PrintPdf();
        }

        private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
        {
            List<List<FieldData>> outputData = new List<List<FieldData>>();

            // OneRecipientPerPage selects this branch: one page per form, holding
            // numberOfFormsPerPage clones of its fields with slots 1 to N.
            if(sameRecipientPerPage)
            {
                foreach (List<FieldData> d in data)
                {
                    List<FieldData> pageData = new List<FieldData>();

                    for(int iForm = 1; iForm <= numberOfFormsPerPage; ++iForm)
                    {
                        foreach(FieldData fd in d)
                        {
                            FieldData newData = fd.Clone();

                            if (newData.Name.Contains("#"))
                            {
                                newData.Name = newData.Name + iForm;
                            }

                            pageData.Add(newData);
                        }
                    }

                    outputData.Add(pageData);
                }
            }
            else
            {
                int iForm = 1;
                List<FieldData> pageData = new List<FieldData>();

                // Forms are packed in order onto pages of numberOfFormsPerPage. With N = 2 and 5
                // forms, the pages hold 2, 2 and 1 forms with slots 1,2,1,2,1.
                foreach (List<FieldData> d in data)
                {
                    foreach (FieldData fd in d)
                    {
                        FieldData newData = fd.Clone();

                        if (newData.Name.Contains("#"))
                        {
                            newData.Name = newData.Name + iForm;
                        }

                        pageData.Add(newData);
                    }

                    if(iForm >= numberOfFormsPerPage)
                    {
                        outputData.Add(pageData);
                        iForm = 0;
                        pageData = new List<FieldData>();
                    }

                    iForm++;
                }

                if(pageData.Count > 0)
                {
                    outputData.Add(pageData);
                }
            }
            
            return outputData;
        }
    }
}
