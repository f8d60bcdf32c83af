using iTextSharp.text;
using iTextSharp.text.pdf;
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace FireFormPDF
{
	/// <summary>
	/// Fills one template once per ApplyDataToPage call and writes each filled page to its own temp
	/// file. Save merges those files in call order.
	/// </summary>
	public class Generate
	{
		private readonly MemoryStream _inputStream;
		private readonly bool _isDraft;
		private readonly bool _isPrePrinted;

		private readonly List<string> _flattenedForms = new List<string>();

		public Generate(string pathToSourcePdf, bool isDraft = false, bool isPrePrinted = false)
		{
			this._inputStream = new MemoryStream();
			using (FileStream fs = File.OpenRead(pathToSourcePdf))
			{
				fs.CopyTo(this._inputStream);
			}
			this._isDraft = isDraft;
			this._isPrePrinted = isPrePrinted;
		}

		public Generate(Stream streamOfSourcePdf, bool isDraft = false, bool isPrePrinted = false)
		{
			streamOfSourcePdf.Position = 0;
			this._inputStream = new MemoryStream();
			streamOfSourcePdf.CopyTo(this._inputStream);
			this._isDraft = isDraft;
			this._isPrePrinted = isPrePrinted;
		}

		/// <summary>
		/// This method will take data field objects and apply the data in the field objects to the target existing PDF for one-page.
		/// </summary>
		/// <param name="data">List of FieldData. Each object in the lis represent a field on the PDF that you want to write data to.</param>
		public void ApplyDataToPage(List<FieldData> data)
		{
			// Checked before ToDictionary so the error names the key. Only the first duplicate is
			// reported.
			var duplicateKeys = data.GroupBy(q => q.Name).Where(q => q.Count() > 1).Select(q => q.Key).ToList();
			if (duplicateKeys.Count > 0)
			{
				throw new Exception(string.Format("Duplicate Key Found: [{0}]", duplicateKeys[0]));
			}

			MemoryStream memstream = new MemoryStream();
			// The previous copy left the position at the end. Without this rewind, memstream would
			// be empty and PdfReader would fail.
			this._inputStream.Position = 0;
			this._inputStream.CopyTo(memstream);
			memstream.Position = 0;

			// Save deletes this file. SaveToFiles leaves it on disk for the caller.
			string outputPath = Path.GetTempFileName();
			PdfReader reader = new PdfReader(memstream);
			PdfStamper stamper = new PdfStamper(reader, new FileStream(outputPath, FileMode.OpenOrCreate));


			// Only page 1 is covered. The field values are set afterwards.
			if (this._isPrePrinted)
			{
				// Cover the page content with a white rectangle.
				Rectangle pageSize = reader.GetPageSize(1);
				PdfContentByte overContent = stamper.GetOverContent(1);
				overContent.SaveState();
				pageSize.BackgroundColor = BaseColor.White;
				overContent.Rectangle(pageSize);
				overContent.RestoreState();
			}

			// Build dictionary, Key: is the name(id) of the field in the PDF file.
			// The valure is the value you want to write to the PDF.
			var fields = data.ToDictionary(q => q.Name, q => q);

			IDictionary<string, AcroFields.Item> hashfields2 = stamper.AcroFields.Fields;
			// Template fields with no data keep their content. Data whose name matches no field is
			// ignored.
			foreach (KeyValuePair<string, AcroFields.Item> de in hashfields2)
			{
				string key = de.Key.ToString();
				if (!fields.ContainsKey(key))
				{
					continue;
				}

				// The size is set before SetField so that the new appearance uses it.
				this.SetFieldSize(key, stamper.AcroFields, fields[key]);
				stamper.AcroFields.SetField(key, this.GetFieldValue(stamper.AcroFields, fields[key]));
			}

			stamper.FormFlattening = true;


			if (this._isDraft)
			{
				// The phrase is drawn three times, at a quarter, half and three quarters of the
				// height, tilted 25 degrees. On a 612x792 page that gives x=306 and y=198, 396,
				// 594.
				Rectangle size = reader.GetPageSize(1);
				float x = size.Width / 2;
				float y = size.Height / 4;
				float y2 = (size.Height / 4) * 2;
				float y3 = (size.Height / 4) * 3;

				PdfContentByte canvas2 = stamper.GetOverContent(1);
				Font font = FontFactory.GetFont("HELVETICA", 82);
				Phrase phrase = new Phrase("DRAFT DRAFT", font);
				PdfGState gs1 = new PdfGState();
				gs1.FillOpacity = 0.2f;  // this is alpha
				canvas2.SetGState(gs1);
				ColumnText.ShowTextAligned(canvas2, Element.ALIGN_CENTER, phrase, x, y, 25);
				ColumnText.ShowTextAligned(canvas2, Element.ALIGN_CENTER, phrase, x, y2, 25);
				ColumnText.ShowTextAligned(canvas2, Element.ALIGN_CENTER, phrase, x, y3, 25);
			}

			// Flattening and the watermark are written here, and the stamper closes the output
			// FileStream.
			stamper.Close();
			this._flattenedForms.Add(outputPath);
		}

		public void Save(string pathToOutputPdf)
		{
			Document document = new Document();
			PdfCopy pdfCopyProvider = new PdfSmartCopy(document, new FileStream(pathToOutputPdf, FileMode.Create));
			document.Open();

			try
			{
				foreach (var file in _flattenedForms)
				{
					PdfReader reader = new PdfReader(file);
					for (int page = 0; page < reader.NumberOfPages; page++)
					{
						pdfCopyProvider.AddPage(pdfCopyProvider.GetImportedPage(reader, page + 1));
					}
					reader.Close();
					// The temp file is deleted as soon as its pages are copied.
					File.Delete(file);
				}
			}
			finally
			{
				pdfCopyProvider.Close();
			}
		}

		/// <summary>
		/// Returns the internal list itself, not a copy.
		/// </summary>
		public List<string> SaveToFiles()
		{
			return this._flattenedForms;
		}

		/// <summary>
		/// Shrinks the font one point at a time until the text fits the field's width. Only the
		/// first widget position is measured.
		/// </summary>
		private void SetFieldSize(string name, AcroFields fields, FieldData field)
		{
			// This class is not set up for PDF fields like this.
			if (field is FieldDataBool)
			{
				return;
			}

			AcroFields.Item item = fields.GetFieldItem(name);
			TextField f = new TextField(null, null, null);
			fields.DecodeGenericDictionary(item.GetMerged(0), f);

			// FullFontName entries are {platform, encoding, language, name}, so index 3 is the
			// font name.
			string fontPath = f.Font.FullFontName[0][3];

			// set the font size to obtian the blank size you need
			// if you want auto sizing just remove this
			float size = f.FontSize;

			String value = GetFieldValue(fields, field);

			float[] textPos = fields.GetFieldPositions(name); //0: FID, 1: textSpace.Left, 2: textSpace.Bottom, 3: textSpace.Right, 4: textSpace.Top

			float textSpaceWidth = textPos[3] - textPos[1];
			float textSpaceHeight = textPos[4] - textPos[2];

			//get the font
			Font font = FontFactory.GetFont(fontPath, size);

			//get the font width
			BaseFont bf = font.GetCalculatedBaseFont(false);
			float textAscent = bf.GetAscentPoint(value, size);
			float textDescent = bf.GetDescentPoint(value, size);
			float textHeight = size;

			//is the font larger than the field is tall Note: this isn't an exact science because one field may be 15 tall and another may be 16
			//				 we need to at least have some max size for the font so subtracting one or two might not always fit for what you are doing
			if (textHeight * 2 < textSpaceHeight)
			{
				//it will use default values
				return;
			}
			else
			{
				float textWidth = 0;

				do
				{
					//regenerate the font
					Font f2 = FontFactory.GetFont(fontPath, size);

					// set the text and the new width of the font
					Phrase text = new Phrase(value, f2);
					textWidth = ColumnText.GetWidth(text);

					//this is a hack, I don't know why but sometimes we might get very large numbers from above
					//				 reset the text width and disregard, this hack will just force the font to decrease in value
					if (textWidth >= 20000)
					{
						textWidth = 0;
					}

					//the width is longer then the field
					if (textWidth > textSpaceWidth)
					{
						//reduce the font size
						size--;
					}
					else
					{
						//see if we need to program the flags, such as autosizing
						fields.SetFieldProperty(name, "textsize", size, null);
					}
				} while (textWidth > textSpaceWidth);

			}
		}

		/// <summary>
		/// Converts the given field data to a printable string.
		/// </summary>
		/// <param name="field">The field data to convert to a printable string.</param>
		/// <returns>Returns the string of the field data.</returns>
		private string GetFieldValue(AcroFields fields, FieldData field)
		{
			string value = "";
			if (field is FieldDataString)
			{
				string val = ((FieldDataString)field).Value;
				value = val;
			}

			if (field is FieldDataInt)
			{
				string val = string.Format("{0}", ((FieldDataInt)field).Value);
				value = val;
			}


			if (field is FieldDataDate)
			{
				string val = string.Empty;
				if (((FieldDataDate)field).Value.HasValue)
				{
					val = ((FieldDataDate)field).Value.Value.ToString("d");
				}
				value = val;
			}

			if (field is FieldDataDecimal)
			{
				string val = string.Empty;
				if (((FieldDataDecimal)field).Value.HasValue)
				{
					decimal value2 = ((FieldDataDecimal)field).Value.Value;
					if (value2 < 0)
					{
						val = string.Format("({0:0.00})", value2 * -1);
					}
					else
					{
						val = string.Format("{0:0.00}", value2);
					}
				}
				value = val;
			}

			if (field is FieldDataBool)
			{
				bool? val = ((FieldDataBool)field).Value;
				// true selects the first appearance state other than Off. false or null leaves
				// "".
				if (val.HasValue && val.Value)
				{
					string[] state = fields.GetAppearanceStates(field.Name);
					value = state.FirstOrDefault(s => s != "Off") ?? state[0];
				}
			}
			return value ?? "";
		}
	}


}
