/*
 * Produces filled PDFs for 1095-B forms from the template stored as a manifest resource under
 * RESOURCE_NAME. PrintToPDF returns the result as a MemoryStream, and Print hands it to Render.
 * Both first reduce the input to I_1095_B items and convert each to FieldData. They then page the
 * data with FillFormsData at one form per page and apply each page to one Generate instance. Which
 * FillFormsData branch runs depends on whether FormKind is OneRecipientPerPage.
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
    [Print("1095BIRS-2020-OUTPUT-Lndscp.pdf")]
    public class Print_1095BIRS_2020_OUTPUT_Lndscp : IPrint
    {
        /// <summary>
        /// Name of the embedded template. If no resource has this name, GetManifestResourceStream
        /// returns null and Generate receives null.
        /// </summary>
        public const string RESOURCE_NAME = "c5417fa7-2dd0-4d0a-8546-8357660d70ce";
        /// <summary>
        /// With one form per page, both FillFormsData branches give the same result. Each form gets
        /// its own page, and every '#' field gets the suffix 1.
        /// </summary>
        public const int FORMS_PER_PAGE = 1;

        public List<I_1095_B> ExtractOperableItems(List<Object> objects)
        {
            Type type = typeof(I_1095_B);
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
                RalriTo.Forms2020._1095_B frm = form as RalriTo.Forms2020._1095_B;
                formsData.Add(frm.ToFieldData());
            }

            // Pages come out in the same order as the forms that went in.
            List<List<FieldData>> pagesData = FillFormsData(formsData, FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.OneRecipientPerPage);

            Assembly assembly = Assembly.GetExecutingAssembly();
            Stream stream = assembly.GetManifestResourceStream(RESOURCE_NAME);
            // The last argument is true only for PrePrintedForm printing; IsDraft is passed on
            // unchanged.
            Generate generate = new Generate(stream, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.PrePrintedForm);

            // Each page is applied once, in order, to the same Generate instance.
            foreach (List<FieldData> data in pagesData)
            {
                generate.ApplyDataToPage(data);
            }

            string fileName = Path.GetTempFileName();
            generate.Save(fileName);

            // The whole file is read into a byte array, so the stream stays valid after the
            // temporary file is deleted below.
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

            // Render receives the saved file paths along with the pre-printed offsets from the
            // parameters.
            List<string> filenames = generate.SaveToFiles();
            Render render = new Render(filenames, parameters.PrePrintedOffset, parameters.PrePrintedSizeOffset);
            render.PrintPdf();
        }

        private List<List<FieldData>> FillFormsData(List<List<FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
        {
            List<List<FieldData>> outputData = new List<List<FieldData>>();

            // Here each form becomes one page holding numberOfFormsPerPage copies of its fields,
            // with copy k tagging its '#' names with k.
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
                // iForm is the slot of the next form on the current page. It wraps back to 1 when
                // the page fills, and any leftover forms form a final short page.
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
