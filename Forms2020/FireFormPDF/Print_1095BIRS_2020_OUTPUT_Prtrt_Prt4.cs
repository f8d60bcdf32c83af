/*
 * Fills the embedded 1095-B PDF template named by RESOURCE_NAME with form data, for saving or
 * printing. Input objects are filtered to I_1095_B and converted to one FieldData list per form.
 * FillFormsData groups those lists into pages at one form per page, and a single Generate instance
 * receives the pages in order. PrintToPDF returns the finished PDF as a rewound MemoryStream,
 * while Print saves it to files and prints them through Render.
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
    [FormType("1095-B")]
    [FormYear(2020)]
    [Print("1095BIRS-2020-OUTPUT-Prtrt-Prt4.pdf")]
    public class Print_1095BIRS_2020_OUTPUT_Prtrt_Prt4 : IPrint
    {
        public const string RESOURCE_NAME = "d825d629-3460-417a-b9e7-6b327d96e549";
        /// <summary>
        /// With a value of 1, each form lands on its own page in slot 1, whichever FillFormsData
        /// branch runs.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        public List<I_1095_B> ExtractOperableItems(List<Object> objects)
        {
            Type type = typeof(I_1095_B);
            // Tests each item's runtime type, so anything implementing or deriving from I_1095_B
            // is kept, in input order.
            List<I_1095_B> printableObjects = objects.Where(q => type.IsAssignableFrom(q.GetType())).Select(q => (I_1095_B)q).ToList();

            return printableObjects;
        }

        public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
        {
            List<I_1095_B> formsWhichCouldBePrinted = ExtractOperableItems(forms);

            if (formsWhichCouldBePrinted.Count == 0)
            {
                throw new Exception("No printable forms found");
            }

            List<List<FieldData>> formsData = new List<List<FieldData>>();

            foreach (I_1095_B form in formsWhichCouldBePrinted)
            {
                // The field data comes from the concrete RalriTo _1095_B type, not from the
                // interface.
                RalriTo.Forms2020._1095_B frm = form as RalriTo.Forms2020._1095_B;
                formsData.Add(frm.ToFieldData());
            }

            List<List<FieldData>> pagesData = FillFormsData(formsData, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            Assembly assembly = Assembly.GetExecutingAssembly();
            Stream stream = assembly.GetManifestResourceStream(RESOURCE_NAME);
            // The pre-printed flag is true only for PrintType PrePrintedForm; IsDraft is passed
            // through.
            Generate generate = new Generate(stream, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);

            foreach (List<FieldData> data in pagesData)
            {
                generate.ApplyDataToPage(data);
            }

            // The temporary file exists only long enough for Save to write it and for its bytes to
            // be copied into memory. It is deleted before the stream is returned.
            string fileName = Path.GetTempFileName();
            generate.Save(fileName);

            Stream resultStream = new MemoryStream(File.ReadAllBytes(fileName));
            resultStream.Position = 0;

            File.Delete(fileName);

            return resultStream;
        }

        /// <summary>
        /// Runs the same path as PrintToPDF, but ends by printing through Render and returns
        /// nothing.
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

            // SaveToFiles supplies the paths that Render prints, using the pre-printed offsets
            // from the parameters.
            List<string> filenames = generate.SaveToFiles();
            Render render = new Render(filenames, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            render.PrintPdf();
        }

        /// <summary>
        /// Returns one FieldData list per page, built from cloned fields so the input lists stay
        /// unchanged. Each name containing '#' gets the form's slot on the page appended, so
        /// 'Name#' in slot 3 becomes 'Name#3'.
        /// </summary>
        private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
        {
            List<List<FieldData>> outputData = new List<List<FieldData>>();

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

                    // When the page is full, it is stored and a new one begun. The reset to 0 plus
                    // the increment below puts the next form in slot 1, giving slots 1,2,3,1,2 for
                    // N = 3 and 5 forms.
                    if(iForm >= numberOfFormsPerPage)
                    {
                        outputData.Add(pageData);
                        iForm = 0;
                        pageData = new List<FieldData>();
                    }

                    iForm++;
                }

                // Adds the trailing short page, here the last two forms; an empty list left after
                // a full page is not added.
                if(pageData.Count > 0)
                {
                    outputData.Add(pageData);
                }
            }
            
            return outputData;
        }
    }
}
