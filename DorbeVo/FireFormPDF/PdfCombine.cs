/*
 * Merges PDFs page by page into one temporary file and returns that file opened as a FileStream.
 * The path overload opens each file and passes the streams on. The stream overload rewinds each
 * stream, copies its pages in order and closes it. The caller must dispose the returned stream,
 * and the temporary file is not deleted here.
 */
using iTextSharp.text;
using iTextSharp.text.pdf;
using System.Collections.Generic;
using System.IO;

namespace FireFormPDF
{
	public static class PdfCombine
	{
		public static Stream Combine(List<string> pdfFiles)
		{
			List<Stream> filestreams = new List<Stream>();

			try
			{
				foreach (var file in pdfFiles)
				{
					filestreams.Add(File.OpenRead(file));
				}

				return PdfCombine.Combine(filestreams);
			}
			catch
			{
				// On failure, the streams opened so far are closed before the exception is
				// rethrown.
				foreach (var opened in filestreams)
				{
					opened.Close();
				}
				throw;
			}
		}

		public static Stream Combine(List<Stream> pdfStreams)
		{
			string tempfile = Path.GetTempFileName();

			using (FileStream combineStream = new FileStream(tempfile, FileMode.OpenOrCreate))
			{
				Document document = new Document();
				PdfCopy pdfCopyProvider = new PdfSmartCopy(document, combineStream);
				document.Open();

				foreach (Stream item in pdfStreams)
				{
					item.Position = 0;
					PdfReader reader = new PdfReader(item);
					for (int page = 0; page < reader.NumberOfPages; page++)
					{
						pdfCopyProvider.AddPage(pdfCopyProvider.GetImportedPage(reader, page + 1));
					}

					reader.Close();
					item.Close();
				}

				pdfCopyProvider.Close();
			}

			return new FileStream(tempfile, FileMode.Open);
		}
	}
}
