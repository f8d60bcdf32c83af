/*
 * Prints records through the 2020 print classes and checks the PDFs by searching the decoded
 * stream text that Records.Read collects from the file. Other tests cover a checkbox template
 * built on the fly and filled by Generate, a print given the wrong form type, printing into a
 * folder named by FIREFORM_PRINTER_FOLDER, and PdfCombine joining streams or files. Page counts
 * come from the PDF reader, so the combine tests compare them against the inputs.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using DorbeVo;
using FireFormPDF;
using iTextSharp.text;
using iTextSharp.text.pdf;
using Xunit;

namespace Forms2020.Tests
{
	public class PrintTests
	{
		// One per print family: every print class of the form type fills its template with the
		// record's value (backers are blank pages), and a draft is marked.
		[Theory]
		[InlineData("1094-B", "Filers_name1_")]
		[InlineData("1094-C", "ALE_Name_")]
		[InlineData("1095-B", "Issuer_Name_")]
		[InlineData("1095-C", "Employee_Last_name_")]
		public void EveryPrintClassFillsItsTemplate(string formType, string property)
		{
			// The plain string in the list checks that printing does not fail on an item that is
			// not a form.
			var forms = new List<object> { Records.New(formType, 1, property, "Printed Value"), "not a form" };
			foreach (var printType in FireFormTypes.GetPrintTypes(Records.Year, formType))
			{
				var print = FireFormTypes.GetPrintFromPrintFormSelect(printType);
				var (text, pages) = Records.Read(print.PrintToPDF(forms, FireFormTypes.GetDefaultPrintParameters(false)));
				Assert.True(pages > 0, printType);
				// Backer pages carry no data, so the value is looked for only on the other print
				// types.
				if (!printType.Contains("Backer") && !printType.Contains("Bckr"))
					Assert.Contains("Printed Value", text);
				Assert.DoesNotContain("DRAFT", text);
				// GetDefaultPrintParameters(true) asks for a draft, which must stamp "DRAFT"; the
				// same list printed without it must not.
				Assert.Contains("DRAFT", Records.Read(print.PrintToPDF(forms, FireFormTypes.GetDefaultPrintParameters(true))).Text);
			}
		}

		// A template may list a checkbox's Off state before its on state; true must still tick it.
		[Fact]
		public void TrueTicksACheckboxWhoseOffStateComesFirst()
		{
			// Builds a one-page template in memory: a checkbox "Box" with its Off appearance added
			// before its Yes appearance. Each appearance shows its own text, so the output text
			// shows which appearance was kept.
			var template = new MemoryStream();
			var document = new Document();
			var writer = PdfWriter.GetInstance(document, template);
			document.Open();
			var box = PdfFormField.CreateCheckBox(writer);
			box.FieldName = "Box";
			box.SetWidget(new Rectangle(100, 100, 200, 120), PdfAnnotation.HighlightInvert);
			foreach (var state in new[] { "Off", "Yes" })
			{
				var look = PdfAppearance.CreateAppearance(writer, 100, 20);
				look.BeginText();
				look.SetFontAndSize(BaseFont.CreateFont(), 10);
				look.ShowText("STATE " + state);
				look.EndText();
				box.SetAppearance(PdfAnnotation.AppearanceNormal, state, look);
			}
			// The template starts unticked.
			box.AppearanceState = "Off";
			box.Flags = PdfAnnotation.FLAGS_PRINT;
			writer.AddAnnotation(box);
			// iTextSharp refuses to close a document with no pages, so a paragraph gives the page
			// content.
			document.Add(new Paragraph(" "));
			document.Close();

			// Closing the document also closes the template stream, so its bytes are copied into a
			// fresh stream for Generate.
			var generate = new Generate(new MemoryStream(template.ToArray()));
			generate.ApplyDataToPage(new List<FieldData> { new FieldDataBool { Name = "Box", Value = true } });
			// Save takes a path, so the output goes through a temporary file that is read back and
			// deleted.
			string output = Path.GetTempFileName();
			generate.Save(output);
			var text = Records.Read(new MemoryStream(File.ReadAllBytes(output))).Text;
			File.Delete(output);
			// Read gathers every stream in the file, so the Off text must be gone from the output
			// altogether and not just hidden.
			Assert.Contains("STATE Yes", text);
			Assert.DoesNotContain("STATE Off", text);
		}

		[Fact]
		public void PrintWithoutItsFormTypeThrows()
		{
			// A 1094-B print given only a 1095-C record must throw; any exception type passes.
			var print = FireFormTypes.GetPrintFromPrintFormSelect("1094BT-2020-OUTPUT.pdf");
			Assert.ThrowsAny<Exception>(() => print.PrintToPDF(new List<object> { Records.New("1095-C", 1) }, FireFormTypes.GetDefaultPrintParameters(false)));
		}

		[Fact]
		public void PrintHandsThePagesToThePrinter()
		{
			// A fresh folder per run keeps files from other runs out of the check. Print is
			// expected to write its pages there as PDF files.
			string folder = Path.Combine(Path.GetTempPath(), "PrintTests" + Guid.NewGuid().ToString("N"));
			Environment.SetEnvironmentVariable("FIREFORM_PRINTER_FOLDER", folder);
			var forms = new List<object> { Records.New("1095-C", 1, "Employee_Last_name_", "Printed Value"), Records.New("1095-C", 2) };
			FireFormTypes.GetPrintFromPrintFormSelect("1095CIRS-2020-OUTPUT-Prtrt.pdf").Print(forms, FireFormTypes.GetDefaultPrintParameters(false));
			var files = Directory.GetFiles(folder);
			Assert.NotEmpty(files);
			Assert.Contains(files, f => Records.Read(File.OpenRead(f)).Text.Contains("Printed Value"));
			Directory.Delete(folder, true);
		}

		[Fact]
		public void PdfCombineJoinsFilesAndStreams()
		{
			var parameters = FireFormTypes.GetDefaultPrintParameters(false);
			// The stream is turned into bytes so each reader and the combine calls below can read
			// it from the start.
			var first = ((MemoryStream)FireFormTypes.GetPrintFromPrintFormSelect("1094BT-2020-OUTPUT.pdf").PrintToPDF(new List<object> { Records.New("1094-B", 1, "Filers_name1_", "First Filer") }, parameters)).ToArray();
			var second = ((MemoryStream)FireFormTypes.GetPrintFromPrintFormSelect("1094CT-2020-FrVwng.pdf").PrintToPDF(new List<object> { Records.New("1094-C", 1, "ALE_Name_", "Second Filer") }, parameters)).ToArray();
			var firstPages = Records.Read(new MemoryStream(first)).Pages;
			var secondPages = Records.Read(new MemoryStream(second)).Pages;
			string file = Path.GetTempFileName();
			File.WriteAllBytes(file, first);

			var fromStreams = Records.Read(PdfCombine.Combine(new List<Stream> { new MemoryStream(first), new MemoryStream(second) }));
			Assert.Equal(firstPages + secondPages, fromStreams.Pages);
			Assert.Contains("First Filer", fromStreams.Text);
			Assert.Contains("Second Filer", fromStreams.Text);
			// PdfCombine also takes file paths; the same file given twice must give twice its
			// pages.
			Assert.Equal(2 * firstPages, Records.Read(PdfCombine.Combine(new List<string> { file, file })).Pages);
			File.Delete(file);
		}
	}
}
