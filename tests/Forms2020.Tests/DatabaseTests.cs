/*
 * Tests DatabaseOperations' Insert, Select, Update and Delete against one record of each of the
 * four form types. Each test instance opens its own in-memory SQLite database and builds the
 * tables by running Forms2020.sql, so no rows carry over from one test to the next. Make builds
 * records with ids 1 to 4, SelectAll reloads those ids through the operations, and Count reads a
 * table's row count directly with SqlDataAdapter, bypassing DatabaseOperations.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using DorbeVo;
using Xunit;

namespace Forms2020.Tests
{
	public class DatabaseTests : IDisposable
	{
		/// <summary>
		/// Hands DatabaseOperations the test's open connection with a null transaction.
		/// </summary>
		class TestConnection : IDatabaseConnection
		{
			public string Name => "test";
			public SqlConnection Connection { get; set; }
			public SqlTransaction Transaction => null;
		}

		/// <summary>
		/// An in-memory database lives only as long as this connection, so the connection stays
		/// open for the whole test and is disposed in Dispose.
		/// </summary>
		readonly SqlConnection _connection = new SqlConnection("Data Source=:memory:");
		readonly DatabaseOperations _operations;

		// One record of each form type, and the property each test reads back.
		static readonly string[][] Fields =
		{
			new[] { "1094-B", "Filers_name1_" }, new[] { "1094-C", "ALE_Name_" },
			new[] { "1095-B", "Issuer_Name_" }, new[] { "1095-C", "Employee_Last_name_" },
		};

		public DatabaseTests()
		{
			_connection.Open();
			// The script is read from the test output folder and must run before the operations
			// are built, since every test expects the form tables to exist.
			new SqlCommand(File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Forms2020.sql")), _connection).ExecuteNonQuery();
			_operations = new DatabaseOperations(Records.Year, new TestConnection { Connection = _connection });
		}

		public void Dispose() => _connection.Dispose();

		/// <summary>
		/// Record i gets id i + 1, so 1094-B is id 1 and 1095-C is id 4, and Make("Old") puts "Old
		/// 1095-C" into Employee_Last_name_.
		/// </summary>
		static List<object> Make(string value) =>
			Fields.Select((f, i) => Records.New(f[0], i + 1, f[1], value + " " + f[0])).ToList();

		List<object> SelectAll()
		{
			// These records hold only a form type and an id; Select is expected to fill the same
			// objects in place from the rows with matching ids.
			var loaded = Fields.Select((f, i) => Records.New(f[0], i + 1)).ToList();
			Assert.True(_operations.Select(loaded).Success);
			return loaded;
		}

		long Count(string formType)
		{
			var data = new DataSet();
			// The table name is the form type in brackets, such as [Forms2020].[1095-C];
			// Convert.ToInt64 accepts the count whether it comes back as a number or as text.
			new SqlDataAdapter(new SqlCommand("SELECT COUNT(*) AS N FROM [Forms2020].[" + formType + "]", _connection)).Fill(data);
			return Convert.ToInt64(data.Tables[0].Rows[0][0]);
		}

		[Fact]
		public void InsertStoresEveryFormType()
		{
			Assert.True(_operations.Insert(Make("Inserted")).Success);
			Assert.All(Fields, f => Assert.Equal(1, Count(f[0])));
		}

		[Fact]
		public void SelectReadsBackValuesById()
		{
			var records = Make("Stored");
			// Index 3 is the 1095-C record; setting a coverage code checks a second field besides
			// the name on the round trip.
			var c = (RalriTo.Forms2020.Form1095C)records[3];
			c.Jan_Coverage_ = "1E";
			Assert.True(_operations.Insert(records).Success);
			var loaded = SelectAll();
			for (int i = 0; i < Fields.Length; i++)
				Assert.Equal("Stored " + Fields[i][0], Records.Get(loaded[i], Fields[i][1]));
			Assert.Equal("1E", ((RalriTo.Forms2020.Form1095C)loaded[3]).Jan_Coverage_);
		}

		[Fact]
		public void UpdateChangesStoredValues()
		{
			Assert.True(_operations.Insert(Make("Old")).Success);
			Assert.True(_operations.Update(Make("New")).Success);
			var loaded = SelectAll();
			for (int i = 0; i < Fields.Length; i++)
				Assert.Equal("New " + Fields[i][0], Records.Get(loaded[i], Fields[i][1]));
		}

		[Fact]
		public void DeleteRemovesOnlyTheGivenRecords()
		{
			var records = Make("Kept");
			// Id 9 is outside the four passed to Delete, so afterwards 1095-C should keep exactly
			// that row and the other tables should be empty.
			records.Add(Records.New("1095-C", 9, "Employee_Last_name_", "Other"));
			Assert.True(_operations.Insert(records).Success);
			Assert.True(_operations.Delete(records.Take(4).ToList()).Success);
			Assert.All(Fields.Take(3), f => Assert.Equal(0, Count(f[0])));
			Assert.Equal(1, Count("1095-C"));
		}

		[Fact]
		public void FailingStatementReturnsNoSuccess()
		{
			// The second Insert reuses ids 1 to 4 and is expected to report failure through
			// Success rather than throw.
			Assert.True(_operations.Insert(Make("First")).Success);
			var result = _operations.Insert(Make("Again"));
			Assert.False(result.Success);
		}
	}
}
