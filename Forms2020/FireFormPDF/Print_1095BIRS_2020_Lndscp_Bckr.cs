/*
 * Fills the PDF template embedded in the assembly under RESOURCE_NAME with data from a list of
 * 1095-B form objects. It either returns the filled PDF as an in-memory stream or sends it to
 * printing. Both public methods share one path. ExtractOperableItems filters the input, each form
 * becomes a FieldData list, and FillFormsData groups those lists into pages. A Generate built over
 * the template then applies the pages in order.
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
    [Print("1095BIRS-2020-Lndscp-Bckr.pdf")]
    public class Print_1095BIRS_2020_Lndscp_Bckr : IPrint
    {
        public const string RESOURCE_NAME = "2ee8963b-aaa2-4383-ae54-c86feef7a691";
        /// <summary>
        /// Zero forms per page changes how FillFormsData behaves. The one-recipient branch repeats
        /// each form zero times, so every page list is empty. The other branch closes a page after
        /// every form, because any slot number is at least 0.
        /// </summary>
        public const int FORMS_PER_PAGE = 0;

        /// <summary>
        /// Keeps, in input order, the items whose runtime type implements or derives from I_1095_B,
        /// and casts them; all other items are dropped without notice.
        /// </summary>
        public List<I_1095_B> ExtractOperableItems(List<Object> objects)
        {
            Type type = typeof(I_1095_B);
            List<I_1095_B> printableObjects = objects.Where(q => type.IsAssignableFrom(q.GetType())).Select(q => (I_1095_B)q).ToList();

            return printableObjects;
        }

        public Stream PrintToPDF(List<object> forms, PrintParameters parameters)
        {
            List<I_1095_B> formsWhichCouldBePrinted = ExtractOperableItems(forms);

            // Input with no usable forms stops here, before the template is opened.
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

            // GetTempFileName creates an empty, uniquely named file, and Save writes the PDF into
            // it. The bytes are then copied into memory and the file is deleted, so the returned
            // stream no longer depends on the disk.
            string fileName = Path.GetTempFileName();
            generate.Save(fileName);

            Stream resultStream = new MemoryStream(File.ReadAllBytes(fileName));
            resultStream.Position = 0;

            File.Delete(fileName);

            return resultStream;
        }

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

            // SaveToFiles returns file paths, and Render prints them using the pre-printed
            // position and size offsets taken from the parameters.
            List<string> filenames = generate.SaveToFiles();
            Render render = new Render(filenames, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            render.PrintPdf();
        }

        /// <summary>
        /// Turns one FieldData list per form into one list per page, cloning every field so the
        /// caller's lists are not changed. A field whose name contains '#' gets its form's slot
        /// number on the page appended. For example, 'Name#' in slot 2 becomes 'Name#2', so copies
        /// on one page keep distinct names.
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

                    // When a page is full it is stored and a fresh page is started. iForm is set
                    // to 0 so the increment below makes the next form slot 1. With N = 3 and 7
                    // forms, the slots run 1,2,3,1,2,3,1.
                    if(iForm >= numberOfFormsPerPage)
                    {
                        outputData.Add(pageData);
                        iForm = 0;
                        pageData = new List<FieldData>();
                    }

                    iForm++;
                }

                // Stores the last partly filled page, here the 7th form alone. If a page has just
                // closed, this list is empty and is skipped.
                if(pageData.Count > 0)
                {
                    outputData.Add(pageData);
                }
            }
            
            return outputData;
        }
    }
}
