// The host program's part, in short: what the desktop program does with these libraries.
// Usage: dotnet run --project example/AcaExample [input file] [output folder]
using System;
using System.Collections.Generic;
using System.Data.SQLite;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using DorbeVo;
using FireFormPDF;
using LanraNix.TaxSoftware.Library;
using LanraNix.Utilities;

namespace AcaExample
{
	/// <summary>
	/// Plain holder for the three values IDatabaseConnection asks for; RunDatabase fills only Name
	/// and Connection and leaves Transaction null.
	/// </summary>
	class ExampleConnection : IDatabaseConnection
	{
		public string Name { get; set; }
		public SqlConnection Connection { get; set; }
		public SqlTransaction Transaction { get; set; }
	}

	static class Program
	{
		/// <summary>
		/// Tax year passed to every FireFormTypes lookup, to DatabaseOperations and to the split,
		/// so form types in the input file must exist for this year.
		/// </summary>
		const short Year = 2020;

		static void Main(string[] args)
		{
			string input = args.Length > 0 ? args[0] : Path.Combine(AppContext.BaseDirectory, "input.txt");
			string output = args.Length > 1 ? args[1] : Path.Combine(Path.GetTempPath(), "AcaExample");
			Directory.CreateDirectory(output);
			if (string.IsNullOrEmpty(Environment.GetEnvironmentVariable("FIREFORM_PRINTER_FOLDER")))
				Environment.SetEnvironmentVariable("FIREFORM_PRINTER_FOLDER", Path.Combine(output, "printer"));

			FireFormTypes.InitDataTypes();
			Console.WriteLine("Form years: " + string.Join(", ", FireFormTypes.GetFormYears()));
			foreach (var formType in FireFormTypes.GetFormTypes(Year))
				Console.WriteLine(formType + " prints: " + string.Join(", ", FireFormTypes.GetPrintTypes(Year, formType)));
			var parameters = FireFormTypes.GetDefaultPrintParameters(false);
			Console.WriteLine($"Default print parameters: FormKind {parameters.FormKind}, PrintType {parameters.PrintType}, draft {parameters.IsDraft}");

			// One record per form type, filled from lines "form type|property|value".
			var records = new Dictionary<string, object>();
			// Blank lines are skipped, and so are lines starting with '#', but only when '#' is
			// the very first character, because StartsWith is checked on the untrimmed line.
			foreach (var line in File.ReadAllLines(input).Where(l => l.Trim().Length > 0 && !l.StartsWith("#")))
			{
				// The count of 3 keeps any further '|' inside the value: "1094-B|Name|A|B" gives
				// "1094-B", "Name", "A|B"; a line with fewer than two '|' leaves parts too short
				// and throws at parts[1] or parts[2].
				var parts = line.Split('|', 3);
				if (!records.TryGetValue(parts[0], out var record))
				{
					// The new record is added before its Id is read from records.Count, so ids
					// follow first appearance in the file: the first form type gets 1, the second
					// 2.
					record = records[parts[0]] = FireFormTypes.GetNewFromFormType(Year, parts[0]);
					((IId)record).Id = records.Count;
				}
				// The property must exist on the record's type and accept a string, or this
				// throws; a repeated property line overwrites the earlier value.
				record.GetType().GetProperty(parts[1]).SetValue(record, parts[2]);
			}
			var items = records.Values.ToList();
			// Results are ordered by the record Id set above, and long messages are cut to 160
			// characters.
			foreach (var result in items.Validate().OrderBy(r => r.Id))
				Console.WriteLine($"Validate record {result.Id}: valid {result.IsValid} "
					+ (result.Message.Length > 160 ? result.Message.Substring(0, 160) + "..." : result.Message));

			RunDatabase(items, Path.Combine(output, "forms.db"));
			RunPrints(records, parameters, output);

			foreach (var group in SplitItemsByFormtype.Split(Year, items))
				Console.WriteLine($"Split: {group.Formtype} ({group.FormYear}) holds {group.Items.Count} item(s)");

			RunQueryBuilder(Path.Combine(output, "desktop.db"));

			var title = new TitleCustomizationManager();
			Console.WriteLine($"TitleCustomizationManager for {title.GetNameOfExecutable()}: title \"{title.GetTitle()}\", "
				+ $"version \"{title.GetSoftwareVersion()}\", menu items {title.GetMenuItems().Count}");
		}

		static void RunDatabase(List<object> items, string file)
		{
			// Removes the database file and every file whose name starts with it, so each run
			// begins from an empty database.
			foreach (var old in Directory.GetFiles(Path.GetDirectoryName(file), Path.GetFileName(file) + "*"))
				File.Delete(old);
			using (var connection = new SqlConnection("Data Source=" + file))
			{
				connection.Open();
				// The schema script must run before DatabaseOperations touches the tables.
				new SqlCommand(File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Forms2020.sql")), connection).ExecuteNonQuery();
				var operations = new DatabaseOperations(Year, new ExampleConnection { Name = "example", Connection = connection });
				Console.WriteLine("Insert: " + operations.Insert(items).Success);
				var first = items[0];
				// Changes the first writable string property that already holds a value, so Update
				// has a change to write; First throws if no record property qualifies.
				first.GetType().GetProperties().First(p => p.PropertyType == typeof(string) && p.CanWrite && p.GetValue(first) != null)
					.SetValue(first, "Changed");
				Console.WriteLine("Update: " + operations.Update(items).Success);
				// Fresh instances that carry only the Id, so whatever values they show after
				// Select came from the database.
				var loaded = items.Select(i => { var o = Activator.CreateInstance(i.GetType()); ((IId)o).Id = ((IId)i).Id; return o; }).ToList();
				Console.WriteLine("Select: " + operations.Select(loaded).Success);
				foreach (var item in loaded)
				{
					// Shows at most three non-null string values per item, skipping indexed
					// properties, which GetValue cannot read without an index.
					var values = item.GetType().GetProperties().Where(p => p.PropertyType == typeof(string) && p.GetIndexParameters().Length == 0)
						.Select(p => p.GetValue(item)).Where(v => v != null).Take(3);
					Console.WriteLine($"  {item.GetType().Name} {((IId)item).Id}: {string.Join(", ", values)}");
				}
				// Deletes by the original items, not the loaded copies.
				Console.WriteLine("Delete: " + operations.Delete(items).Success);
			}
		}

		static void RunPrints(Dictionary<string, object> records, PrintParameters parameters, string output)
		{
			var files = new List<string>();
			foreach (var record in records)
			{
				foreach (var printType in FireFormTypes.GetPrintTypes(Year, record.Key))
				{
					var print = FireFormTypes.GetPrintFromPrintFormSelect(printType);
					// Each PDF is named after its print type, with no extension added, so two
					// records sharing a print type would overwrite one file.
					string file = Path.Combine(output, printType);
					using (var pdf = print.PrintToPDF(new List<object> { record.Value }, parameters))
					using (var stream = File.Create(file))
						pdf.CopyTo(stream);
					files.Add(file);
					Console.WriteLine("PDF: " + file);
				}
			}
			// Uses the first print type of the 1094-B form but passes every record, not only the
			// 1094-B one; an empty print-type list throws here.
			FireFormTypes.GetPrintFromPrintFormSelect(FireFormTypes.GetPrintTypes(Year, "1094-B")[0])
				.Print(records.Values.ToList(), parameters);
			Console.WriteLine("Printed to " + Environment.GetEnvironmentVariable("FIREFORM_PRINTER_FOLDER"));
			string combined = Path.Combine(output, "combined.pdf");
			// Combines only the first two PDFs written above.
			using (var pdf = PdfCombine.Combine(files.Take(2).ToList()))
			using (var stream = File.Create(combined))
				pdf.CopyTo(stream);
			Console.WriteLine("PdfCombine: " + combined);
		}

		static void RunQueryBuilder(string file)
		{
			File.Delete(file);
			using (var connection = new SQLiteConnection("Data Source=" + file))
			{
				connection.Open();
				new SQLiteCommand(File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Schema.sql")), connection).ExecuteNonQuery();
				foreach (var script in new[] { QueryBuilder.CreateView1094B(), QueryBuilder.CreateView1095B(), QueryBuilder.ModifyView1098Totals(), QueryBuilder.CreateViewW2(), QueryBuilder.CreateViewFilers() })
				{
					// Each script drops its view first, so the view must already be there.
					string view = Regex.Match(script, @"CREATE VIEW (\w+)").Groups[1].Value;
					// Each QueryBuilder script drops its view before creating it, so a placeholder
					// view with the same name is made first for the drop to succeed.
					new SQLiteCommand("CREATE VIEW " + view + " AS SELECT 1", connection).ExecuteNonQuery();
					new SQLiteCommand(script, connection).ExecuteNonQuery();
					Console.WriteLine("QueryBuilder: view " + view + " made");
				}
				int filer = 1;
				string state = "CA", id = "", corrected = "CA", correctedId = "", year = "2020";
				// The arguments are passed by ref as sample filer, state and year values; the
				// scalar result is discarded, since the run only checks that the query executes.
				new SQLiteCommand(QueryBuilder.GetW3CTaxStatesByFilerForPrint(ref filer, ref state, ref id, ref corrected, ref correctedId, ref year), connection).ExecuteScalar();
				Console.WriteLine("QueryBuilder: W-3C states query ran");
			}
		}
	}
}
