// Stand-in for the printer, a device that is not on these machines. PrintPdf "prints" by copying
// each page file into the folder named by the environment variable FIREFORM_PRINTER_FOLDER
// (default: FireFormPrinter under the temp folder). The offsets are kept but nothing is drawn.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;

namespace FireFormPDF
{
	public class Render
	{
		private readonly List<string> _files;

		public Point Offset { get; }

		public Point SizeOffset { get; }

		public Render(List<string> files, Point offset, Point sizeOffset)
		{
			_files = files;
			Offset = offset;
			SizeOffset = sizeOffset;
		}

		public void PrintPdf()
		{
			string folder = Environment.GetEnvironmentVariable("FIREFORM_PRINTER_FOLDER");
			if (string.IsNullOrEmpty(folder))
				folder = Path.Combine(Path.GetTempPath(), "FireFormPrinter");
			Directory.CreateDirectory(folder);
			foreach (var file in _files)
				File.Copy(file, Path.Combine(folder, Guid.NewGuid().ToString("N") + ".pdf"));
		}
	}
}
