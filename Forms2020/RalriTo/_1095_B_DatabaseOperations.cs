/*
 * Carries 2020 1095-B data objects between the caller and SQL Server. Each public operation
 * filters its list to I_1095_B items, packs them into one DataTable shaped like the table type
 * [Forms2020].[1095-B_tbl], sends it as the structured parameter @rows, and runs one statement
 * joined on Id. The table type's column list decides which columns appear in that table and in
 * every generated statement; it is looked up once and kept in a static field. SetConnection must
 * be called before any operation. Select writes returned rows back into the same objects through
 * an Id map, and errors during execution come back as a DatabaseOperationResult.
 */
namespace RalriTo.Forms2020
{
	using DorbeVo;
	using DorbeVo.Forms2020;
	using System;
	using System.Collections.Generic;
	using System.Data;
	using System.Data.SqlClient;
	using System.Linq;

	/// <summary>
	/// Reads and writes 2020 1095-B records in [Forms2020].[1095-B] through the table type
	/// [Forms2020].[1095-B_tbl], on the model of _1094_B_DatabaseOperations. The combined
	/// name and city lines are built from their parts and are not stored.
	/// </summary>
	[FormType("1095-B")]
	[FormYear((Int16)2020)]
	[DataOperations]
	public class _1095_B_DatabaseOperations : IDatabaseOperations
	{
		/// <summary>
		/// Maps each Id to the caller's object from the latest Select, Update or Delete, and
		/// ExecuteData uses it to find which object a returned row belongs to. The map holds the
		/// same object references as the caller's list, not copies, so writing through it changes
		/// the caller's objects. Insert never rebuilds it, so after an Insert it still holds
		/// whatever the previous Select, Update or Delete put there.
		/// </summary>
		private Dictionary<long, I_1095_B> _IdDataObjectDict = new Dictionary<long, I_1095_B>();
		/// <summary>
		/// Both fields are set only by SetConnection and are read by every command this class
		/// creates. CheckConnection tests _connection for null to detect a missing SetConnection
		/// call. When _transaction is set, each command joins it, so work done here commits or
		/// rolls back together with the caller's transaction.
		/// </summary>
		SqlConnection _connection = null;
		SqlTransaction _transaction = null;
		/// <summary>
		/// Hold the two text functions handed to SetEncryptionMethods. They start null and keep
		/// whatever was last passed in.
		/// </summary>
		Func<string, string> _encrypt = null;
		Func<string, string> _decrypt = null;
		/// <summary>
		/// Column names of the table type, in column order, shared by every instance of this class
		/// because the field is static. It starts empty, is filled by the first lookup that returns
		/// rows, and is never refreshed afterwards, so a table type altered while the process runs
		/// is seen here only after a restart. Every per-column decision in this class reads from
		/// this list through GetColumnSet.
		/// </summary>
		private static List<string> _tableColumnNames = new List<string>();

		/// <summary>
		/// Replaces both functions at once and checks neither for null. No check in this class
		/// makes this call a precondition of an operation, unlike SetConnection.
		/// </summary>
		public void SetEncryptionMethods(Func<string, string> encrypt, Func<string, string> decrypt)
		{
			_encrypt = encrypt;
			_decrypt = decrypt;
		}

		/// <summary>
		/// Must be called before Select, Insert, Update or Delete, which otherwise throw from
		/// CheckConnection. The connection and transaction are copied out of the wrapper at this
		/// moment. A transaction the wrapper starts later is therefore not seen until SetConnection
		/// is called again, and a wrapper whose Connection is null leaves this object as if
		/// SetConnection had never been called.
		/// </summary>
		public void SetConnection(IDatabaseConnection connection)
		{
			// The connection is taken in whatever state it is in. CreateCommand and
			// GetTableParameterColumnNames open it when it is closed and leave it open afterwards;
			// closing it stays with its owner.
			_connection = connection.Connection;
			_transaction = connection.Transaction;
		}

		/// <summary>
		/// Reads the stored rows whose Id matches an item and copies their columns into those same
		/// objects. Items with no matching row keep their values, and entries that are not I_1095_B
		/// are ignored. Database and mapping errors during execution come back as a failed result,
		/// but the connection check, the SQL building and the Id map come before ExecuteData's try
		/// block, so errors in those steps still throw.
		/// </summary>
		public DatabaseOperationResult Select(List<object> dataItems)
		{
			// Runs before GetSelectSql because building the SQL may need the connection to look up
			// the column list. If another instance has already filled the static cache,
			// GetSelectSql would succeed even without a connection, and the null would surface
			// only later inside CreateCommand; this check stops that earlier and plainly.
			CheckConnection();
			// Built outside ExecuteData's try block. If the column lookup fails here, for example
			// because the server is unreachable, the error reaches the caller as an exception
			// rather than as a failed result.
			string sql = GetSelectSql();
			// Fills the Id map from one filtered list and passes a second filtered list to
			// ExecuteData. Both lists hold the same object references, so rows mapped through the
			// dictionary land in the very objects that were sent. Two items with the same Id make
			// ToDictionary throw ArgumentException here, before any SQL runs.
			FillDictionary(ChangeListType(dataItems));
			// With an empty list, or one with no I_1095_B item, @rows has no rows and the join
			// matches nothing, so the result is a success that changes no object.
			return ExecuteData(ChangeListType(dataItems), sql);
		}

		/// <summary>
		/// Adds one row to [Forms2020].[1095-B] per I_1095_B item, taking Id and every shared
		/// column from the item. The Id is written as given, so the caller must supply it. The Id
		/// map is not rebuilt because nothing is read back.
		/// </summary>
		public DatabaseOperationResult Insert(List<object> dataItems)
		{
			CheckConnection();
			// Like Select, this builds the SQL outside any try block, so a failing column lookup
			// throws to the caller.
			string sql = GetInsertSql();
			// An empty list inserts nothing and still reports success, because INSERT ... SELECT
			// over an empty @rows affects zero rows without raising an error.
			return ExecuteSql(ChangeListType(dataItems), sql);
		}

		/// <summary>
		/// Overwrites every shared column of each stored row whose Id matches an item, using the
		/// item's values even when they are null. Id itself is only the join key and is never
		/// changed. Items whose Id has no stored row are skipped by the join without error.
		/// </summary>
		public DatabaseOperationResult Update(List<object> dataItems)
		{
			CheckConnection();
			string sql = GetUpdateSql();
			// The Id map is rebuilt here as in Select. As a result, Update throws
			// ArgumentException from ToDictionary when two items share an Id, before the statement
			// is sent.
			FillDictionary(ChangeListType(dataItems));
			// ExecuteSql discards the affected-row count, so a success result does not tell how
			// many stored rows matched.
			return ExecuteSql(ChangeListType(dataItems), sql);
		}

		public DatabaseOperationResult Delete(List<object> dataItems)
		{
			CheckConnection();
			// The delete statement is a constant, yet CheckConnection above still applies because
			// CreateCommand and the column lookup both use the connection.
			string sql = GetDeleteSql();
			// Duplicate Ids throw here through FillDictionary, as they do in Select and Update.
			// Ids with no stored row are passed over without error.
			FillDictionary(ChangeListType(dataItems));
			return ExecuteSql(ChangeListType(dataItems), sql);
		}

		/// <summary>
		/// Keeps only the items that implement I_1095_B, in their original order, and casts them.
		/// Anything else, including null entries, is dropped silently, because the is test is false
		/// for null. The result is a new list holding the same object references.
		/// </summary>
		private List<I_1095_B> ChangeListType(List<object> objects)
		{
			return objects.Where(q => q is I_1095_B).Select(q => (I_1095_B)q).ToList();
		}

		/// <summary>
		/// Returns the items this class would act on, still typed as object and in their original
		/// order, using the same test as ChangeListType. A caller can use it to split a mixed list
		/// before calling the operations. The list is new, but its items are the caller's own
		/// references.
		/// </summary>
		public List<object> ExtractOperableItems(List<object> objects)
		{
			return objects.Where(q => q is I_1095_B).ToList();
		}

		/// <summary>
		/// Guards only against SetConnection never having been called, or having been given a null
		/// connection. It does not check whether the connection is open; CreateCommand handles
		/// that. The public methods do not catch the plain Exception thrown here.
		/// </summary>
		private void CheckConnection()
		{
			if (_connection == null)
				throw new Exception("SetConnection must be called before other methods");
		}

		/// <summary>
		/// Replaces the Id map with one built from the given items. ToDictionary throws
		/// ArgumentException when two items share an Id. Every caller runs this outside its try
		/// block, so that error reaches the caller as an exception and no SQL is sent.
		/// </summary>
		private void FillDictionary(List<I_1095_B> dataItems)
		{
			_IdDataObjectDict.Clear();
			// A new dictionary is assigned, so ExecuteData sees exactly the items of the current
			// call and nothing left from an earlier one.
			_IdDataObjectDict = dataItems.ToDictionary(x => x.Id, x => x);
		}

		private SqlCommand CreateCommand(List<I_1095_B> dataItems, string sql)
		{
			// Open is triggered only by the Closed state; any other state is left as it is. The
			// connection stays open after the command finishes, because nothing in this class
			// closes it.
			if (_connection.State == ConnectionState.Closed)
				_connection.Open();
			// The callers' using blocks dispose the command; disposing it does not close the
			// connection or end the transaction.
			var cmd = new SqlCommand();
			// SqlClient refuses to run a command on a connection that has a pending local
			// transaction unless the command carries that transaction. This assignment is
			// therefore required whenever SetConnection supplied one.
			if (_transaction != null)
				cmd.Transaction = _transaction;
			cmd.Connection = _connection;
			// Plain text rather than a stored procedure. CommandText is one of the statements
			// built by the Get...Sql methods, all of which refer to the parameter as @rows.
			cmd.CommandType = CommandType.Text;
			cmd.CommandText = sql;
			// Structured marks the value as a table-valued parameter. TypeName must name the same
			// type whose columns GetColumnSet reads, schema Forms2020 and type 1095-B_tbl. If the
			// two named different types, the DataTable's columns would not line up with the type
			// the server expects.
			cmd.Parameters.Add(new SqlParameter("@rows", SqlDbType.Structured) { Value = GetDataIntoTableValue(dataItems), TypeName = "Forms2020.1095-B_tbl" });
			return cmd;
		}

		/// <summary>
		/// Runs a SELECT and copies each returned row into the matching object found through
		/// _IdDataObjectDict, which Select filled just before. Any exception while building,
		/// running or mapping stops the loop and is returned together with the SQL text. Rows
		/// mapped before the error keep their new values, so after a failure some objects may
		/// already have been updated and others not.
		/// </summary>
		private DatabaseOperationResult ExecuteData(List<I_1095_B> dataItems, string sql)
		{
			try
			{
				// Both the command and the adapter are disposed when the block ends, even on an
				// exception. The open connection stays open.
				using (var cmd = CreateCommand(dataItems, sql))
				using (var adapter = new SqlDataAdapter(cmd))
				{
					// A DataSet receives the result. Fill adds one table for the single SELECT.
					DataSet dataSet = new DataSet();
					// Fill runs on the already open connection and leaves it open. A statement
					// that matches no Ids still yields Tables[0] with zero rows, so the loop below
					// simply does nothing.
					adapter.Fill(dataSet);
					// Rows arrive in no defined order. Each is matched by its Id, not by its
					// position, so the order has no effect on the result.
					foreach (DataRow row in dataSet.Tables[0].Rows)
					{
						// The unboxing cast requires the Id column to arrive as a 64-bit integer.
						// Any other type throws InvalidCastException, which the catch below turns
						// into a failed result.
						long id = (long)row["Id"];
						// The query joins on the Ids sent in @rows, and @rows and the map came
						// from the same filtered items, so every returned Id is expected to be in
						// the map. A row whose Id is not there stops all further mapping with an
						// exception.
						if (!_IdDataObjectDict.ContainsKey(id))
							throw new Exception("Value not found when mapping results");
						// Writes the row's values straight into the caller's object. If the table
						// held two rows with one Id, both would be mapped to the same object and
						// the later one would win.
						FillObjectFromDataRow(row, _IdDataObjectDict[id]);
					}
				}
				// Success carries no exception and an empty Sql string. Only a failure returns the
				// statement text.
				return new DatabaseOperationResult(true, null, "");
			}
			catch (Exception ex)
			{
				// Catches every exception type, including the mapping exception above and
				// InvalidCastException from Field. The SQL text is attached so the statement can
				// be logged, but the parameter values are not included.
				return new DatabaseOperationResult(false, ex, sql);
			}
		}

		private DatabaseOperationResult ExecuteSql(List<I_1095_B> dataItems, string sql)
		{
			try
			{
				using (var cmd = CreateCommand(dataItems, sql))
					cmd.ExecuteNonQuery();
				// Success means the statement ran without error, which includes the case where it
				// touched zero rows.
				return new DatabaseOperationResult(true, null, "");
			}
			catch (Exception ex)
			{
				// The failed result carries both the exception and the SQL. When a transaction is
				// set, rolling it back is left to whoever owns that transaction.
				return new DatabaseOperationResult(false, ex, sql);
			}
		}

		/// <summary>
		/// Builds a fresh set from the cached column list on every call, so the many per-column
		/// checks in the fill and SQL methods are constant-time lookups. After the first successful
		/// lookup this costs no database trip.
		/// </summary>
		private HashSet<string> GetColumnSet()
		{
			// The default HashSet comparer is case-sensitive. A table-type column whose case
			// differs from the literal names used in this class therefore counts as absent, and
			// its value is neither read nor written.
			return new HashSet<string>(GetTableParameterColumnNames("Forms2020", "1095-B_tbl"));
		}

		/// <summary>
		/// Copies one result row into a data object, column by column. A property is set only when
		/// its column is in the table type's set; any other property keeps whatever value the
		/// object already had. GetSelectSql selects exactly the columns in that same set, so every
		/// Field call here finds its column in the row.
		/// </summary>
		private void FillObjectFromDataRow(DataRow row, I_1095_B dataObject)
		{
			// The set is rebuilt for each row. Because the column list is cached, this is only an
			// in-memory cost per row.
			var set = GetColumnSet();
			// Id is written back even though the row was found by this Id, so the object's Id ends
			// up holding the database value.
			dataObject.Id = (long)row["Id"];
			// Field<bool?> turns DBNull into null and a boolean cell into true or false, so an
			// unset flag reads as null rather than false. A cell of any other type throws
			// InvalidCastException, which ExecuteData turns into a failed result.
			if (set.Contains("Void_")) { dataObject.Void_ = row.Field<bool?>("Void_"); }
			// String columns go through Field<string>, which gives null for DBNull. The text is
			// taken exactly as stored, with no trimming and no length check.
			if (set.Contains("Responsible_State_province_")) { dataObject.Responsible_State_province_ = row.Field<string>("Responsible_State_province_"); }
			if (set.Contains("Employer_Name_")) { dataObject.Employer_Name_ = row.Field<string>("Employer_Name_"); }
			if (set.Contains("Employer_ID_EIN_")) { dataObject.Employer_ID_EIN_ = row.Field<string>("Employer_ID_EIN_"); }
			if (set.Contains("Employer_City_town_")) { dataObject.Employer_City_town_ = row.Field<string>("Employer_City_town_"); }
			if (set.Contains("Employer_State_province_")) { dataObject.Employer_State_province_ = row.Field<string>("Employer_State_province_"); }
			// Issuer fields follow the same string pattern. Each line checks its own column, so
			// any issuer column can be present in or absent from the table type independently of
			// the others.
			if (set.Contains("Issuer_Name_")) { dataObject.Issuer_Name_ = row.Field<string>("Issuer_Name_"); }
			if (set.Contains("Issuer_EIN_")) { dataObject.Issuer_EIN_ = row.Field<string>("Issuer_EIN_"); }
			if (set.Contains("Issuer_Telephone_")) { dataObject.Issuer_Telephone_ = row.Field<string>("Issuer_Telephone_"); }
			if (set.Contains("Issuer_Address_")) { dataObject.Issuer_Address_ = row.Field<string>("Issuer_Address_"); }
			if (set.Contains("Issuer_City_town_")) { dataObject.Issuer_City_town_ = row.Field<string>("Issuer_City_town_"); }
			if (set.Contains("Issuer_State_province_")) { dataObject.Issuer_State_province_ = row.Field<string>("Issuer_State_province_"); }
			// The all-year flag of covered slot 1 is read like any other flag. Nothing here ties
			// it to the month flags of the same slot, so both are copied as stored even when they
			// disagree.
			if (set.Contains("Covered_all_12_months1_")) { dataObject.Covered_all_12_months1_ = row.Field<bool?>("Covered_all_12_months1_"); }
			// Dates are read through Field<DateTime?>, with DBNull becoming null, so an unset
			// birth date stays null rather than a default DateTime.
			if (set.Contains("Covered_DOB1_")) { dataObject.Covered_DOB1_ = row.Field<DateTime?>("Covered_DOB1_"); }
			// Month flags carry their slot number in the name, so Feb1_ belongs to slot 1 and
			// Apr2_ to slot 2. Their order in this list is not monthly and has no effect, since
			// each line reads its own column by name.
			if (set.Contains("Feb1_")) { dataObject.Feb1_ = row.Field<bool?>("Feb1_"); }
			if (set.Contains("Nov1_")) { dataObject.Nov1_ = row.Field<bool?>("Nov1_"); }
			if (set.Contains("Apr2_")) { dataObject.Apr2_ = row.Field<bool?>("Apr2_"); }
			if (set.Contains("Covered_SSN_TIN3_")) { dataObject.Covered_SSN_TIN3_ = row.Field<string>("Covered_SSN_TIN3_"); }
			if (set.Contains("Covered_SSN_TIN5_")) { dataObject.Covered_SSN_TIN5_ = row.Field<string>("Covered_SSN_TIN5_"); }
			// Corrected_ follows the same nullable flag rule: null when the cell is DBNull, and
			// the cell's boolean value otherwise.
			if (set.Contains("Corrected_")) { dataObject.Corrected_ = row.Field<bool?>("Corrected_"); }
			// The name parts of covered slot 1 sit between flag lines. The interleaving reflects
			// no dependency, because every assignment stands on its own.
			if (set.Contains("Covered_MiddleInitial1_")) { dataObject.Covered_MiddleInitial1_ = row.Field<string>("Covered_MiddleInitial1_"); }
			if (set.Contains("Covered_SSN_TIN1_")) { dataObject.Covered_SSN_TIN1_ = row.Field<string>("Covered_SSN_TIN1_"); }
			if (set.Contains("Covered_FirstName1_")) { dataObject.Covered_FirstName1_ = row.Field<string>("Covered_FirstName1_"); }
			if (set.Contains("Covered_LastName1_")) { dataObject.Covered_LastName1_ = row.Field<string>("Covered_LastName1_"); }
			if (set.Contains("Covered_SSN_TIN2_")) { dataObject.Covered_SSN_TIN2_ = row.Field<string>("Covered_SSN_TIN2_"); }
			if (set.Contains("Covered_SSN_TIN4_")) { dataObject.Covered_SSN_TIN4_ = row.Field<string>("Covered_SSN_TIN4_"); }
			if (set.Contains("Covered_SSN_TIN6_")) { dataObject.Covered_SSN_TIN6_ = row.Field<string>("Covered_SSN_TIN6_"); }
			if (set.Contains("Covered_DOB2_")) { dataObject.Covered_DOB2_ = row.Field<DateTime?>("Covered_DOB2_"); }
			if (set.Contains("Covered_DOB4_")) { dataObject.Covered_DOB4_ = row.Field<DateTime?>("Covered_DOB4_"); }
			if (set.Contains("Covered_DOB6_")) { dataObject.Covered_DOB6_ = row.Field<DateTime?>("Covered_DOB6_"); }
			if (set.Contains("Covered_all_12_months2_")) { dataObject.Covered_all_12_months2_ = row.Field<bool?>("Covered_all_12_months2_"); }
			if (set.Contains("Covered_all_12_months3_")) { dataObject.Covered_all_12_months3_ = row.Field<bool?>("Covered_all_12_months3_"); }
			if (set.Contains("Covered_all_12_months4_")) { dataObject.Covered_all_12_months4_ = row.Field<bool?>("Covered_all_12_months4_"); }
			if (set.Contains("Covered_all_12_months5_")) { dataObject.Covered_all_12_months5_ = row.Field<bool?>("Covered_all_12_months5_"); }
			if (set.Contains("Covered_all_12_months6_")) { dataObject.Covered_all_12_months6_ = row.Field<bool?>("Covered_all_12_months6_"); }
			// This run fills the remaining month flags of slot 1. Together with Feb1_ and Nov1_
			// above, slot 1 has all twelve months.
			if (set.Contains("Jan1_")) { dataObject.Jan1_ = row.Field<bool?>("Jan1_"); }
			if (set.Contains("Mar1_")) { dataObject.Mar1_ = row.Field<bool?>("Mar1_"); }
			if (set.Contains("Apr1_")) { dataObject.Apr1_ = row.Field<bool?>("Apr1_"); }
			if (set.Contains("May1_")) { dataObject.May1_ = row.Field<bool?>("May1_"); }
			if (set.Contains("Jun1_")) { dataObject.Jun1_ = row.Field<bool?>("Jun1_"); }
			if (set.Contains("Jul1_")) { dataObject.Jul1_ = row.Field<bool?>("Jul1_"); }
			if (set.Contains("Aug1_")) { dataObject.Aug1_ = row.Field<bool?>("Aug1_"); }
			if (set.Contains("Sep1_")) { dataObject.Sep1_ = row.Field<bool?>("Sep1_"); }
			if (set.Contains("Oct1_")) { dataObject.Oct1_ = row.Field<bool?>("Oct1_"); }
			if (set.Contains("Dec1_")) { dataObject.Dec1_ = row.Field<bool?>("Dec1_"); }
			if (set.Contains("Feb2_")) { dataObject.Feb2_ = row.Field<bool?>("Feb2_"); }
			if (set.Contains("Nov2_")) { dataObject.Nov2_ = row.Field<bool?>("Nov2_"); }
			if (set.Contains("Jan2_")) { dataObject.Jan2_ = row.Field<bool?>("Jan2_"); }
			if (set.Contains("Mar2_")) { dataObject.Mar2_ = row.Field<bool?>("Mar2_"); }
			if (set.Contains("May2_")) { dataObject.May2_ = row.Field<bool?>("May2_"); }
			if (set.Contains("Jun2_")) { dataObject.Jun2_ = row.Field<bool?>("Jun2_"); }
			if (set.Contains("Jul2_")) { dataObject.Jul2_ = row.Field<bool?>("Jul2_"); }
			if (set.Contains("Aug2_")) { dataObject.Aug2_ = row.Field<bool?>("Aug2_"); }
			if (set.Contains("Sep2_")) { dataObject.Sep2_ = row.Field<bool?>("Sep2_"); }
			if (set.Contains("Oct2_")) { dataObject.Oct2_ = row.Field<bool?>("Oct2_"); }
			if (set.Contains("Dec2_")) { dataObject.Dec2_ = row.Field<bool?>("Dec2_"); }
			// Middle initials are plain strings here; nothing limits them to one character when
			// they are read.
			if (set.Contains("Covered_MiddleInitial2_")) { dataObject.Covered_MiddleInitial2_ = row.Field<string>("Covered_MiddleInitial2_"); }
			if (set.Contains("Covered_MiddleInitial3_")) { dataObject.Covered_MiddleInitial3_ = row.Field<string>("Covered_MiddleInitial3_"); }
			if (set.Contains("Covered_DOB3_")) { dataObject.Covered_DOB3_ = row.Field<DateTime?>("Covered_DOB3_"); }
			if (set.Contains("Mar3_")) { dataObject.Mar3_ = row.Field<bool?>("Mar3_"); }
			if (set.Contains("Apr3_")) { dataObject.Apr3_ = row.Field<bool?>("Apr3_"); }
			if (set.Contains("Feb3_")) { dataObject.Feb3_ = row.Field<bool?>("Feb3_"); }
			if (set.Contains("Nov3_")) { dataObject.Nov3_ = row.Field<bool?>("Nov3_"); }
			if (set.Contains("Jan3_")) { dataObject.Jan3_ = row.Field<bool?>("Jan3_"); }
			if (set.Contains("May3_")) { dataObject.May3_ = row.Field<bool?>("May3_"); }
			if (set.Contains("Jun3_")) { dataObject.Jun3_ = row.Field<bool?>("Jun3_"); }
			if (set.Contains("Jul3_")) { dataObject.Jul3_ = row.Field<bool?>("Jul3_"); }
			if (set.Contains("Aug3_")) { dataObject.Aug3_ = row.Field<bool?>("Aug3_"); }
			if (set.Contains("Sep3_")) { dataObject.Sep3_ = row.Field<bool?>("Sep3_"); }
			if (set.Contains("Oct3_")) { dataObject.Oct3_ = row.Field<bool?>("Oct3_"); }
			if (set.Contains("Dec3_")) { dataObject.Dec3_ = row.Field<bool?>("Dec3_"); }
			if (set.Contains("Covered_MiddleInitial4_")) { dataObject.Covered_MiddleInitial4_ = row.Field<string>("Covered_MiddleInitial4_"); }
			if (set.Contains("Mar4_")) { dataObject.Mar4_ = row.Field<bool?>("Mar4_"); }
			if (set.Contains("Apr4_")) { dataObject.Apr4_ = row.Field<bool?>("Apr4_"); }
			if (set.Contains("Feb4_")) { dataObject.Feb4_ = row.Field<bool?>("Feb4_"); }
			if (set.Contains("Nov4_")) { dataObject.Nov4_ = row.Field<bool?>("Nov4_"); }
			if (set.Contains("Jan4_")) { dataObject.Jan4_ = row.Field<bool?>("Jan4_"); }
			if (set.Contains("May4_")) { dataObject.May4_ = row.Field<bool?>("May4_"); }
			if (set.Contains("Jun4_")) { dataObject.Jun4_ = row.Field<bool?>("Jun4_"); }
			if (set.Contains("Jul4_")) { dataObject.Jul4_ = row.Field<bool?>("Jul4_"); }
			if (set.Contains("Aug4_")) { dataObject.Aug4_ = row.Field<bool?>("Aug4_"); }
			if (set.Contains("Sep4_")) { dataObject.Sep4_ = row.Field<bool?>("Sep4_"); }
			if (set.Contains("Oct4_")) { dataObject.Oct4_ = row.Field<bool?>("Oct4_"); }
			if (set.Contains("Dec4_")) { dataObject.Dec4_ = row.Field<bool?>("Dec4_"); }
			if (set.Contains("Covered_MiddleInitial5_")) { dataObject.Covered_MiddleInitial5_ = row.Field<string>("Covered_MiddleInitial5_"); }
			if (set.Contains("Covered_DOB5_")) { dataObject.Covered_DOB5_ = row.Field<DateTime?>("Covered_DOB5_"); }
			if (set.Contains("Mar5_")) { dataObject.Mar5_ = row.Field<bool?>("Mar5_"); }
			if (set.Contains("Apr5_")) { dataObject.Apr5_ = row.Field<bool?>("Apr5_"); }
			if (set.Contains("Feb5_")) { dataObject.Feb5_ = row.Field<bool?>("Feb5_"); }
			if (set.Contains("Nov5_")) { dataObject.Nov5_ = row.Field<bool?>("Nov5_"); }
			if (set.Contains("Jan5_")) { dataObject.Jan5_ = row.Field<bool?>("Jan5_"); }
			if (set.Contains("May5_")) { dataObject.May5_ = row.Field<bool?>("May5_"); }
			if (set.Contains("Jun5_")) { dataObject.Jun5_ = row.Field<bool?>("Jun5_"); }
			if (set.Contains("Jul5_")) { dataObject.Jul5_ = row.Field<bool?>("Jul5_"); }
			if (set.Contains("Aug5_")) { dataObject.Aug5_ = row.Field<bool?>("Aug5_"); }
			if (set.Contains("Sep5_")) { dataObject.Sep5_ = row.Field<bool?>("Sep5_"); }
			if (set.Contains("Oct5_")) { dataObject.Oct5_ = row.Field<bool?>("Oct5_"); }
			if (set.Contains("Dec5_")) { dataObject.Dec5_ = row.Field<bool?>("Dec5_"); }
			if (set.Contains("Mar6_")) { dataObject.Mar6_ = row.Field<bool?>("Mar6_"); }
			if (set.Contains("Apr6_")) { dataObject.Apr6_ = row.Field<bool?>("Apr6_"); }
			if (set.Contains("Feb6_")) { dataObject.Feb6_ = row.Field<bool?>("Feb6_"); }
			if (set.Contains("Nov6_")) { dataObject.Nov6_ = row.Field<bool?>("Nov6_"); }
			if (set.Contains("Jan6_")) { dataObject.Jan6_ = row.Field<bool?>("Jan6_"); }
			if (set.Contains("May6_")) { dataObject.May6_ = row.Field<bool?>("May6_"); }
			if (set.Contains("Jun6_")) { dataObject.Jun6_ = row.Field<bool?>("Jun6_"); }
			if (set.Contains("Jul6_")) { dataObject.Jul6_ = row.Field<bool?>("Jul6_"); }
			if (set.Contains("Aug6_")) { dataObject.Aug6_ = row.Field<bool?>("Aug6_"); }
			if (set.Contains("Sep6_")) { dataObject.Sep6_ = row.Field<bool?>("Sep6_"); }
			if (set.Contains("Oct6_")) { dataObject.Oct6_ = row.Field<bool?>("Oct6_"); }
			if (set.Contains("Dec6_")) { dataObject.Dec6_ = row.Field<bool?>("Dec6_"); }
			// First and last names for slots 2 to 6 come in mixed order, with last before first
			// for slots 4 and 5. The order carries no meaning.
			if (set.Contains("Covered_FirstName2_")) { dataObject.Covered_FirstName2_ = row.Field<string>("Covered_FirstName2_"); }
			if (set.Contains("Covered_LastName2_")) { dataObject.Covered_LastName2_ = row.Field<string>("Covered_LastName2_"); }
			if (set.Contains("Covered_FirstName3_")) { dataObject.Covered_FirstName3_ = row.Field<string>("Covered_FirstName3_"); }
			if (set.Contains("Covered_LastName3_")) { dataObject.Covered_LastName3_ = row.Field<string>("Covered_LastName3_"); }
			if (set.Contains("Covered_LastName4_")) { dataObject.Covered_LastName4_ = row.Field<string>("Covered_LastName4_"); }
			if (set.Contains("Covered_FirstName4_")) { dataObject.Covered_FirstName4_ = row.Field<string>("Covered_FirstName4_"); }
			if (set.Contains("Covered_LastName5_")) { dataObject.Covered_LastName5_ = row.Field<string>("Covered_LastName5_"); }
			if (set.Contains("Covered_FirstName5_")) { dataObject.Covered_FirstName5_ = row.Field<string>("Covered_FirstName5_"); }
			if (set.Contains("Covered_FirstName6_")) { dataObject.Covered_FirstName6_ = row.Field<string>("Covered_FirstName6_"); }
			if (set.Contains("Covered_LastName6_")) { dataObject.Covered_LastName6_ = row.Field<string>("Covered_LastName6_"); }
			// Suffixes for slots 1 to 6 are read as strings, so an empty cell gives null, not an
			// empty string.
			if (set.Contains("Covered_Suffix1_")) { dataObject.Covered_Suffix1_ = row.Field<string>("Covered_Suffix1_"); }
			if (set.Contains("Covered_Suffix2_")) { dataObject.Covered_Suffix2_ = row.Field<string>("Covered_Suffix2_"); }
			if (set.Contains("Covered_Suffix3_")) { dataObject.Covered_Suffix3_ = row.Field<string>("Covered_Suffix3_"); }
			if (set.Contains("Covered_Suffix4_")) { dataObject.Covered_Suffix4_ = row.Field<string>("Covered_Suffix4_"); }
			if (set.Contains("Covered_Suffix5_")) { dataObject.Covered_Suffix5_ = row.Field<string>("Covered_Suffix5_"); }
			if (set.Contains("Covered_MiddleInitial6_")) { dataObject.Covered_MiddleInitial6_ = row.Field<string>("Covered_MiddleInitial6_"); }
			if (set.Contains("Covered_Suffix6_")) { dataObject.Covered_Suffix6_ = row.Field<string>("Covered_Suffix6_"); }
			// First_name_, Middle_name_, Last_name_, SSN_TIN_, Date_of_birth_ and Suffix_ carry no
			// slot number, so they are separate from the numbered Covered_ fields and are read
			// with the same string and date rules.
			if (set.Contains("First_name_")) { dataObject.First_name_ = row.Field<string>("First_name_"); }
			if (set.Contains("Middle_name_")) { dataObject.Middle_name_ = row.Field<string>("Middle_name_"); }
			if (set.Contains("Last_name_")) { dataObject.Last_name_ = row.Field<string>("Last_name_"); }
			if (set.Contains("SSN_TIN_")) { dataObject.SSN_TIN_ = row.Field<string>("SSN_TIN_"); }
			if (set.Contains("Date_of_birth_")) { dataObject.Date_of_birth_ = row.Field<DateTime?>("Date_of_birth_"); }
			// From slot 7 on, each slot's all-year flag and month flags are read together. The
			// January flag of slots 8 and later comes just before its slot's all-year flag, which
			// again changes nothing.
			if (set.Contains("Covered_all_12_months7_")) { dataObject.Covered_all_12_months7_ = row.Field<bool?>("Covered_all_12_months7_"); }
			if (set.Contains("Jan7_")) { dataObject.Jan7_ = row.Field<bool?>("Jan7_"); }
			if (set.Contains("Feb7_")) { dataObject.Feb7_ = row.Field<bool?>("Feb7_"); }
			if (set.Contains("Mar7_")) { dataObject.Mar7_ = row.Field<bool?>("Mar7_"); }
			if (set.Contains("Apr7_")) { dataObject.Apr7_ = row.Field<bool?>("Apr7_"); }
			if (set.Contains("May7_")) { dataObject.May7_ = row.Field<bool?>("May7_"); }
			if (set.Contains("Jun7_")) { dataObject.Jun7_ = row.Field<bool?>("Jun7_"); }
			if (set.Contains("Jul7_")) { dataObject.Jul7_ = row.Field<bool?>("Jul7_"); }
			if (set.Contains("Aug7_")) { dataObject.Aug7_ = row.Field<bool?>("Aug7_"); }
			if (set.Contains("Sep7_")) { dataObject.Sep7_ = row.Field<bool?>("Sep7_"); }
			if (set.Contains("Oct7_")) { dataObject.Oct7_ = row.Field<bool?>("Oct7_"); }
			if (set.Contains("Nov7_")) { dataObject.Nov7_ = row.Field<bool?>("Nov7_"); }
			if (set.Contains("Dec7_")) { dataObject.Dec7_ = row.Field<bool?>("Dec7_"); }
			if (set.Contains("Jan8_")) { dataObject.Jan8_ = row.Field<bool?>("Jan8_"); }
			if (set.Contains("Covered_all_12_months8_")) { dataObject.Covered_all_12_months8_ = row.Field<bool?>("Covered_all_12_months8_"); }
			if (set.Contains("Feb8_")) { dataObject.Feb8_ = row.Field<bool?>("Feb8_"); }
			if (set.Contains("Mar8_")) { dataObject.Mar8_ = row.Field<bool?>("Mar8_"); }
			if (set.Contains("Apr8_")) { dataObject.Apr8_ = row.Field<bool?>("Apr8_"); }
			if (set.Contains("May8_")) { dataObject.May8_ = row.Field<bool?>("May8_"); }
			if (set.Contains("Jun8_")) { dataObject.Jun8_ = row.Field<bool?>("Jun8_"); }
			if (set.Contains("Jul8_")) { dataObject.Jul8_ = row.Field<bool?>("Jul8_"); }
			if (set.Contains("Aug8_")) { dataObject.Aug8_ = row.Field<bool?>("Aug8_"); }
			if (set.Contains("Sep8_")) { dataObject.Sep8_ = row.Field<bool?>("Sep8_"); }
			if (set.Contains("Oct8_")) { dataObject.Oct8_ = row.Field<bool?>("Oct8_"); }
			if (set.Contains("Nov8_")) { dataObject.Nov8_ = row.Field<bool?>("Nov8_"); }
			if (set.Contains("Dec8_")) { dataObject.Dec8_ = row.Field<bool?>("Dec8_"); }
			if (set.Contains("Jan9_")) { dataObject.Jan9_ = row.Field<bool?>("Jan9_"); }
			if (set.Contains("Covered_all_12_months9_")) { dataObject.Covered_all_12_months9_ = row.Field<bool?>("Covered_all_12_months9_"); }
			if (set.Contains("Feb9_")) { dataObject.Feb9_ = row.Field<bool?>("Feb9_"); }
			if (set.Contains("Mar9_")) { dataObject.Mar9_ = row.Field<bool?>("Mar9_"); }
			if (set.Contains("Apr9_")) { dataObject.Apr9_ = row.Field<bool?>("Apr9_"); }
			if (set.Contains("May9_")) { dataObject.May9_ = row.Field<bool?>("May9_"); }
			if (set.Contains("Jun9_")) { dataObject.Jun9_ = row.Field<bool?>("Jun9_"); }
			if (set.Contains("Jul9_")) { dataObject.Jul9_ = row.Field<bool?>("Jul9_"); }
			if (set.Contains("Aug9_")) { dataObject.Aug9_ = row.Field<bool?>("Aug9_"); }
			if (set.Contains("Sep9_")) { dataObject.Sep9_ = row.Field<bool?>("Sep9_"); }
			if (set.Contains("Oct9_")) { dataObject.Oct9_ = row.Field<bool?>("Oct9_"); }
			if (set.Contains("Nov9_")) { dataObject.Nov9_ = row.Field<bool?>("Nov9_"); }
			if (set.Contains("Dec9_")) { dataObject.Dec9_ = row.Field<bool?>("Dec9_"); }
			if (set.Contains("Jan10_")) { dataObject.Jan10_ = row.Field<bool?>("Jan10_"); }
			if (set.Contains("Covered_all_12_months10_")) { dataObject.Covered_all_12_months10_ = row.Field<bool?>("Covered_all_12_months10_"); }
			if (set.Contains("Feb10_")) { dataObject.Feb10_ = row.Field<bool?>("Feb10_"); }
			if (set.Contains("Mar10_")) { dataObject.Mar10_ = row.Field<bool?>("Mar10_"); }
			if (set.Contains("Apr10_")) { dataObject.Apr10_ = row.Field<bool?>("Apr10_"); }
			if (set.Contains("Jun10_")) { dataObject.Jun10_ = row.Field<bool?>("Jun10_"); }
			if (set.Contains("Jul10_")) { dataObject.Jul10_ = row.Field<bool?>("Jul10_"); }
			if (set.Contains("Aug10_")) { dataObject.Aug10_ = row.Field<bool?>("Aug10_"); }
			if (set.Contains("Sep10_")) { dataObject.Sep10_ = row.Field<bool?>("Sep10_"); }
			if (set.Contains("Oct10_")) { dataObject.Oct10_ = row.Field<bool?>("Oct10_"); }
			if (set.Contains("Nov10_")) { dataObject.Nov10_ = row.Field<bool?>("Nov10_"); }
			if (set.Contains("Dec10_")) { dataObject.Dec10_ = row.Field<bool?>("Dec10_"); }
			if (set.Contains("Jan11_")) { dataObject.Jan11_ = row.Field<bool?>("Jan11_"); }
			if (set.Contains("Covered_all_12_months11_")) { dataObject.Covered_all_12_months11_ = row.Field<bool?>("Covered_all_12_months11_"); }
			if (set.Contains("Feb11_")) { dataObject.Feb11_ = row.Field<bool?>("Feb11_"); }
			if (set.Contains("Mar11_")) { dataObject.Mar11_ = row.Field<bool?>("Mar11_"); }
			if (set.Contains("Apr11_")) { dataObject.Apr11_ = row.Field<bool?>("Apr11_"); }
			// May10_ sits among the slot 11 lines; further down, Jun12_ and Mar13_ likewise sit
			// among later slots. A search for one slot's fields has to go by name, not by position
			// in this list.
			if (set.Contains("May10_")) { dataObject.May10_ = row.Field<bool?>("May10_"); }
			if (set.Contains("Jun11_")) { dataObject.Jun11_ = row.Field<bool?>("Jun11_"); }
			if (set.Contains("Jul11_")) { dataObject.Jul11_ = row.Field<bool?>("Jul11_"); }
			if (set.Contains("Aug11_")) { dataObject.Aug11_ = row.Field<bool?>("Aug11_"); }
			if (set.Contains("Sep11_")) { dataObject.Sep11_ = row.Field<bool?>("Sep11_"); }
			if (set.Contains("Oct11_")) { dataObject.Oct11_ = row.Field<bool?>("Oct11_"); }
			if (set.Contains("Nov11_")) { dataObject.Nov11_ = row.Field<bool?>("Nov11_"); }
			if (set.Contains("Dec11_")) { dataObject.Dec11_ = row.Field<bool?>("Dec11_"); }
			if (set.Contains("May11_")) { dataObject.May11_ = row.Field<bool?>("May11_"); }
			if (set.Contains("Jan12_")) { dataObject.Jan12_ = row.Field<bool?>("Jan12_"); }
			if (set.Contains("Covered_all_12_months12_")) { dataObject.Covered_all_12_months12_ = row.Field<bool?>("Covered_all_12_months12_"); }
			if (set.Contains("Feb12_")) { dataObject.Feb12_ = row.Field<bool?>("Feb12_"); }
			if (set.Contains("Mar12_")) { dataObject.Mar12_ = row.Field<bool?>("Mar12_"); }
			if (set.Contains("Apr12_")) { dataObject.Apr12_ = row.Field<bool?>("Apr12_"); }
			if (set.Contains("Jul12_")) { dataObject.Jul12_ = row.Field<bool?>("Jul12_"); }
			if (set.Contains("Aug12_")) { dataObject.Aug12_ = row.Field<bool?>("Aug12_"); }
			if (set.Contains("Sep12_")) { dataObject.Sep12_ = row.Field<bool?>("Sep12_"); }
			if (set.Contains("Oct12_")) { dataObject.Oct12_ = row.Field<bool?>("Oct12_"); }
			if (set.Contains("Nov12_")) { dataObject.Nov12_ = row.Field<bool?>("Nov12_"); }
			if (set.Contains("Dec12_")) { dataObject.Dec12_ = row.Field<bool?>("Dec12_"); }
			if (set.Contains("May12_")) { dataObject.May12_ = row.Field<bool?>("May12_"); }
			if (set.Contains("Jan13_")) { dataObject.Jan13_ = row.Field<bool?>("Jan13_"); }
			if (set.Contains("Covered_all_12_months13_")) { dataObject.Covered_all_12_months13_ = row.Field<bool?>("Covered_all_12_months13_"); }
			if (set.Contains("Feb13_")) { dataObject.Feb13_ = row.Field<bool?>("Feb13_"); }
			if (set.Contains("Apr13_")) { dataObject.Apr13_ = row.Field<bool?>("Apr13_"); }
			if (set.Contains("Jun12_")) { dataObject.Jun12_ = row.Field<bool?>("Jun12_"); }
			if (set.Contains("Jul13_")) { dataObject.Jul13_ = row.Field<bool?>("Jul13_"); }
			if (set.Contains("Aug13_")) { dataObject.Aug13_ = row.Field<bool?>("Aug13_"); }
			if (set.Contains("Sep13_")) { dataObject.Sep13_ = row.Field<bool?>("Sep13_"); }
			if (set.Contains("Oct13_")) { dataObject.Oct13_ = row.Field<bool?>("Oct13_"); }
			if (set.Contains("Nov13_")) { dataObject.Nov13_ = row.Field<bool?>("Nov13_"); }
			if (set.Contains("Dec13_")) { dataObject.Dec13_ = row.Field<bool?>("Dec13_"); }
			if (set.Contains("May13_")) { dataObject.May13_ = row.Field<bool?>("May13_"); }
			if (set.Contains("Jun13_")) { dataObject.Jun13_ = row.Field<bool?>("Jun13_"); }
			if (set.Contains("Jan14_")) { dataObject.Jan14_ = row.Field<bool?>("Jan14_"); }
			if (set.Contains("Covered_all_12_months14_")) { dataObject.Covered_all_12_months14_ = row.Field<bool?>("Covered_all_12_months14_"); }
			if (set.Contains("Feb14_")) { dataObject.Feb14_ = row.Field<bool?>("Feb14_"); }
			if (set.Contains("Mar13_")) { dataObject.Mar13_ = row.Field<bool?>("Mar13_"); }
			if (set.Contains("Apr14_")) { dataObject.Apr14_ = row.Field<bool?>("Apr14_"); }
			if (set.Contains("Jul14_")) { dataObject.Jul14_ = row.Field<bool?>("Jul14_"); }
			if (set.Contains("Aug14_")) { dataObject.Aug14_ = row.Field<bool?>("Aug14_"); }
			if (set.Contains("Sep14_")) { dataObject.Sep14_ = row.Field<bool?>("Sep14_"); }
			if (set.Contains("Oct14_")) { dataObject.Oct14_ = row.Field<bool?>("Oct14_"); }
			if (set.Contains("Nov14_")) { dataObject.Nov14_ = row.Field<bool?>("Nov14_"); }
			if (set.Contains("Dec14_")) { dataObject.Dec14_ = row.Field<bool?>("Dec14_"); }
			if (set.Contains("May14_")) { dataObject.May14_ = row.Field<bool?>("May14_"); }
			if (set.Contains("Jun14_")) { dataObject.Jun14_ = row.Field<bool?>("Jun14_"); }
			if (set.Contains("Mar14_")) { dataObject.Mar14_ = row.Field<bool?>("Mar14_"); }
			if (set.Contains("Jan15_")) { dataObject.Jan15_ = row.Field<bool?>("Jan15_"); }
			if (set.Contains("Covered_all_12_months15_")) { dataObject.Covered_all_12_months15_ = row.Field<bool?>("Covered_all_12_months15_"); }
			if (set.Contains("Feb15_")) { dataObject.Feb15_ = row.Field<bool?>("Feb15_"); }
			if (set.Contains("Apr15_")) { dataObject.Apr15_ = row.Field<bool?>("Apr15_"); }
			if (set.Contains("Jul15_")) { dataObject.Jul15_ = row.Field<bool?>("Jul15_"); }
			if (set.Contains("Aug15_")) { dataObject.Aug15_ = row.Field<bool?>("Aug15_"); }
			if (set.Contains("Sep15_")) { dataObject.Sep15_ = row.Field<bool?>("Sep15_"); }
			if (set.Contains("Oct15_")) { dataObject.Oct15_ = row.Field<bool?>("Oct15_"); }
			if (set.Contains("Nov15_")) { dataObject.Nov15_ = row.Field<bool?>("Nov15_"); }
			if (set.Contains("Dec15_")) { dataObject.Dec15_ = row.Field<bool?>("Dec15_"); }
			if (set.Contains("May15_")) { dataObject.May15_ = row.Field<bool?>("May15_"); }
			if (set.Contains("Jun15_")) { dataObject.Jun15_ = row.Field<bool?>("Jun15_"); }
			if (set.Contains("Mar15_")) { dataObject.Mar15_ = row.Field<bool?>("Mar15_"); }
			if (set.Contains("Jan16_")) { dataObject.Jan16_ = row.Field<bool?>("Jan16_"); }
			if (set.Contains("Covered_all_12_months16_")) { dataObject.Covered_all_12_months16_ = row.Field<bool?>("Covered_all_12_months16_"); }
			if (set.Contains("Feb16_")) { dataObject.Feb16_ = row.Field<bool?>("Feb16_"); }
			if (set.Contains("Apr16_")) { dataObject.Apr16_ = row.Field<bool?>("Apr16_"); }
			if (set.Contains("Jul16_")) { dataObject.Jul16_ = row.Field<bool?>("Jul16_"); }
			if (set.Contains("Aug16_")) { dataObject.Aug16_ = row.Field<bool?>("Aug16_"); }
			if (set.Contains("Sep16_")) { dataObject.Sep16_ = row.Field<bool?>("Sep16_"); }
			if (set.Contains("Oct16_")) { dataObject.Oct16_ = row.Field<bool?>("Oct16_"); }
			if (set.Contains("Nov16_")) { dataObject.Nov16_ = row.Field<bool?>("Nov16_"); }
			if (set.Contains("Dec16_")) { dataObject.Dec16_ = row.Field<bool?>("Dec16_"); }
			if (set.Contains("May16_")) { dataObject.May16_ = row.Field<bool?>("May16_"); }
			if (set.Contains("Jun16_")) { dataObject.Jun16_ = row.Field<bool?>("Jun16_"); }
			if (set.Contains("Mar16_")) { dataObject.Mar16_ = row.Field<bool?>("Mar16_"); }
			if (set.Contains("Jan17_")) { dataObject.Jan17_ = row.Field<bool?>("Jan17_"); }
			if (set.Contains("Covered_all_12_months17_")) { dataObject.Covered_all_12_months17_ = row.Field<bool?>("Covered_all_12_months17_"); }
			if (set.Contains("Feb17_")) { dataObject.Feb17_ = row.Field<bool?>("Feb17_"); }
			if (set.Contains("Apr17_")) { dataObject.Apr17_ = row.Field<bool?>("Apr17_"); }
			if (set.Contains("Jul17_")) { dataObject.Jul17_ = row.Field<bool?>("Jul17_"); }
			if (set.Contains("Aug17_")) { dataObject.Aug17_ = row.Field<bool?>("Aug17_"); }
			if (set.Contains("Sep17_")) { dataObject.Sep17_ = row.Field<bool?>("Sep17_"); }
			if (set.Contains("Oct17_")) { dataObject.Oct17_ = row.Field<bool?>("Oct17_"); }
			if (set.Contains("Nov17_")) { dataObject.Nov17_ = row.Field<bool?>("Nov17_"); }
			if (set.Contains("Dec17_")) { dataObject.Dec17_ = row.Field<bool?>("Dec17_"); }
			if (set.Contains("May17_")) { dataObject.May17_ = row.Field<bool?>("May17_"); }
			if (set.Contains("Jun17_")) { dataObject.Jun17_ = row.Field<bool?>("Jun17_"); }
			if (set.Contains("Mar17_")) { dataObject.Mar17_ = row.Field<bool?>("Mar17_"); }
			if (set.Contains("Jan18_")) { dataObject.Jan18_ = row.Field<bool?>("Jan18_"); }
			if (set.Contains("Covered_all_12_months18_")) { dataObject.Covered_all_12_months18_ = row.Field<bool?>("Covered_all_12_months18_"); }
			if (set.Contains("Feb18_")) { dataObject.Feb18_ = row.Field<bool?>("Feb18_"); }
			if (set.Contains("Apr18_")) { dataObject.Apr18_ = row.Field<bool?>("Apr18_"); }
			if (set.Contains("Jul18_")) { dataObject.Jul18_ = row.Field<bool?>("Jul18_"); }
			if (set.Contains("Aug18_")) { dataObject.Aug18_ = row.Field<bool?>("Aug18_"); }
			if (set.Contains("Sep18_")) { dataObject.Sep18_ = row.Field<bool?>("Sep18_"); }
			if (set.Contains("Oct18_")) { dataObject.Oct18_ = row.Field<bool?>("Oct18_"); }
			if (set.Contains("Nov18_")) { dataObject.Nov18_ = row.Field<bool?>("Nov18_"); }
			if (set.Contains("Dec18_")) { dataObject.Dec18_ = row.Field<bool?>("Dec18_"); }
			if (set.Contains("May18_")) { dataObject.May18_ = row.Field<bool?>("May18_"); }
			if (set.Contains("Jun18_")) { dataObject.Jun18_ = row.Field<bool?>("Jun18_"); }
			if (set.Contains("Mar18_")) { dataObject.Mar18_ = row.Field<bool?>("Mar18_"); }
			// Identification numbers and birth dates for slots 7 to 18 are read as strings and as
			// nullable dates. They come in pairs whose order varies from slot to slot.
			if (set.Contains("Covered_SSN_TIN7_")) { dataObject.Covered_SSN_TIN7_ = row.Field<string>("Covered_SSN_TIN7_"); }
			if (set.Contains("Covered_DOB7_")) { dataObject.Covered_DOB7_ = row.Field<DateTime?>("Covered_DOB7_"); }
			if (set.Contains("Covered_DOB8_")) { dataObject.Covered_DOB8_ = row.Field<DateTime?>("Covered_DOB8_"); }
			if (set.Contains("Covered_SSN_TIN8_")) { dataObject.Covered_SSN_TIN8_ = row.Field<string>("Covered_SSN_TIN8_"); }
			if (set.Contains("Covered_DOB9_")) { dataObject.Covered_DOB9_ = row.Field<DateTime?>("Covered_DOB9_"); }
			if (set.Contains("Covered_SSN_TIN9_")) { dataObject.Covered_SSN_TIN9_ = row.Field<string>("Covered_SSN_TIN9_"); }
			if (set.Contains("Covered_SSN_TIN10_")) { dataObject.Covered_SSN_TIN10_ = row.Field<string>("Covered_SSN_TIN10_"); }
			if (set.Contains("Covered_DOB10_")) { dataObject.Covered_DOB10_ = row.Field<DateTime?>("Covered_DOB10_"); }
			if (set.Contains("Covered_DOB11_")) { dataObject.Covered_DOB11_ = row.Field<DateTime?>("Covered_DOB11_"); }
			if (set.Contains("Covered_SSN_TIN11_")) { dataObject.Covered_SSN_TIN11_ = row.Field<string>("Covered_SSN_TIN11_"); }
			if (set.Contains("Covered_DOB12_")) { dataObject.Covered_DOB12_ = row.Field<DateTime?>("Covered_DOB12_"); }
			if (set.Contains("Covered_SSN_TIN12_")) { dataObject.Covered_SSN_TIN12_ = row.Field<string>("Covered_SSN_TIN12_"); }
			if (set.Contains("Covered_SSN_TIN13_")) { dataObject.Covered_SSN_TIN13_ = row.Field<string>("Covered_SSN_TIN13_"); }
			if (set.Contains("Covered_DOB13_")) { dataObject.Covered_DOB13_ = row.Field<DateTime?>("Covered_DOB13_"); }
			if (set.Contains("Covered_SSN_TIN14_")) { dataObject.Covered_SSN_TIN14_ = row.Field<string>("Covered_SSN_TIN14_"); }
			if (set.Contains("Covered_DOB14_")) { dataObject.Covered_DOB14_ = row.Field<DateTime?>("Covered_DOB14_"); }
			if (set.Contains("Covered_SSN_TIN15_")) { dataObject.Covered_SSN_TIN15_ = row.Field<string>("Covered_SSN_TIN15_"); }
			if (set.Contains("Covered_DOB15_")) { dataObject.Covered_DOB15_ = row.Field<DateTime?>("Covered_DOB15_"); }
			if (set.Contains("Covered_DOB16_")) { dataObject.Covered_DOB16_ = row.Field<DateTime?>("Covered_DOB16_"); }
			if (set.Contains("Covered_SSN_TIN16_")) { dataObject.Covered_SSN_TIN16_ = row.Field<string>("Covered_SSN_TIN16_"); }
			if (set.Contains("Covered_DOB17_")) { dataObject.Covered_DOB17_ = row.Field<DateTime?>("Covered_DOB17_"); }
			if (set.Contains("Covered_SSN_TIN17_")) { dataObject.Covered_SSN_TIN17_ = row.Field<string>("Covered_SSN_TIN17_"); }
			if (set.Contains("Covered_SSN_TIN18_")) { dataObject.Covered_SSN_TIN18_ = row.Field<string>("Covered_SSN_TIN18_"); }
			if (set.Contains("Covered_DOB18_")) { dataObject.Covered_DOB18_ = row.Field<DateTime?>("Covered_DOB18_"); }
			// From slot 8 on, name parts come in last, middle, first order; slot 7 is read first,
			// middle, last. The fields are independent, so the order has no effect.
			if (set.Contains("Covered_FirstName7_")) { dataObject.Covered_FirstName7_ = row.Field<string>("Covered_FirstName7_"); }
			if (set.Contains("Covered_MiddleInitial7_")) { dataObject.Covered_MiddleInitial7_ = row.Field<string>("Covered_MiddleInitial7_"); }
			if (set.Contains("Covered_LastName7_")) { dataObject.Covered_LastName7_ = row.Field<string>("Covered_LastName7_"); }
			if (set.Contains("Covered_LastName8_")) { dataObject.Covered_LastName8_ = row.Field<string>("Covered_LastName8_"); }
			if (set.Contains("Covered_MiddleInitial8_")) { dataObject.Covered_MiddleInitial8_ = row.Field<string>("Covered_MiddleInitial8_"); }
			if (set.Contains("Covered_FirstName8_")) { dataObject.Covered_FirstName8_ = row.Field<string>("Covered_FirstName8_"); }
			if (set.Contains("Covered_LastName9_")) { dataObject.Covered_LastName9_ = row.Field<string>("Covered_LastName9_"); }
			if (set.Contains("Covered_MiddleInitial9_")) { dataObject.Covered_MiddleInitial9_ = row.Field<string>("Covered_MiddleInitial9_"); }
			if (set.Contains("Covered_FirstName9_")) { dataObject.Covered_FirstName9_ = row.Field<string>("Covered_FirstName9_"); }
			if (set.Contains("Covered_LastName10_")) { dataObject.Covered_LastName10_ = row.Field<string>("Covered_LastName10_"); }
			if (set.Contains("Covered_MiddleInitial10_")) { dataObject.Covered_MiddleInitial10_ = row.Field<string>("Covered_MiddleInitial10_"); }
			if (set.Contains("Covered_FirstName10_")) { dataObject.Covered_FirstName10_ = row.Field<string>("Covered_FirstName10_"); }
			if (set.Contains("Covered_LastName11_")) { dataObject.Covered_LastName11_ = row.Field<string>("Covered_LastName11_"); }
			if (set.Contains("Covered_MiddleInitial11_")) { dataObject.Covered_MiddleInitial11_ = row.Field<string>("Covered_MiddleInitial11_"); }
			if (set.Contains("Covered_FirstName11_")) { dataObject.Covered_FirstName11_ = row.Field<string>("Covered_FirstName11_"); }
			if (set.Contains("Covered_LastName12_")) { dataObject.Covered_LastName12_ = row.Field<string>("Covered_LastName12_"); }
			if (set.Contains("Covered_MiddleInitial12_")) { dataObject.Covered_MiddleInitial12_ = row.Field<string>("Covered_MiddleInitial12_"); }
			if (set.Contains("Covered_FirstName12_")) { dataObject.Covered_FirstName12_ = row.Field<string>("Covered_FirstName12_"); }
			if (set.Contains("Covered_LastName13_")) { dataObject.Covered_LastName13_ = row.Field<string>("Covered_LastName13_"); }
			if (set.Contains("Covered_MiddleInitial13_")) { dataObject.Covered_MiddleInitial13_ = row.Field<string>("Covered_MiddleInitial13_"); }
			if (set.Contains("Covered_FirstName13_")) { dataObject.Covered_FirstName13_ = row.Field<string>("Covered_FirstName13_"); }
			if (set.Contains("Covered_LastName14_")) { dataObject.Covered_LastName14_ = row.Field<string>("Covered_LastName14_"); }
			if (set.Contains("Covered_MiddleInitial14_")) { dataObject.Covered_MiddleInitial14_ = row.Field<string>("Covered_MiddleInitial14_"); }
			if (set.Contains("Covered_FirstName14_")) { dataObject.Covered_FirstName14_ = row.Field<string>("Covered_FirstName14_"); }
			if (set.Contains("Covered_LastName15_")) { dataObject.Covered_LastName15_ = row.Field<string>("Covered_LastName15_"); }
			if (set.Contains("Covered_MiddleInitial15_")) { dataObject.Covered_MiddleInitial15_ = row.Field<string>("Covered_MiddleInitial15_"); }
			if (set.Contains("Covered_FirstName15_")) { dataObject.Covered_FirstName15_ = row.Field<string>("Covered_FirstName15_"); }
			if (set.Contains("Covered_LastName16_")) { dataObject.Covered_LastName16_ = row.Field<string>("Covered_LastName16_"); }
			if (set.Contains("Covered_MiddleInitial16_")) { dataObject.Covered_MiddleInitial16_ = row.Field<string>("Covered_MiddleInitial16_"); }
			if (set.Contains("Covered_FirstName16_")) { dataObject.Covered_FirstName16_ = row.Field<string>("Covered_FirstName16_"); }
			if (set.Contains("Covered_LastName17_")) { dataObject.Covered_LastName17_ = row.Field<string>("Covered_LastName17_"); }
			if (set.Contains("Covered_MiddleInitial17_")) { dataObject.Covered_MiddleInitial17_ = row.Field<string>("Covered_MiddleInitial17_"); }
			if (set.Contains("Covered_FirstName17_")) { dataObject.Covered_FirstName17_ = row.Field<string>("Covered_FirstName17_"); }
			if (set.Contains("Covered_LastName18_")) { dataObject.Covered_LastName18_ = row.Field<string>("Covered_LastName18_"); }
			if (set.Contains("Covered_MiddleInitial18_")) { dataObject.Covered_MiddleInitial18_ = row.Field<string>("Covered_MiddleInitial18_"); }
			if (set.Contains("Covered_FirstName18_")) { dataObject.Covered_FirstName18_ = row.Field<string>("Covered_FirstName18_"); }
			// Suffixes for slots 7 to 18 close the numbered fields. Like the others, they are null
			// when the cell is empty.
			if (set.Contains("Covered_Suffix7_")) { dataObject.Covered_Suffix7_ = row.Field<string>("Covered_Suffix7_"); }
			if (set.Contains("Covered_Suffix8_")) { dataObject.Covered_Suffix8_ = row.Field<string>("Covered_Suffix8_"); }
			if (set.Contains("Covered_Suffix9_")) { dataObject.Covered_Suffix9_ = row.Field<string>("Covered_Suffix9_"); }
			if (set.Contains("Covered_Suffix10_")) { dataObject.Covered_Suffix10_ = row.Field<string>("Covered_Suffix10_"); }
			if (set.Contains("Covered_Suffix11_")) { dataObject.Covered_Suffix11_ = row.Field<string>("Covered_Suffix11_"); }
			if (set.Contains("Covered_Suffix12_")) { dataObject.Covered_Suffix12_ = row.Field<string>("Covered_Suffix12_"); }
			if (set.Contains("Covered_Suffix13_")) { dataObject.Covered_Suffix13_ = row.Field<string>("Covered_Suffix13_"); }
			if (set.Contains("Covered_Suffix14_")) { dataObject.Covered_Suffix14_ = row.Field<string>("Covered_Suffix14_"); }
			if (set.Contains("Covered_Suffix15_")) { dataObject.Covered_Suffix15_ = row.Field<string>("Covered_Suffix15_"); }
			if (set.Contains("Covered_Suffix16_")) { dataObject.Covered_Suffix16_ = row.Field<string>("Covered_Suffix16_"); }
			if (set.Contains("Covered_Suffix17_")) { dataObject.Covered_Suffix17_ = row.Field<string>("Covered_Suffix17_"); }
			if (set.Contains("Covered_Suffix18_")) { dataObject.Covered_Suffix18_ = row.Field<string>("Covered_Suffix18_"); }
			// Address, phone and e-mail fields for the Responsible and Employer parties are plain
			// strings, read without any format check.
			if (set.Contains("Responsible_Address_")) { dataObject.Responsible_Address_ = row.Field<string>("Responsible_Address_"); }
			if (set.Contains("Employer_Address_")) { dataObject.Employer_Address_ = row.Field<string>("Employer_Address_"); }
			if (set.Contains("Responsible_Address_2_")) { dataObject.Responsible_Address_2_ = row.Field<string>("Responsible_Address_2_"); }
			if (set.Contains("Responsible_Phone_")) { dataObject.Responsible_Phone_ = row.Field<string>("Responsible_Phone_"); }
			if (set.Contains("Responsible_Email_")) { dataObject.Responsible_Email_ = row.Field<string>("Responsible_Email_"); }
			if (set.Contains("Employer_Address_2_")) { dataObject.Employer_Address_2_ = row.Field<string>("Employer_Address_2_"); }
			if (set.Contains("Employer_Phone_")) { dataObject.Employer_Phone_ = row.Field<string>("Employer_Phone_"); }
			if (set.Contains("Employer_Email_")) { dataObject.Employer_Email_ = row.Field<string>("Employer_Email_"); }
			// Suffix_ has no slot number and belongs with the un-numbered name fields read
			// earlier.
			if (set.Contains("Suffix_")) { dataObject.Suffix_ = row.Field<string>("Suffix_"); }
			// ZIP and country codes for the Employer, Responsible and Issuer parties are read as
			// strings, so leading zeros and letters come through unchanged.
			if (set.Contains("Employer_ZIP_code_")) { dataObject.Employer_ZIP_code_ = row.Field<string>("Employer_ZIP_code_"); }
			if (set.Contains("Employer_Country_code_")) { dataObject.Employer_Country_code_ = row.Field<string>("Employer_Country_code_"); }
			if (set.Contains("Responsible_Zipcode_")) { dataObject.Responsible_Zipcode_ = row.Field<string>("Responsible_Zipcode_"); }
			if (set.Contains("Responsible_Country_code_")) { dataObject.Responsible_Country_code_ = row.Field<string>("Responsible_Country_code_"); }
			if (set.Contains("Issuer_Zipcode_")) { dataObject.Issuer_Zipcode_ = row.Field<string>("Issuer_Zipcode_"); }
			if (set.Contains("Issuer_Country_code_")) { dataObject.Issuer_Country_code_ = row.Field<string>("Issuer_Country_code_"); }
			if (set.Contains("Responsible_City_town_")) { dataObject.Responsible_City_town_ = row.Field<string>("Responsible_City_town_"); }
			// This class ignores a column added to the table type until it gets a line here, in
			// GetDataIntoTableValue, and in each of the insert, update and select builders. Adding
			// it to only some of them leaves the column written but never read back, or read but
			// never written.
			if (set.Contains("Origin_health_cover_")) { dataObject.Origin_health_cover_ = row.Field<string>("Origin_health_cover_"); }
		}

		private DataTable GetDataIntoTableValue(List<I_1095_B> dataItems)
		{
			// A new table is built on each call; it is handed to SqlParameter.Value and not
			// reused.
			DataTable table = new DataTable();
			// The set answers the per-column checks below. The column loop that follows uses the
			// same cached names, so both agree on which columns exist.
			var set = GetColumnSet();
			// Columns are added by name only, so each one gets the default DataColumn type. Values
			// of other types assigned below are converted when they are stored in the column.
			foreach (var columnName in GetTableParameterColumnNames("Forms2020", "1095-B_tbl"))
				table.Columns.Add(columnName);
			// An empty item list leaves the table with its columns and no rows, which sends an
			// empty @rows.
			foreach (var dataItem in dataItems)
			{
				// A new row starts with every column at DBNull, so any table-type column that gets
				// no assignment below is sent as NULL.
				var row = table.NewRow();
				// Id is written without a check. A table type without an Id column makes this
				// indexer throw ArgumentException, which the operation's catch returns as a
				// failure.
				row["Id"] = dataItem.Id;
				// The (object) cast is required because the conditional operator has no common
				// type for bool and DBNull. An unset value therefore goes in as DBNull.Value.
				if (set.Contains("Void_")) { row["Void_"] = dataItem.Void_.HasValue ? (object)dataItem.Void_.Value : DBNull.Value; }
				// Strings are assigned directly, null included, with no trimming or truncation in
				// this method.
				if (set.Contains("Responsible_State_province_")) { row["Responsible_State_province_"] = dataItem.Responsible_State_province_; }
				if (set.Contains("Employer_Name_")) { row["Employer_Name_"] = dataItem.Employer_Name_; }
				if (set.Contains("Employer_ID_EIN_")) { row["Employer_ID_EIN_"] = dataItem.Employer_ID_EIN_; }
				if (set.Contains("Employer_City_town_")) { row["Employer_City_town_"] = dataItem.Employer_City_town_; }
				if (set.Contains("Employer_State_province_")) { row["Employer_State_province_"] = dataItem.Employer_State_province_; }
				if (set.Contains("Issuer_Name_")) { row["Issuer_Name_"] = dataItem.Issuer_Name_; }
				if (set.Contains("Issuer_EIN_")) { row["Issuer_EIN_"] = dataItem.Issuer_EIN_; }
				if (set.Contains("Issuer_Telephone_")) { row["Issuer_Telephone_"] = dataItem.Issuer_Telephone_; }
				if (set.Contains("Issuer_Address_")) { row["Issuer_Address_"] = dataItem.Issuer_Address_; }
				if (set.Contains("Issuer_City_town_")) { row["Issuer_City_town_"] = dataItem.Issuer_City_town_; }
				if (set.Contains("Issuer_State_province_")) { row["Issuer_State_province_"] = dataItem.Issuer_State_province_; }
				if (set.Contains("Covered_all_12_months1_")) { row["Covered_all_12_months1_"] = dataItem.Covered_all_12_months1_.HasValue ? (object)dataItem.Covered_all_12_months1_.Value : DBNull.Value; }
				// Dates use the same HasValue pattern, so an unset date becomes DBNull rather than
				// a default DateTime.
				if (set.Contains("Covered_DOB1_")) { row["Covered_DOB1_"] = dataItem.Covered_DOB1_.HasValue ? (object)dataItem.Covered_DOB1_.Value : DBNull.Value; }
				if (set.Contains("Feb1_")) { row["Feb1_"] = dataItem.Feb1_.HasValue ? (object)dataItem.Feb1_.Value : DBNull.Value; }
				if (set.Contains("Nov1_")) { row["Nov1_"] = dataItem.Nov1_.HasValue ? (object)dataItem.Nov1_.Value : DBNull.Value; }
				if (set.Contains("Apr2_")) { row["Apr2_"] = dataItem.Apr2_.HasValue ? (object)dataItem.Apr2_.Value : DBNull.Value; }
				// Identification numbers are copied exactly as the object holds them; this method
				// applies no formatting.
				if (set.Contains("Covered_SSN_TIN3_")) { row["Covered_SSN_TIN3_"] = dataItem.Covered_SSN_TIN3_; }
				if (set.Contains("Covered_SSN_TIN5_")) { row["Covered_SSN_TIN5_"] = dataItem.Covered_SSN_TIN5_; }
				if (set.Contains("Corrected_")) { row["Corrected_"] = dataItem.Corrected_.HasValue ? (object)dataItem.Corrected_.Value : DBNull.Value; }
				if (set.Contains("Covered_MiddleInitial1_")) { row["Covered_MiddleInitial1_"] = dataItem.Covered_MiddleInitial1_; }
				if (set.Contains("Covered_SSN_TIN1_")) { row["Covered_SSN_TIN1_"] = dataItem.Covered_SSN_TIN1_; }
				if (set.Contains("Covered_FirstName1_")) { row["Covered_FirstName1_"] = dataItem.Covered_FirstName1_; }
				if (set.Contains("Covered_LastName1_")) { row["Covered_LastName1_"] = dataItem.Covered_LastName1_; }
				if (set.Contains("Covered_SSN_TIN2_")) { row["Covered_SSN_TIN2_"] = dataItem.Covered_SSN_TIN2_; }
				if (set.Contains("Covered_SSN_TIN4_")) { row["Covered_SSN_TIN4_"] = dataItem.Covered_SSN_TIN4_; }
				if (set.Contains("Covered_SSN_TIN6_")) { row["Covered_SSN_TIN6_"] = dataItem.Covered_SSN_TIN6_; }
				if (set.Contains("Covered_DOB2_")) { row["Covered_DOB2_"] = dataItem.Covered_DOB2_.HasValue ? (object)dataItem.Covered_DOB2_.Value : DBNull.Value; }
				if (set.Contains("Covered_DOB4_")) { row["Covered_DOB4_"] = dataItem.Covered_DOB4_.HasValue ? (object)dataItem.Covered_DOB4_.Value : DBNull.Value; }
				if (set.Contains("Covered_DOB6_")) { row["Covered_DOB6_"] = dataItem.Covered_DOB6_.HasValue ? (object)dataItem.Covered_DOB6_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months2_")) { row["Covered_all_12_months2_"] = dataItem.Covered_all_12_months2_.HasValue ? (object)dataItem.Covered_all_12_months2_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months3_")) { row["Covered_all_12_months3_"] = dataItem.Covered_all_12_months3_.HasValue ? (object)dataItem.Covered_all_12_months3_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months4_")) { row["Covered_all_12_months4_"] = dataItem.Covered_all_12_months4_.HasValue ? (object)dataItem.Covered_all_12_months4_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months5_")) { row["Covered_all_12_months5_"] = dataItem.Covered_all_12_months5_.HasValue ? (object)dataItem.Covered_all_12_months5_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months6_")) { row["Covered_all_12_months6_"] = dataItem.Covered_all_12_months6_.HasValue ? (object)dataItem.Covered_all_12_months6_.Value : DBNull.Value; }
				if (set.Contains("Jan1_")) { row["Jan1_"] = dataItem.Jan1_.HasValue ? (object)dataItem.Jan1_.Value : DBNull.Value; }
				if (set.Contains("Mar1_")) { row["Mar1_"] = dataItem.Mar1_.HasValue ? (object)dataItem.Mar1_.Value : DBNull.Value; }
				if (set.Contains("Apr1_")) { row["Apr1_"] = dataItem.Apr1_.HasValue ? (object)dataItem.Apr1_.Value : DBNull.Value; }
				if (set.Contains("May1_")) { row["May1_"] = dataItem.May1_.HasValue ? (object)dataItem.May1_.Value : DBNull.Value; }
				if (set.Contains("Jun1_")) { row["Jun1_"] = dataItem.Jun1_.HasValue ? (object)dataItem.Jun1_.Value : DBNull.Value; }
				if (set.Contains("Jul1_")) { row["Jul1_"] = dataItem.Jul1_.HasValue ? (object)dataItem.Jul1_.Value : DBNull.Value; }
				if (set.Contains("Aug1_")) { row["Aug1_"] = dataItem.Aug1_.HasValue ? (object)dataItem.Aug1_.Value : DBNull.Value; }
				if (set.Contains("Sep1_")) { row["Sep1_"] = dataItem.Sep1_.HasValue ? (object)dataItem.Sep1_.Value : DBNull.Value; }
				if (set.Contains("Oct1_")) { row["Oct1_"] = dataItem.Oct1_.HasValue ? (object)dataItem.Oct1_.Value : DBNull.Value; }
				if (set.Contains("Dec1_")) { row["Dec1_"] = dataItem.Dec1_.HasValue ? (object)dataItem.Dec1_.Value : DBNull.Value; }
				if (set.Contains("Feb2_")) { row["Feb2_"] = dataItem.Feb2_.HasValue ? (object)dataItem.Feb2_.Value : DBNull.Value; }
				if (set.Contains("Nov2_")) { row["Nov2_"] = dataItem.Nov2_.HasValue ? (object)dataItem.Nov2_.Value : DBNull.Value; }
				if (set.Contains("Jan2_")) { row["Jan2_"] = dataItem.Jan2_.HasValue ? (object)dataItem.Jan2_.Value : DBNull.Value; }
				if (set.Contains("Mar2_")) { row["Mar2_"] = dataItem.Mar2_.HasValue ? (object)dataItem.Mar2_.Value : DBNull.Value; }
				if (set.Contains("May2_")) { row["May2_"] = dataItem.May2_.HasValue ? (object)dataItem.May2_.Value : DBNull.Value; }
				if (set.Contains("Jun2_")) { row["Jun2_"] = dataItem.Jun2_.HasValue ? (object)dataItem.Jun2_.Value : DBNull.Value; }
				if (set.Contains("Jul2_")) { row["Jul2_"] = dataItem.Jul2_.HasValue ? (object)dataItem.Jul2_.Value : DBNull.Value; }
				if (set.Contains("Aug2_")) { row["Aug2_"] = dataItem.Aug2_.HasValue ? (object)dataItem.Aug2_.Value : DBNull.Value; }
				if (set.Contains("Sep2_")) { row["Sep2_"] = dataItem.Sep2_.HasValue ? (object)dataItem.Sep2_.Value : DBNull.Value; }
				if (set.Contains("Oct2_")) { row["Oct2_"] = dataItem.Oct2_.HasValue ? (object)dataItem.Oct2_.Value : DBNull.Value; }
				if (set.Contains("Dec2_")) { row["Dec2_"] = dataItem.Dec2_.HasValue ? (object)dataItem.Dec2_.Value : DBNull.Value; }
				if (set.Contains("Covered_MiddleInitial2_")) { row["Covered_MiddleInitial2_"] = dataItem.Covered_MiddleInitial2_; }
				if (set.Contains("Covered_MiddleInitial3_")) { row["Covered_MiddleInitial3_"] = dataItem.Covered_MiddleInitial3_; }
				if (set.Contains("Covered_DOB3_")) { row["Covered_DOB3_"] = dataItem.Covered_DOB3_.HasValue ? (object)dataItem.Covered_DOB3_.Value : DBNull.Value; }
				if (set.Contains("Mar3_")) { row["Mar3_"] = dataItem.Mar3_.HasValue ? (object)dataItem.Mar3_.Value : DBNull.Value; }
				if (set.Contains("Apr3_")) { row["Apr3_"] = dataItem.Apr3_.HasValue ? (object)dataItem.Apr3_.Value : DBNull.Value; }
				if (set.Contains("Feb3_")) { row["Feb3_"] = dataItem.Feb3_.HasValue ? (object)dataItem.Feb3_.Value : DBNull.Value; }
				if (set.Contains("Nov3_")) { row["Nov3_"] = dataItem.Nov3_.HasValue ? (object)dataItem.Nov3_.Value : DBNull.Value; }
				if (set.Contains("Jan3_")) { row["Jan3_"] = dataItem.Jan3_.HasValue ? (object)dataItem.Jan3_.Value : DBNull.Value; }
				if (set.Contains("May3_")) { row["May3_"] = dataItem.May3_.HasValue ? (object)dataItem.May3_.Value : DBNull.Value; }
				if (set.Contains("Jun3_")) { row["Jun3_"] = dataItem.Jun3_.HasValue ? (object)dataItem.Jun3_.Value : DBNull.Value; }
				if (set.Contains("Jul3_")) { row["Jul3_"] = dataItem.Jul3_.HasValue ? (object)dataItem.Jul3_.Value : DBNull.Value; }
				if (set.Contains("Aug3_")) { row["Aug3_"] = dataItem.Aug3_.HasValue ? (object)dataItem.Aug3_.Value : DBNull.Value; }
				if (set.Contains("Sep3_")) { row["Sep3_"] = dataItem.Sep3_.HasValue ? (object)dataItem.Sep3_.Value : DBNull.Value; }
				if (set.Contains("Oct3_")) { row["Oct3_"] = dataItem.Oct3_.HasValue ? (object)dataItem.Oct3_.Value : DBNull.Value; }
				if (set.Contains("Dec3_")) { row["Dec3_"] = dataItem.Dec3_.HasValue ? (object)dataItem.Dec3_.Value : DBNull.Value; }
				if (set.Contains("Covered_MiddleInitial4_")) { row["Covered_MiddleInitial4_"] = dataItem.Covered_MiddleInitial4_; }
				if (set.Contains("Mar4_")) { row["Mar4_"] = dataItem.Mar4_.HasValue ? (object)dataItem.Mar4_.Value : DBNull.Value; }
				if (set.Contains("Apr4_")) { row["Apr4_"] = dataItem.Apr4_.HasValue ? (object)dataItem.Apr4_.Value : DBNull.Value; }
				if (set.Contains("Feb4_")) { row["Feb4_"] = dataItem.Feb4_.HasValue ? (object)dataItem.Feb4_.Value : DBNull.Value; }
				if (set.Contains("Nov4_")) { row["Nov4_"] = dataItem.Nov4_.HasValue ? (object)dataItem.Nov4_.Value : DBNull.Value; }
				if (set.Contains("Jan4_")) { row["Jan4_"] = dataItem.Jan4_.HasValue ? (object)dataItem.Jan4_.Value : DBNull.Value; }
				if (set.Contains("May4_")) { row["May4_"] = dataItem.May4_.HasValue ? (object)dataItem.May4_.Value : DBNull.Value; }
				if (set.Contains("Jun4_")) { row["Jun4_"] = dataItem.Jun4_.HasValue ? (object)dataItem.Jun4_.Value : DBNull.Value; }
				if (set.Contains("Jul4_")) { row["Jul4_"] = dataItem.Jul4_.HasValue ? (object)dataItem.Jul4_.Value : DBNull.Value; }
				if (set.Contains("Aug4_")) { row["Aug4_"] = dataItem.Aug4_.HasValue ? (object)dataItem.Aug4_.Value : DBNull.Value; }
				if (set.Contains("Sep4_")) { row["Sep4_"] = dataItem.Sep4_.HasValue ? (object)dataItem.Sep4_.Value : DBNull.Value; }
				if (set.Contains("Oct4_")) { row["Oct4_"] = dataItem.Oct4_.HasValue ? (object)dataItem.Oct4_.Value : DBNull.Value; }
				if (set.Contains("Dec4_")) { row["Dec4_"] = dataItem.Dec4_.HasValue ? (object)dataItem.Dec4_.Value : DBNull.Value; }
				if (set.Contains("Covered_MiddleInitial5_")) { row["Covered_MiddleInitial5_"] = dataItem.Covered_MiddleInitial5_; }
				if (set.Contains("Covered_DOB5_")) { row["Covered_DOB5_"] = dataItem.Covered_DOB5_.HasValue ? (object)dataItem.Covered_DOB5_.Value : DBNull.Value; }
				if (set.Contains("Mar5_")) { row["Mar5_"] = dataItem.Mar5_.HasValue ? (object)dataItem.Mar5_.Value : DBNull.Value; }
				if (set.Contains("Apr5_")) { row["Apr5_"] = dataItem.Apr5_.HasValue ? (object)dataItem.Apr5_.Value : DBNull.Value; }
				if (set.Contains("Feb5_")) { row["Feb5_"] = dataItem.Feb5_.HasValue ? (object)dataItem.Feb5_.Value : DBNull.Value; }
				if (set.Contains("Nov5_")) { row["Nov5_"] = dataItem.Nov5_.HasValue ? (object)dataItem.Nov5_.Value : DBNull.Value; }
				if (set.Contains("Jan5_")) { row["Jan5_"] = dataItem.Jan5_.HasValue ? (object)dataItem.Jan5_.Value : DBNull.Value; }
				if (set.Contains("May5_")) { row["May5_"] = dataItem.May5_.HasValue ? (object)dataItem.May5_.Value : DBNull.Value; }
				if (set.Contains("Jun5_")) { row["Jun5_"] = dataItem.Jun5_.HasValue ? (object)dataItem.Jun5_.Value : DBNull.Value; }
				if (set.Contains("Jul5_")) { row["Jul5_"] = dataItem.Jul5_.HasValue ? (object)dataItem.Jul5_.Value : DBNull.Value; }
				if (set.Contains("Aug5_")) { row["Aug5_"] = dataItem.Aug5_.HasValue ? (object)dataItem.Aug5_.Value : DBNull.Value; }
				if (set.Contains("Sep5_")) { row["Sep5_"] = dataItem.Sep5_.HasValue ? (object)dataItem.Sep5_.Value : DBNull.Value; }
				if (set.Contains("Oct5_")) { row["Oct5_"] = dataItem.Oct5_.HasValue ? (object)dataItem.Oct5_.Value : DBNull.Value; }
				if (set.Contains("Dec5_")) { row["Dec5_"] = dataItem.Dec5_.HasValue ? (object)dataItem.Dec5_.Value : DBNull.Value; }
				if (set.Contains("Mar6_")) { row["Mar6_"] = dataItem.Mar6_.HasValue ? (object)dataItem.Mar6_.Value : DBNull.Value; }
				if (set.Contains("Apr6_")) { row["Apr6_"] = dataItem.Apr6_.HasValue ? (object)dataItem.Apr6_.Value : DBNull.Value; }
				if (set.Contains("Feb6_")) { row["Feb6_"] = dataItem.Feb6_.HasValue ? (object)dataItem.Feb6_.Value : DBNull.Value; }
				if (set.Contains("Nov6_")) { row["Nov6_"] = dataItem.Nov6_.HasValue ? (object)dataItem.Nov6_.Value : DBNull.Value; }
				if (set.Contains("Jan6_")) { row["Jan6_"] = dataItem.Jan6_.HasValue ? (object)dataItem.Jan6_.Value : DBNull.Value; }
				if (set.Contains("May6_")) { row["May6_"] = dataItem.May6_.HasValue ? (object)dataItem.May6_.Value : DBNull.Value; }
				if (set.Contains("Jun6_")) { row["Jun6_"] = dataItem.Jun6_.HasValue ? (object)dataItem.Jun6_.Value : DBNull.Value; }
				if (set.Contains("Jul6_")) { row["Jul6_"] = dataItem.Jul6_.HasValue ? (object)dataItem.Jul6_.Value : DBNull.Value; }
				if (set.Contains("Aug6_")) { row["Aug6_"] = dataItem.Aug6_.HasValue ? (object)dataItem.Aug6_.Value : DBNull.Value; }
				if (set.Contains("Sep6_")) { row["Sep6_"] = dataItem.Sep6_.HasValue ? (object)dataItem.Sep6_.Value : DBNull.Value; }
				if (set.Contains("Oct6_")) { row["Oct6_"] = dataItem.Oct6_.HasValue ? (object)dataItem.Oct6_.Value : DBNull.Value; }
				if (set.Contains("Dec6_")) { row["Dec6_"] = dataItem.Dec6_.HasValue ? (object)dataItem.Dec6_.Value : DBNull.Value; }
				if (set.Contains("Covered_FirstName2_")) { row["Covered_FirstName2_"] = dataItem.Covered_FirstName2_; }
				if (set.Contains("Covered_LastName2_")) { row["Covered_LastName2_"] = dataItem.Covered_LastName2_; }
				if (set.Contains("Covered_FirstName3_")) { row["Covered_FirstName3_"] = dataItem.Covered_FirstName3_; }
				if (set.Contains("Covered_LastName3_")) { row["Covered_LastName3_"] = dataItem.Covered_LastName3_; }
				if (set.Contains("Covered_LastName4_")) { row["Covered_LastName4_"] = dataItem.Covered_LastName4_; }
				if (set.Contains("Covered_FirstName4_")) { row["Covered_FirstName4_"] = dataItem.Covered_FirstName4_; }
				if (set.Contains("Covered_LastName5_")) { row["Covered_LastName5_"] = dataItem.Covered_LastName5_; }
				if (set.Contains("Covered_FirstName5_")) { row["Covered_FirstName5_"] = dataItem.Covered_FirstName5_; }
				if (set.Contains("Covered_FirstName6_")) { row["Covered_FirstName6_"] = dataItem.Covered_FirstName6_; }
				if (set.Contains("Covered_LastName6_")) { row["Covered_LastName6_"] = dataItem.Covered_LastName6_; }
				if (set.Contains("Covered_Suffix1_")) { row["Covered_Suffix1_"] = dataItem.Covered_Suffix1_; }
				if (set.Contains("Covered_Suffix2_")) { row["Covered_Suffix2_"] = dataItem.Covered_Suffix2_; }
				if (set.Contains("Covered_Suffix3_")) { row["Covered_Suffix3_"] = dataItem.Covered_Suffix3_; }
				if (set.Contains("Covered_Suffix4_")) { row["Covered_Suffix4_"] = dataItem.Covered_Suffix4_; }
				if (set.Contains("Covered_Suffix5_")) { row["Covered_Suffix5_"] = dataItem.Covered_Suffix5_; }
				if (set.Contains("Covered_MiddleInitial6_")) { row["Covered_MiddleInitial6_"] = dataItem.Covered_MiddleInitial6_; }
				if (set.Contains("Covered_Suffix6_")) { row["Covered_Suffix6_"] = dataItem.Covered_Suffix6_; }
				// The un-numbered name and birth-date fields are copied like the numbered ones:
				// text as it is, and the date through the HasValue pattern.
				if (set.Contains("First_name_")) { row["First_name_"] = dataItem.First_name_; }
				if (set.Contains("Middle_name_")) { row["Middle_name_"] = dataItem.Middle_name_; }
				if (set.Contains("Last_name_")) { row["Last_name_"] = dataItem.Last_name_; }
				if (set.Contains("SSN_TIN_")) { row["SSN_TIN_"] = dataItem.SSN_TIN_; }
				if (set.Contains("Date_of_birth_")) { row["Date_of_birth_"] = dataItem.Date_of_birth_.HasValue ? (object)dataItem.Date_of_birth_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months7_")) { row["Covered_all_12_months7_"] = dataItem.Covered_all_12_months7_.HasValue ? (object)dataItem.Covered_all_12_months7_.Value : DBNull.Value; }
				if (set.Contains("Jan7_")) { row["Jan7_"] = dataItem.Jan7_.HasValue ? (object)dataItem.Jan7_.Value : DBNull.Value; }
				if (set.Contains("Feb7_")) { row["Feb7_"] = dataItem.Feb7_.HasValue ? (object)dataItem.Feb7_.Value : DBNull.Value; }
				if (set.Contains("Mar7_")) { row["Mar7_"] = dataItem.Mar7_.HasValue ? (object)dataItem.Mar7_.Value : DBNull.Value; }
				if (set.Contains("Apr7_")) { row["Apr7_"] = dataItem.Apr7_.HasValue ? (object)dataItem.Apr7_.Value : DBNull.Value; }
				if (set.Contains("May7_")) { row["May7_"] = dataItem.May7_.HasValue ? (object)dataItem.May7_.Value : DBNull.Value; }
				if (set.Contains("Jun7_")) { row["Jun7_"] = dataItem.Jun7_.HasValue ? (object)dataItem.Jun7_.Value : DBNull.Value; }
				if (set.Contains("Jul7_")) { row["Jul7_"] = dataItem.Jul7_.HasValue ? (object)dataItem.Jul7_.Value : DBNull.Value; }
				if (set.Contains("Aug7_")) { row["Aug7_"] = dataItem.Aug7_.HasValue ? (object)dataItem.Aug7_.Value : DBNull.Value; }
				if (set.Contains("Sep7_")) { row["Sep7_"] = dataItem.Sep7_.HasValue ? (object)dataItem.Sep7_.Value : DBNull.Value; }
				if (set.Contains("Oct7_")) { row["Oct7_"] = dataItem.Oct7_.HasValue ? (object)dataItem.Oct7_.Value : DBNull.Value; }
				if (set.Contains("Nov7_")) { row["Nov7_"] = dataItem.Nov7_.HasValue ? (object)dataItem.Nov7_.Value : DBNull.Value; }
				if (set.Contains("Dec7_")) { row["Dec7_"] = dataItem.Dec7_.HasValue ? (object)dataItem.Dec7_.Value : DBNull.Value; }
				if (set.Contains("Jan8_")) { row["Jan8_"] = dataItem.Jan8_.HasValue ? (object)dataItem.Jan8_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months8_")) { row["Covered_all_12_months8_"] = dataItem.Covered_all_12_months8_.HasValue ? (object)dataItem.Covered_all_12_months8_.Value : DBNull.Value; }
				if (set.Contains("Feb8_")) { row["Feb8_"] = dataItem.Feb8_.HasValue ? (object)dataItem.Feb8_.Value : DBNull.Value; }
				if (set.Contains("Mar8_")) { row["Mar8_"] = dataItem.Mar8_.HasValue ? (object)dataItem.Mar8_.Value : DBNull.Value; }
				if (set.Contains("Apr8_")) { row["Apr8_"] = dataItem.Apr8_.HasValue ? (object)dataItem.Apr8_.Value : DBNull.Value; }
				if (set.Contains("May8_")) { row["May8_"] = dataItem.May8_.HasValue ? (object)dataItem.May8_.Value : DBNull.Value; }
				if (set.Contains("Jun8_")) { row["Jun8_"] = dataItem.Jun8_.HasValue ? (object)dataItem.Jun8_.Value : DBNull.Value; }
				if (set.Contains("Jul8_")) { row["Jul8_"] = dataItem.Jul8_.HasValue ? (object)dataItem.Jul8_.Value : DBNull.Value; }
				if (set.Contains("Aug8_")) { row["Aug8_"] = dataItem.Aug8_.HasValue ? (object)dataItem.Aug8_.Value : DBNull.Value; }
				if (set.Contains("Sep8_")) { row["Sep8_"] = dataItem.Sep8_.HasValue ? (object)dataItem.Sep8_.Value : DBNull.Value; }
				if (set.Contains("Oct8_")) { row["Oct8_"] = dataItem.Oct8_.HasValue ? (object)dataItem.Oct8_.Value : DBNull.Value; }
				if (set.Contains("Nov8_")) { row["Nov8_"] = dataItem.Nov8_.HasValue ? (object)dataItem.Nov8_.Value : DBNull.Value; }
				if (set.Contains("Dec8_")) { row["Dec8_"] = dataItem.Dec8_.HasValue ? (object)dataItem.Dec8_.Value : DBNull.Value; }
				if (set.Contains("Jan9_")) { row["Jan9_"] = dataItem.Jan9_.HasValue ? (object)dataItem.Jan9_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months9_")) { row["Covered_all_12_months9_"] = dataItem.Covered_all_12_months9_.HasValue ? (object)dataItem.Covered_all_12_months9_.Value : DBNull.Value; }
				if (set.Contains("Feb9_")) { row["Feb9_"] = dataItem.Feb9_.HasValue ? (object)dataItem.Feb9_.Value : DBNull.Value; }
				if (set.Contains("Mar9_")) { row["Mar9_"] = dataItem.Mar9_.HasValue ? (object)dataItem.Mar9_.Value : DBNull.Value; }
				if (set.Contains("Apr9_")) { row["Apr9_"] = dataItem.Apr9_.HasValue ? (object)dataItem.Apr9_.Value : DBNull.Value; }
				if (set.Contains("May9_")) { row["May9_"] = dataItem.May9_.HasValue ? (object)dataItem.May9_.Value : DBNull.Value; }
				if (set.Contains("Jun9_")) { row["Jun9_"] = dataItem.Jun9_.HasValue ? (object)dataItem.Jun9_.Value : DBNull.Value; }
				if (set.Contains("Jul9_")) { row["Jul9_"] = dataItem.Jul9_.HasValue ? (object)dataItem.Jul9_.Value : DBNull.Value; }
				if (set.Contains("Aug9_")) { row["Aug9_"] = dataItem.Aug9_.HasValue ? (object)dataItem.Aug9_.Value : DBNull.Value; }
				if (set.Contains("Sep9_")) { row["Sep9_"] = dataItem.Sep9_.HasValue ? (object)dataItem.Sep9_.Value : DBNull.Value; }
				if (set.Contains("Oct9_")) { row["Oct9_"] = dataItem.Oct9_.HasValue ? (object)dataItem.Oct9_.Value : DBNull.Value; }
				if (set.Contains("Nov9_")) { row["Nov9_"] = dataItem.Nov9_.HasValue ? (object)dataItem.Nov9_.Value : DBNull.Value; }
				if (set.Contains("Dec9_")) { row["Dec9_"] = dataItem.Dec9_.HasValue ? (object)dataItem.Dec9_.Value : DBNull.Value; }
				if (set.Contains("Jan10_")) { row["Jan10_"] = dataItem.Jan10_.HasValue ? (object)dataItem.Jan10_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months10_")) { row["Covered_all_12_months10_"] = dataItem.Covered_all_12_months10_.HasValue ? (object)dataItem.Covered_all_12_months10_.Value : DBNull.Value; }
				if (set.Contains("Feb10_")) { row["Feb10_"] = dataItem.Feb10_.HasValue ? (object)dataItem.Feb10_.Value : DBNull.Value; }
				if (set.Contains("Mar10_")) { row["Mar10_"] = dataItem.Mar10_.HasValue ? (object)dataItem.Mar10_.Value : DBNull.Value; }
				if (set.Contains("Apr10_")) { row["Apr10_"] = dataItem.Apr10_.HasValue ? (object)dataItem.Apr10_.Value : DBNull.Value; }
				if (set.Contains("Jun10_")) { row["Jun10_"] = dataItem.Jun10_.HasValue ? (object)dataItem.Jun10_.Value : DBNull.Value; }
				if (set.Contains("Jul10_")) { row["Jul10_"] = dataItem.Jul10_.HasValue ? (object)dataItem.Jul10_.Value : DBNull.Value; }
				if (set.Contains("Aug10_")) { row["Aug10_"] = dataItem.Aug10_.HasValue ? (object)dataItem.Aug10_.Value : DBNull.Value; }
				if (set.Contains("Sep10_")) { row["Sep10_"] = dataItem.Sep10_.HasValue ? (object)dataItem.Sep10_.Value : DBNull.Value; }
				if (set.Contains("Oct10_")) { row["Oct10_"] = dataItem.Oct10_.HasValue ? (object)dataItem.Oct10_.Value : DBNull.Value; }
				if (set.Contains("Nov10_")) { row["Nov10_"] = dataItem.Nov10_.HasValue ? (object)dataItem.Nov10_.Value : DBNull.Value; }
				if (set.Contains("Dec10_")) { row["Dec10_"] = dataItem.Dec10_.HasValue ? (object)dataItem.Dec10_.Value : DBNull.Value; }
				if (set.Contains("Jan11_")) { row["Jan11_"] = dataItem.Jan11_.HasValue ? (object)dataItem.Jan11_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months11_")) { row["Covered_all_12_months11_"] = dataItem.Covered_all_12_months11_.HasValue ? (object)dataItem.Covered_all_12_months11_.Value : DBNull.Value; }
				if (set.Contains("Feb11_")) { row["Feb11_"] = dataItem.Feb11_.HasValue ? (object)dataItem.Feb11_.Value : DBNull.Value; }
				if (set.Contains("Mar11_")) { row["Mar11_"] = dataItem.Mar11_.HasValue ? (object)dataItem.Mar11_.Value : DBNull.Value; }
				if (set.Contains("Apr11_")) { row["Apr11_"] = dataItem.Apr11_.HasValue ? (object)dataItem.Apr11_.Value : DBNull.Value; }
				// May10_ is written among the slot 11 values. Its place in this list has no
				// effect, because each value is stored under its own column name.
				if (set.Contains("May10_")) { row["May10_"] = dataItem.May10_.HasValue ? (object)dataItem.May10_.Value : DBNull.Value; }
				if (set.Contains("Jun11_")) { row["Jun11_"] = dataItem.Jun11_.HasValue ? (object)dataItem.Jun11_.Value : DBNull.Value; }
				if (set.Contains("Jul11_")) { row["Jul11_"] = dataItem.Jul11_.HasValue ? (object)dataItem.Jul11_.Value : DBNull.Value; }
				if (set.Contains("Aug11_")) { row["Aug11_"] = dataItem.Aug11_.HasValue ? (object)dataItem.Aug11_.Value : DBNull.Value; }
				if (set.Contains("Sep11_")) { row["Sep11_"] = dataItem.Sep11_.HasValue ? (object)dataItem.Sep11_.Value : DBNull.Value; }
				if (set.Contains("Oct11_")) { row["Oct11_"] = dataItem.Oct11_.HasValue ? (object)dataItem.Oct11_.Value : DBNull.Value; }
				if (set.Contains("Nov11_")) { row["Nov11_"] = dataItem.Nov11_.HasValue ? (object)dataItem.Nov11_.Value : DBNull.Value; }
				if (set.Contains("Dec11_")) { row["Dec11_"] = dataItem.Dec11_.HasValue ? (object)dataItem.Dec11_.Value : DBNull.Value; }
				if (set.Contains("May11_")) { row["May11_"] = dataItem.May11_.HasValue ? (object)dataItem.May11_.Value : DBNull.Value; }
				if (set.Contains("Jan12_")) { row["Jan12_"] = dataItem.Jan12_.HasValue ? (object)dataItem.Jan12_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months12_")) { row["Covered_all_12_months12_"] = dataItem.Covered_all_12_months12_.HasValue ? (object)dataItem.Covered_all_12_months12_.Value : DBNull.Value; }
				if (set.Contains("Feb12_")) { row["Feb12_"] = dataItem.Feb12_.HasValue ? (object)dataItem.Feb12_.Value : DBNull.Value; }
				if (set.Contains("Mar12_")) { row["Mar12_"] = dataItem.Mar12_.HasValue ? (object)dataItem.Mar12_.Value : DBNull.Value; }
				if (set.Contains("Apr12_")) { row["Apr12_"] = dataItem.Apr12_.HasValue ? (object)dataItem.Apr12_.Value : DBNull.Value; }
				if (set.Contains("Jul12_")) { row["Jul12_"] = dataItem.Jul12_.HasValue ? (object)dataItem.Jul12_.Value : DBNull.Value; }
				if (set.Contains("Aug12_")) { row["Aug12_"] = dataItem.Aug12_.HasValue ? (object)dataItem.Aug12_.Value : DBNull.Value; }
				if (set.Contains("Sep12_")) { row["Sep12_"] = dataItem.Sep12_.HasValue ? (object)dataItem.Sep12_.Value : DBNull.Value; }
				if (set.Contains("Oct12_")) { row["Oct12_"] = dataItem.Oct12_.HasValue ? (object)dataItem.Oct12_.Value : DBNull.Value; }
				if (set.Contains("Nov12_")) { row["Nov12_"] = dataItem.Nov12_.HasValue ? (object)dataItem.Nov12_.Value : DBNull.Value; }
				if (set.Contains("Dec12_")) { row["Dec12_"] = dataItem.Dec12_.HasValue ? (object)dataItem.Dec12_.Value : DBNull.Value; }
				if (set.Contains("May12_")) { row["May12_"] = dataItem.May12_.HasValue ? (object)dataItem.May12_.Value : DBNull.Value; }
				if (set.Contains("Jan13_")) { row["Jan13_"] = dataItem.Jan13_.HasValue ? (object)dataItem.Jan13_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months13_")) { row["Covered_all_12_months13_"] = dataItem.Covered_all_12_months13_.HasValue ? (object)dataItem.Covered_all_12_months13_.Value : DBNull.Value; }
				if (set.Contains("Feb13_")) { row["Feb13_"] = dataItem.Feb13_.HasValue ? (object)dataItem.Feb13_.Value : DBNull.Value; }
				if (set.Contains("Apr13_")) { row["Apr13_"] = dataItem.Apr13_.HasValue ? (object)dataItem.Apr13_.Value : DBNull.Value; }
				if (set.Contains("Jun12_")) { row["Jun12_"] = dataItem.Jun12_.HasValue ? (object)dataItem.Jun12_.Value : DBNull.Value; }
				if (set.Contains("Jul13_")) { row["Jul13_"] = dataItem.Jul13_.HasValue ? (object)dataItem.Jul13_.Value : DBNull.Value; }
				if (set.Contains("Aug13_")) { row["Aug13_"] = dataItem.Aug13_.HasValue ? (object)dataItem.Aug13_.Value : DBNull.Value; }
				if (set.Contains("Sep13_")) { row["Sep13_"] = dataItem.Sep13_.HasValue ? (object)dataItem.Sep13_.Value : DBNull.Value; }
				if (set.Contains("Oct13_")) { row["Oct13_"] = dataItem.Oct13_.HasValue ? (object)dataItem.Oct13_.Value : DBNull.Value; }
				if (set.Contains("Nov13_")) { row["Nov13_"] = dataItem.Nov13_.HasValue ? (object)dataItem.Nov13_.Value : DBNull.Value; }
				if (set.Contains("Dec13_")) { row["Dec13_"] = dataItem.Dec13_.HasValue ? (object)dataItem.Dec13_.Value : DBNull.Value; }
				if (set.Contains("May13_")) { row["May13_"] = dataItem.May13_.HasValue ? (object)dataItem.May13_.Value : DBNull.Value; }
				if (set.Contains("Jun13_")) { row["Jun13_"] = dataItem.Jun13_.HasValue ? (object)dataItem.Jun13_.Value : DBNull.Value; }
				if (set.Contains("Jan14_")) { row["Jan14_"] = dataItem.Jan14_.HasValue ? (object)dataItem.Jan14_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months14_")) { row["Covered_all_12_months14_"] = dataItem.Covered_all_12_months14_.HasValue ? (object)dataItem.Covered_all_12_months14_.Value : DBNull.Value; }
				if (set.Contains("Feb14_")) { row["Feb14_"] = dataItem.Feb14_.HasValue ? (object)dataItem.Feb14_.Value : DBNull.Value; }
				if (set.Contains("Mar13_")) { row["Mar13_"] = dataItem.Mar13_.HasValue ? (object)dataItem.Mar13_.Value : DBNull.Value; }
				if (set.Contains("Apr14_")) { row["Apr14_"] = dataItem.Apr14_.HasValue ? (object)dataItem.Apr14_.Value : DBNull.Value; }
				if (set.Contains("Jul14_")) { row["Jul14_"] = dataItem.Jul14_.HasValue ? (object)dataItem.Jul14_.Value : DBNull.Value; }
				if (set.Contains("Aug14_")) { row["Aug14_"] = dataItem.Aug14_.HasValue ? (object)dataItem.Aug14_.Value : DBNull.Value; }
				if (set.Contains("Sep14_")) { row["Sep14_"] = dataItem.Sep14_.HasValue ? (object)dataItem.Sep14_.Value : DBNull.Value; }
				if (set.Contains("Oct14_")) { row["Oct14_"] = dataItem.Oct14_.HasValue ? (object)dataItem.Oct14_.Value : DBNull.Value; }
				if (set.Contains("Nov14_")) { row["Nov14_"] = dataItem.Nov14_.HasValue ? (object)dataItem.Nov14_.Value : DBNull.Value; }
				if (set.Contains("Dec14_")) { row["Dec14_"] = dataItem.Dec14_.HasValue ? (object)dataItem.Dec14_.Value : DBNull.Value; }
				if (set.Contains("May14_")) { row["May14_"] = dataItem.May14_.HasValue ? (object)dataItem.May14_.Value : DBNull.Value; }
				if (set.Contains("Jun14_")) { row["Jun14_"] = dataItem.Jun14_.HasValue ? (object)dataItem.Jun14_.Value : DBNull.Value; }
				if (set.Contains("Mar14_")) { row["Mar14_"] = dataItem.Mar14_.HasValue ? (object)dataItem.Mar14_.Value : DBNull.Value; }
				if (set.Contains("Jan15_")) { row["Jan15_"] = dataItem.Jan15_.HasValue ? (object)dataItem.Jan15_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months15_")) { row["Covered_all_12_months15_"] = dataItem.Covered_all_12_months15_.HasValue ? (object)dataItem.Covered_all_12_months15_.Value : DBNull.Value; }
				if (set.Contains("Feb15_")) { row["Feb15_"] = dataItem.Feb15_.HasValue ? (object)dataItem.Feb15_.Value : DBNull.Value; }
				if (set.Contains("Apr15_")) { row["Apr15_"] = dataItem.Apr15_.HasValue ? (object)dataItem.Apr15_.Value : DBNull.Value; }
				if (set.Contains("Jul15_")) { row["Jul15_"] = dataItem.Jul15_.HasValue ? (object)dataItem.Jul15_.Value : DBNull.Value; }
				if (set.Contains("Aug15_")) { row["Aug15_"] = dataItem.Aug15_.HasValue ? (object)dataItem.Aug15_.Value : DBNull.Value; }
				if (set.Contains("Sep15_")) { row["Sep15_"] = dataItem.Sep15_.HasValue ? (object)dataItem.Sep15_.Value : DBNull.Value; }
				if (set.Contains("Oct15_")) { row["Oct15_"] = dataItem.Oct15_.HasValue ? (object)dataItem.Oct15_.Value : DBNull.Value; }
				if (set.Contains("Nov15_")) { row["Nov15_"] = dataItem.Nov15_.HasValue ? (object)dataItem.Nov15_.Value : DBNull.Value; }
				if (set.Contains("Dec15_")) { row["Dec15_"] = dataItem.Dec15_.HasValue ? (object)dataItem.Dec15_.Value : DBNull.Value; }
				if (set.Contains("May15_")) { row["May15_"] = dataItem.May15_.HasValue ? (object)dataItem.May15_.Value : DBNull.Value; }
				if (set.Contains("Jun15_")) { row["Jun15_"] = dataItem.Jun15_.HasValue ? (object)dataItem.Jun15_.Value : DBNull.Value; }
				if (set.Contains("Mar15_")) { row["Mar15_"] = dataItem.Mar15_.HasValue ? (object)dataItem.Mar15_.Value : DBNull.Value; }
				if (set.Contains("Jan16_")) { row["Jan16_"] = dataItem.Jan16_.HasValue ? (object)dataItem.Jan16_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months16_")) { row["Covered_all_12_months16_"] = dataItem.Covered_all_12_months16_.HasValue ? (object)dataItem.Covered_all_12_months16_.Value : DBNull.Value; }
				if (set.Contains("Feb16_")) { row["Feb16_"] = dataItem.Feb16_.HasValue ? (object)dataItem.Feb16_.Value : DBNull.Value; }
				if (set.Contains("Apr16_")) { row["Apr16_"] = dataItem.Apr16_.HasValue ? (object)dataItem.Apr16_.Value : DBNull.Value; }
				if (set.Contains("Jul16_")) { row["Jul16_"] = dataItem.Jul16_.HasValue ? (object)dataItem.Jul16_.Value : DBNull.Value; }
				if (set.Contains("Aug16_")) { row["Aug16_"] = dataItem.Aug16_.HasValue ? (object)dataItem.Aug16_.Value : DBNull.Value; }
				if (set.Contains("Sep16_")) { row["Sep16_"] = dataItem.Sep16_.HasValue ? (object)dataItem.Sep16_.Value : DBNull.Value; }
				if (set.Contains("Oct16_")) { row["Oct16_"] = dataItem.Oct16_.HasValue ? (object)dataItem.Oct16_.Value : DBNull.Value; }
				if (set.Contains("Nov16_")) { row["Nov16_"] = dataItem.Nov16_.HasValue ? (object)dataItem.Nov16_.Value : DBNull.Value; }
				if (set.Contains("Dec16_")) { row["Dec16_"] = dataItem.Dec16_.HasValue ? (object)dataItem.Dec16_.Value : DBNull.Value; }
				if (set.Contains("May16_")) { row["May16_"] = dataItem.May16_.HasValue ? (object)dataItem.May16_.Value : DBNull.Value; }
				if (set.Contains("Jun16_")) { row["Jun16_"] = dataItem.Jun16_.HasValue ? (object)dataItem.Jun16_.Value : DBNull.Value; }
				if (set.Contains("Mar16_")) { row["Mar16_"] = dataItem.Mar16_.HasValue ? (object)dataItem.Mar16_.Value : DBNull.Value; }
				if (set.Contains("Jan17_")) { row["Jan17_"] = dataItem.Jan17_.HasValue ? (object)dataItem.Jan17_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months17_")) { row["Covered_all_12_months17_"] = dataItem.Covered_all_12_months17_.HasValue ? (object)dataItem.Covered_all_12_months17_.Value : DBNull.Value; }
				if (set.Contains("Feb17_")) { row["Feb17_"] = dataItem.Feb17_.HasValue ? (object)dataItem.Feb17_.Value : DBNull.Value; }
				if (set.Contains("Apr17_")) { row["Apr17_"] = dataItem.Apr17_.HasValue ? (object)dataItem.Apr17_.Value : DBNull.Value; }
				if (set.Contains("Jul17_")) { row["Jul17_"] = dataItem.Jul17_.HasValue ? (object)dataItem.Jul17_.Value : DBNull.Value; }
				if (set.Contains("Aug17_")) { row["Aug17_"] = dataItem.Aug17_.HasValue ? (object)dataItem.Aug17_.Value : DBNull.Value; }
				if (set.Contains("Sep17_")) { row["Sep17_"] = dataItem.Sep17_.HasValue ? (object)dataItem.Sep17_.Value : DBNull.Value; }
				if (set.Contains("Oct17_")) { row["Oct17_"] = dataItem.Oct17_.HasValue ? (object)dataItem.Oct17_.Value : DBNull.Value; }
				if (set.Contains("Nov17_")) { row["Nov17_"] = dataItem.Nov17_.HasValue ? (object)dataItem.Nov17_.Value : DBNull.Value; }
				if (set.Contains("Dec17_")) { row["Dec17_"] = dataItem.Dec17_.HasValue ? (object)dataItem.Dec17_.Value : DBNull.Value; }
				if (set.Contains("May17_")) { row["May17_"] = dataItem.May17_.HasValue ? (object)dataItem.May17_.Value : DBNull.Value; }
				if (set.Contains("Jun17_")) { row["Jun17_"] = dataItem.Jun17_.HasValue ? (object)dataItem.Jun17_.Value : DBNull.Value; }
				if (set.Contains("Mar17_")) { row["Mar17_"] = dataItem.Mar17_.HasValue ? (object)dataItem.Mar17_.Value : DBNull.Value; }
				if (set.Contains("Jan18_")) { row["Jan18_"] = dataItem.Jan18_.HasValue ? (object)dataItem.Jan18_.Value : DBNull.Value; }
				if (set.Contains("Covered_all_12_months18_")) { row["Covered_all_12_months18_"] = dataItem.Covered_all_12_months18_.HasValue ? (object)dataItem.Covered_all_12_months18_.Value : DBNull.Value; }
				if (set.Contains("Feb18_")) { row["Feb18_"] = dataItem.Feb18_.HasValue ? (object)dataItem.Feb18_.Value : DBNull.Value; }
				if (set.Contains("Apr18_")) { row["Apr18_"] = dataItem.Apr18_.HasValue ? (object)dataItem.Apr18_.Value : DBNull.Value; }
				if (set.Contains("Jul18_")) { row["Jul18_"] = dataItem.Jul18_.HasValue ? (object)dataItem.Jul18_.Value : DBNull.Value; }
				if (set.Contains("Aug18_")) { row["Aug18_"] = dataItem.Aug18_.HasValue ? (object)dataItem.Aug18_.Value : DBNull.Value; }
				if (set.Contains("Sep18_")) { row["Sep18_"] = dataItem.Sep18_.HasValue ? (object)dataItem.Sep18_.Value : DBNull.Value; }
				if (set.Contains("Oct18_")) { row["Oct18_"] = dataItem.Oct18_.HasValue ? (object)dataItem.Oct18_.Value : DBNull.Value; }
				if (set.Contains("Nov18_")) { row["Nov18_"] = dataItem.Nov18_.HasValue ? (object)dataItem.Nov18_.Value : DBNull.Value; }
				if (set.Contains("Dec18_")) { row["Dec18_"] = dataItem.Dec18_.HasValue ? (object)dataItem.Dec18_.Value : DBNull.Value; }
				if (set.Contains("May18_")) { row["May18_"] = dataItem.May18_.HasValue ? (object)dataItem.May18_.Value : DBNull.Value; }
				if (set.Contains("Jun18_")) { row["Jun18_"] = dataItem.Jun18_.HasValue ? (object)dataItem.Jun18_.Value : DBNull.Value; }
				if (set.Contains("Mar18_")) { row["Mar18_"] = dataItem.Mar18_.HasValue ? (object)dataItem.Mar18_.Value : DBNull.Value; }
				if (set.Contains("Covered_SSN_TIN7_")) { row["Covered_SSN_TIN7_"] = dataItem.Covered_SSN_TIN7_; }
				if (set.Contains("Covered_DOB7_")) { row["Covered_DOB7_"] = dataItem.Covered_DOB7_.HasValue ? (object)dataItem.Covered_DOB7_.Value : DBNull.Value; }
				if (set.Contains("Covered_DOB8_")) { row["Covered_DOB8_"] = dataItem.Covered_DOB8_.HasValue ? (object)dataItem.Covered_DOB8_.Value : DBNull.Value; }
				if (set.Contains("Covered_SSN_TIN8_")) { row["Covered_SSN_TIN8_"] = dataItem.Covered_SSN_TIN8_; }
				if (set.Contains("Covered_DOB9_")) { row["Covered_DOB9_"] = dataItem.Covered_DOB9_.HasValue ? (object)dataItem.Covered_DOB9_.Value : DBNull.Value; }
				if (set.Contains("Covered_SSN_TIN9_")) { row["Covered_SSN_TIN9_"] = dataItem.Covered_SSN_TIN9_; }
				if (set.Contains("Covered_SSN_TIN10_")) { row["Covered_SSN_TIN10_"] = dataItem.Covered_SSN_TIN10_; }
				if (set.Contains("Covered_DOB10_")) { row["Covered_DOB10_"] = dataItem.Covered_DOB10_.HasValue ? (object)dataItem.Covered_DOB10_.Value : DBNull.Value; }
				if (set.Contains("Covered_DOB11_")) { row["Covered_DOB11_"] = dataItem.Covered_DOB11_.HasValue ? (object)dataItem.Covered_DOB11_.Value : DBNull.Value; }
				if (set.Contains("Covered_SSN_TIN11_")) { row["Covered_SSN_TIN11_"] = dataItem.Covered_SSN_TIN11_; }
				if (set.Contains("Covered_DOB12_")) { row["Covered_DOB12_"] = dataItem.Covered_DOB12_.HasValue ? (object)dataItem.Covered_DOB12_.Value : DBNull.Value; }
				if (set.Contains("Covered_SSN_TIN12_")) { row["Covered_SSN_TIN12_"] = dataItem.Covered_SSN_TIN12_; }
				if (set.Contains("Covered_SSN_TIN13_")) { row["Covered_SSN_TIN13_"] = dataItem.Covered_SSN_TIN13_; }
				if (set.Contains("Covered_DOB13_")) { row["Covered_DOB13_"] = dataItem.Covered_DOB13_.HasValue ? (object)dataItem.Covered_DOB13_.Value : DBNull.Value; }
				if (set.Contains("Covered_SSN_TIN14_")) { row["Covered_SSN_TIN14_"] = dataItem.Covered_SSN_TIN14_; }
				if (set.Contains("Covered_DOB14_")) { row["Covered_DOB14_"] = dataItem.Covered_DOB14_.HasValue ? (object)dataItem.Covered_DOB14_.Value : DBNull.Value; }
				if (set.Contains("Covered_SSN_TIN15_")) { row["Covered_SSN_TIN15_"] = dataItem.Covered_SSN_TIN15_; }
				if (set.Contains("Covered_DOB15_")) { row["Covered_DOB15_"] = dataItem.Covered_DOB15_.HasValue ? (object)dataItem.Covered_DOB15_.Value : DBNull.Value; }
				if (set.Contains("Covered_DOB16_")) { row["Covered_DOB16_"] = dataItem.Covered_DOB16_.HasValue ? (object)dataItem.Covered_DOB16_.Value : DBNull.Value; }
				if (set.Contains("Covered_SSN_TIN16_")) { row["Covered_SSN_TIN16_"] = dataItem.Covered_SSN_TIN16_; }
				if (set.Contains("Covered_DOB17_")) { row["Covered_DOB17_"] = dataItem.Covered_DOB17_.HasValue ? (object)dataItem.Covered_DOB17_.Value : DBNull.Value; }
				if (set.Contains("Covered_SSN_TIN17_")) { row["Covered_SSN_TIN17_"] = dataItem.Covered_SSN_TIN17_; }
				if (set.Contains("Covered_SSN_TIN18_")) { row["Covered_SSN_TIN18_"] = dataItem.Covered_SSN_TIN18_; }
				if (set.Contains("Covered_DOB18_")) { row["Covered_DOB18_"] = dataItem.Covered_DOB18_.HasValue ? (object)dataItem.Covered_DOB18_.Value : DBNull.Value; }
				if (set.Contains("Covered_FirstName7_")) { row["Covered_FirstName7_"] = dataItem.Covered_FirstName7_; }
				if (set.Contains("Covered_MiddleInitial7_")) { row["Covered_MiddleInitial7_"] = dataItem.Covered_MiddleInitial7_; }
				if (set.Contains("Covered_LastName7_")) { row["Covered_LastName7_"] = dataItem.Covered_LastName7_; }
				if (set.Contains("Covered_LastName8_")) { row["Covered_LastName8_"] = dataItem.Covered_LastName8_; }
				if (set.Contains("Covered_MiddleInitial8_")) { row["Covered_MiddleInitial8_"] = dataItem.Covered_MiddleInitial8_; }
				if (set.Contains("Covered_FirstName8_")) { row["Covered_FirstName8_"] = dataItem.Covered_FirstName8_; }
				if (set.Contains("Covered_LastName9_")) { row["Covered_LastName9_"] = dataItem.Covered_LastName9_; }
				if (set.Contains("Covered_MiddleInitial9_")) { row["Covered_MiddleInitial9_"] = dataItem.Covered_MiddleInitial9_; }
				if (set.Contains("Covered_FirstName9_")) { row["Covered_FirstName9_"] = dataItem.Covered_FirstName9_; }
				if (set.Contains("Covered_LastName10_")) { row["Covered_LastName10_"] = dataItem.Covered_LastName10_; }
				if (set.Contains("Covered_MiddleInitial10_")) { row["Covered_MiddleInitial10_"] = dataItem.Covered_MiddleInitial10_; }
				if (set.Contains("Covered_FirstName10_")) { row["Covered_FirstName10_"] = dataItem.Covered_FirstName10_; }
				if (set.Contains("Covered_LastName11_")) { row["Covered_LastName11_"] = dataItem.Covered_LastName11_; }
				if (set.Contains("Covered_MiddleInitial11_")) { row["Covered_MiddleInitial11_"] = dataItem.Covered_MiddleInitial11_; }
				if (set.Contains("Covered_FirstName11_")) { row["Covered_FirstName11_"] = dataItem.Covered_FirstName11_; }
				if (set.Contains("Covered_LastName12_")) { row["Covered_LastName12_"] = dataItem.Covered_LastName12_; }
				if (set.Contains("Covered_MiddleInitial12_")) { row["Covered_MiddleInitial12_"] = dataItem.Covered_MiddleInitial12_; }
				if (set.Contains("Covered_FirstName12_")) { row["Covered_FirstName12_"] = dataItem.Covered_FirstName12_; }
				if (set.Contains("Covered_LastName13_")) { row["Covered_LastName13_"] = dataItem.Covered_LastName13_; }
				if (set.Contains("Covered_MiddleInitial13_")) { row["Covered_MiddleInitial13_"] = dataItem.Covered_MiddleInitial13_; }
				if (set.Contains("Covered_FirstName13_")) { row["Covered_FirstName13_"] = dataItem.Covered_FirstName13_; }
				if (set.Contains("Covered_LastName14_")) { row["Covered_LastName14_"] = dataItem.Covered_LastName14_; }
				if (set.Contains("Covered_MiddleInitial14_")) { row["Covered_MiddleInitial14_"] = dataItem.Covered_MiddleInitial14_; }
				if (set.Contains("Covered_FirstName14_")) { row["Covered_FirstName14_"] = dataItem.Covered_FirstName14_; }
				if (set.Contains("Covered_LastName15_")) { row["Covered_LastName15_"] = dataItem.Covered_LastName15_; }
				if (set.Contains("Covered_MiddleInitial15_")) { row["Covered_MiddleInitial15_"] = dataItem.Covered_MiddleInitial15_; }
				if (set.Contains("Covered_FirstName15_")) { row["Covered_FirstName15_"] = dataItem.Covered_FirstName15_; }
				if (set.Contains("Covered_LastName16_")) { row["Covered_LastName16_"] = dataItem.Covered_LastName16_; }
				if (set.Contains("Covered_MiddleInitial16_")) { row["Covered_MiddleInitial16_"] = dataItem.Covered_MiddleInitial16_; }
				if (set.Contains("Covered_FirstName16_")) { row["Covered_FirstName16_"] = dataItem.Covered_FirstName16_; }
				if (set.Contains("Covered_LastName17_")) { row["Covered_LastName17_"] = dataItem.Covered_LastName17_; }
				if (set.Contains("Covered_MiddleInitial17_")) { row["Covered_MiddleInitial17_"] = dataItem.Covered_MiddleInitial17_; }
				if (set.Contains("Covered_FirstName17_")) { row["Covered_FirstName17_"] = dataItem.Covered_FirstName17_; }
				if (set.Contains("Covered_LastName18_")) { row["Covered_LastName18_"] = dataItem.Covered_LastName18_; }
				if (set.Contains("Covered_MiddleInitial18_")) { row["Covered_MiddleInitial18_"] = dataItem.Covered_MiddleInitial18_; }
				if (set.Contains("Covered_FirstName18_")) { row["Covered_FirstName18_"] = dataItem.Covered_FirstName18_; }
				if (set.Contains("Covered_Suffix7_")) { row["Covered_Suffix7_"] = dataItem.Covered_Suffix7_; }
				if (set.Contains("Covered_Suffix8_")) { row["Covered_Suffix8_"] = dataItem.Covered_Suffix8_; }
				if (set.Contains("Covered_Suffix9_")) { row["Covered_Suffix9_"] = dataItem.Covered_Suffix9_; }
				if (set.Contains("Covered_Suffix10_")) { row["Covered_Suffix10_"] = dataItem.Covered_Suffix10_; }
				if (set.Contains("Covered_Suffix11_")) { row["Covered_Suffix11_"] = dataItem.Covered_Suffix11_; }
				if (set.Contains("Covered_Suffix12_")) { row["Covered_Suffix12_"] = dataItem.Covered_Suffix12_; }
				if (set.Contains("Covered_Suffix13_")) { row["Covered_Suffix13_"] = dataItem.Covered_Suffix13_; }
				if (set.Contains("Covered_Suffix14_")) { row["Covered_Suffix14_"] = dataItem.Covered_Suffix14_; }
				if (set.Contains("Covered_Suffix15_")) { row["Covered_Suffix15_"] = dataItem.Covered_Suffix15_; }
				if (set.Contains("Covered_Suffix16_")) { row["Covered_Suffix16_"] = dataItem.Covered_Suffix16_; }
				if (set.Contains("Covered_Suffix17_")) { row["Covered_Suffix17_"] = dataItem.Covered_Suffix17_; }
				if (set.Contains("Covered_Suffix18_")) { row["Covered_Suffix18_"] = dataItem.Covered_Suffix18_; }
				// Contact and address text for the Responsible and Employer parties is copied
				// without checks.
				if (set.Contains("Responsible_Address_")) { row["Responsible_Address_"] = dataItem.Responsible_Address_; }
				if (set.Contains("Employer_Address_")) { row["Employer_Address_"] = dataItem.Employer_Address_; }
				if (set.Contains("Responsible_Address_2_")) { row["Responsible_Address_2_"] = dataItem.Responsible_Address_2_; }
				if (set.Contains("Responsible_Phone_")) { row["Responsible_Phone_"] = dataItem.Responsible_Phone_; }
				if (set.Contains("Responsible_Email_")) { row["Responsible_Email_"] = dataItem.Responsible_Email_; }
				if (set.Contains("Employer_Address_2_")) { row["Employer_Address_2_"] = dataItem.Employer_Address_2_; }
				if (set.Contains("Employer_Phone_")) { row["Employer_Phone_"] = dataItem.Employer_Phone_; }
				if (set.Contains("Employer_Email_")) { row["Employer_Email_"] = dataItem.Employer_Email_; }
				if (set.Contains("Suffix_")) { row["Suffix_"] = dataItem.Suffix_; }
				if (set.Contains("Employer_ZIP_code_")) { row["Employer_ZIP_code_"] = dataItem.Employer_ZIP_code_; }
				if (set.Contains("Employer_Country_code_")) { row["Employer_Country_code_"] = dataItem.Employer_Country_code_; }
				if (set.Contains("Responsible_Zipcode_")) { row["Responsible_Zipcode_"] = dataItem.Responsible_Zipcode_; }
				if (set.Contains("Responsible_Country_code_")) { row["Responsible_Country_code_"] = dataItem.Responsible_Country_code_; }
				if (set.Contains("Issuer_Zipcode_")) { row["Issuer_Zipcode_"] = dataItem.Issuer_Zipcode_; }
				if (set.Contains("Issuer_Country_code_")) { row["Issuer_Country_code_"] = dataItem.Issuer_Country_code_; }
				if (set.Contains("Responsible_City_town_")) { row["Responsible_City_town_"] = dataItem.Responsible_City_town_; }
				// A value this class knows but the table type lacks is skipped, so it is neither
				// sent nor stored.
				if (set.Contains("Origin_health_cover_")) { row["Origin_health_cover_"] = dataItem.Origin_health_cover_; }
				// The row joins the table only here, after every value has been set; a row from
				// NewRow that is never added is not sent.
				table.Rows.Add(row);
			}
			// SqlClient serializes the returned table into @rows.
			return table;
		}

		private string GetInsertSql()
		{
			// A column appears only if the table type has it. The target table must also have
			// every such column, or the statement fails when it runs.
			var set = GetColumnSet();
			// Id opens both lists unconditionally, so even when no other column is shared, both
			// trims below leave a valid [Id].
			string columnNameSection = "INSERT INTO [Forms2020].[1095-B] ([Id], ";
			// The leading ") " closes the column list, so the two strings concatenate into one
			// statement.
			string selectSection = ") SELECT [Id], ";
			// Each line appends the same bracketed name to both lists. Keeping them paired is what
			// puts each inserted value into its own column. The brackets let names that are
			// reserved words or start with a digit be used as identifiers.
			if (set.Contains("Void_")) { columnNameSection += "[Void_], "; selectSection += "[Void_], "; }
			if (set.Contains("Responsible_State_province_")) { columnNameSection += "[Responsible_State_province_], "; selectSection += "[Responsible_State_province_], "; }
			if (set.Contains("Employer_Name_")) { columnNameSection += "[Employer_Name_], "; selectSection += "[Employer_Name_], "; }
			if (set.Contains("Employer_ID_EIN_")) { columnNameSection += "[Employer_ID_EIN_], "; selectSection += "[Employer_ID_EIN_], "; }
			if (set.Contains("Employer_City_town_")) { columnNameSection += "[Employer_City_town_], "; selectSection += "[Employer_City_town_], "; }
			if (set.Contains("Employer_State_province_")) { columnNameSection += "[Employer_State_province_], "; selectSection += "[Employer_State_province_], "; }
			if (set.Contains("Issuer_Name_")) { columnNameSection += "[Issuer_Name_], "; selectSection += "[Issuer_Name_], "; }
			if (set.Contains("Issuer_EIN_")) { columnNameSection += "[Issuer_EIN_], "; selectSection += "[Issuer_EIN_], "; }
			if (set.Contains("Issuer_Telephone_")) { columnNameSection += "[Issuer_Telephone_], "; selectSection += "[Issuer_Telephone_], "; }
			if (set.Contains("Issuer_Address_")) { columnNameSection += "[Issuer_Address_], "; selectSection += "[Issuer_Address_], "; }
			if (set.Contains("Issuer_City_town_")) { columnNameSection += "[Issuer_City_town_], "; selectSection += "[Issuer_City_town_], "; }
			if (set.Contains("Issuer_State_province_")) { columnNameSection += "[Issuer_State_province_], "; selectSection += "[Issuer_State_province_], "; }
			// This order follows neither the table type nor the table. It only has to match
			// between the two lists, and each line guarantees that.
			if (set.Contains("Covered_all_12_months1_")) { columnNameSection += "[Covered_all_12_months1_], "; selectSection += "[Covered_all_12_months1_], "; }
			if (set.Contains("Covered_DOB1_")) { columnNameSection += "[Covered_DOB1_], "; selectSection += "[Covered_DOB1_], "; }
			if (set.Contains("Feb1_")) { columnNameSection += "[Feb1_], "; selectSection += "[Feb1_], "; }
			if (set.Contains("Nov1_")) { columnNameSection += "[Nov1_], "; selectSection += "[Nov1_], "; }
			if (set.Contains("Apr2_")) { columnNameSection += "[Apr2_], "; selectSection += "[Apr2_], "; }
			if (set.Contains("Covered_SSN_TIN3_")) { columnNameSection += "[Covered_SSN_TIN3_], "; selectSection += "[Covered_SSN_TIN3_], "; }
			if (set.Contains("Covered_SSN_TIN5_")) { columnNameSection += "[Covered_SSN_TIN5_], "; selectSection += "[Covered_SSN_TIN5_], "; }
			if (set.Contains("Corrected_")) { columnNameSection += "[Corrected_], "; selectSection += "[Corrected_], "; }
			if (set.Contains("Covered_MiddleInitial1_")) { columnNameSection += "[Covered_MiddleInitial1_], "; selectSection += "[Covered_MiddleInitial1_], "; }
			if (set.Contains("Covered_SSN_TIN1_")) { columnNameSection += "[Covered_SSN_TIN1_], "; selectSection += "[Covered_SSN_TIN1_], "; }
			if (set.Contains("Covered_FirstName1_")) { columnNameSection += "[Covered_FirstName1_], "; selectSection += "[Covered_FirstName1_], "; }
			if (set.Contains("Covered_LastName1_")) { columnNameSection += "[Covered_LastName1_], "; selectSection += "[Covered_LastName1_], "; }
			if (set.Contains("Covered_SSN_TIN2_")) { columnNameSection += "[Covered_SSN_TIN2_], "; selectSection += "[Covered_SSN_TIN2_], "; }
			if (set.Contains("Covered_SSN_TIN4_")) { columnNameSection += "[Covered_SSN_TIN4_], "; selectSection += "[Covered_SSN_TIN4_], "; }
			if (set.Contains("Covered_SSN_TIN6_")) { columnNameSection += "[Covered_SSN_TIN6_], "; selectSection += "[Covered_SSN_TIN6_], "; }
			if (set.Contains("Covered_DOB2_")) { columnNameSection += "[Covered_DOB2_], "; selectSection += "[Covered_DOB2_], "; }
			if (set.Contains("Covered_DOB4_")) { columnNameSection += "[Covered_DOB4_], "; selectSection += "[Covered_DOB4_], "; }
			if (set.Contains("Covered_DOB6_")) { columnNameSection += "[Covered_DOB6_], "; selectSection += "[Covered_DOB6_], "; }
			if (set.Contains("Covered_all_12_months2_")) { columnNameSection += "[Covered_all_12_months2_], "; selectSection += "[Covered_all_12_months2_], "; }
			if (set.Contains("Covered_all_12_months3_")) { columnNameSection += "[Covered_all_12_months3_], "; selectSection += "[Covered_all_12_months3_], "; }
			if (set.Contains("Covered_all_12_months4_")) { columnNameSection += "[Covered_all_12_months4_], "; selectSection += "[Covered_all_12_months4_], "; }
			if (set.Contains("Covered_all_12_months5_")) { columnNameSection += "[Covered_all_12_months5_], "; selectSection += "[Covered_all_12_months5_], "; }
			if (set.Contains("Covered_all_12_months6_")) { columnNameSection += "[Covered_all_12_months6_], "; selectSection += "[Covered_all_12_months6_], "; }
			if (set.Contains("Jan1_")) { columnNameSection += "[Jan1_], "; selectSection += "[Jan1_], "; }
			if (set.Contains("Mar1_")) { columnNameSection += "[Mar1_], "; selectSection += "[Mar1_], "; }
			if (set.Contains("Apr1_")) { columnNameSection += "[Apr1_], "; selectSection += "[Apr1_], "; }
			if (set.Contains("May1_")) { columnNameSection += "[May1_], "; selectSection += "[May1_], "; }
			if (set.Contains("Jun1_")) { columnNameSection += "[Jun1_], "; selectSection += "[Jun1_], "; }
			if (set.Contains("Jul1_")) { columnNameSection += "[Jul1_], "; selectSection += "[Jul1_], "; }
			if (set.Contains("Aug1_")) { columnNameSection += "[Aug1_], "; selectSection += "[Aug1_], "; }
			if (set.Contains("Sep1_")) { columnNameSection += "[Sep1_], "; selectSection += "[Sep1_], "; }
			if (set.Contains("Oct1_")) { columnNameSection += "[Oct1_], "; selectSection += "[Oct1_], "; }
			if (set.Contains("Dec1_")) { columnNameSection += "[Dec1_], "; selectSection += "[Dec1_], "; }
			if (set.Contains("Feb2_")) { columnNameSection += "[Feb2_], "; selectSection += "[Feb2_], "; }
			if (set.Contains("Nov2_")) { columnNameSection += "[Nov2_], "; selectSection += "[Nov2_], "; }
			if (set.Contains("Jan2_")) { columnNameSection += "[Jan2_], "; selectSection += "[Jan2_], "; }
			if (set.Contains("Mar2_")) { columnNameSection += "[Mar2_], "; selectSection += "[Mar2_], "; }
			if (set.Contains("May2_")) { columnNameSection += "[May2_], "; selectSection += "[May2_], "; }
			if (set.Contains("Jun2_")) { columnNameSection += "[Jun2_], "; selectSection += "[Jun2_], "; }
			if (set.Contains("Jul2_")) { columnNameSection += "[Jul2_], "; selectSection += "[Jul2_], "; }
			if (set.Contains("Aug2_")) { columnNameSection += "[Aug2_], "; selectSection += "[Aug2_], "; }
			if (set.Contains("Sep2_")) { columnNameSection += "[Sep2_], "; selectSection += "[Sep2_], "; }
			if (set.Contains("Oct2_")) { columnNameSection += "[Oct2_], "; selectSection += "[Oct2_], "; }
			if (set.Contains("Dec2_")) { columnNameSection += "[Dec2_], "; selectSection += "[Dec2_], "; }
			if (set.Contains("Covered_MiddleInitial2_")) { columnNameSection += "[Covered_MiddleInitial2_], "; selectSection += "[Covered_MiddleInitial2_], "; }
			if (set.Contains("Covered_MiddleInitial3_")) { columnNameSection += "[Covered_MiddleInitial3_], "; selectSection += "[Covered_MiddleInitial3_], "; }
			if (set.Contains("Covered_DOB3_")) { columnNameSection += "[Covered_DOB3_], "; selectSection += "[Covered_DOB3_], "; }
			if (set.Contains("Mar3_")) { columnNameSection += "[Mar3_], "; selectSection += "[Mar3_], "; }
			if (set.Contains("Apr3_")) { columnNameSection += "[Apr3_], "; selectSection += "[Apr3_], "; }
			if (set.Contains("Feb3_")) { columnNameSection += "[Feb3_], "; selectSection += "[Feb3_], "; }
			if (set.Contains("Nov3_")) { columnNameSection += "[Nov3_], "; selectSection += "[Nov3_], "; }
			if (set.Contains("Jan3_")) { columnNameSection += "[Jan3_], "; selectSection += "[Jan3_], "; }
			if (set.Contains("May3_")) { columnNameSection += "[May3_], "; selectSection += "[May3_], "; }
			if (set.Contains("Jun3_")) { columnNameSection += "[Jun3_], "; selectSection += "[Jun3_], "; }
			if (set.Contains("Jul3_")) { columnNameSection += "[Jul3_], "; selectSection += "[Jul3_], "; }
			if (set.Contains("Aug3_")) { columnNameSection += "[Aug3_], "; selectSection += "[Aug3_], "; }
			if (set.Contains("Sep3_")) { columnNameSection += "[Sep3_], "; selectSection += "[Sep3_], "; }
			if (set.Contains("Oct3_")) { columnNameSection += "[Oct3_], "; selectSection += "[Oct3_], "; }
			if (set.Contains("Dec3_")) { columnNameSection += "[Dec3_], "; selectSection += "[Dec3_], "; }
			if (set.Contains("Covered_MiddleInitial4_")) { columnNameSection += "[Covered_MiddleInitial4_], "; selectSection += "[Covered_MiddleInitial4_], "; }
			if (set.Contains("Mar4_")) { columnNameSection += "[Mar4_], "; selectSection += "[Mar4_], "; }
			if (set.Contains("Apr4_")) { columnNameSection += "[Apr4_], "; selectSection += "[Apr4_], "; }
			if (set.Contains("Feb4_")) { columnNameSection += "[Feb4_], "; selectSection += "[Feb4_], "; }
			if (set.Contains("Nov4_")) { columnNameSection += "[Nov4_], "; selectSection += "[Nov4_], "; }
			if (set.Contains("Jan4_")) { columnNameSection += "[Jan4_], "; selectSection += "[Jan4_], "; }
			if (set.Contains("May4_")) { columnNameSection += "[May4_], "; selectSection += "[May4_], "; }
			if (set.Contains("Jun4_")) { columnNameSection += "[Jun4_], "; selectSection += "[Jun4_], "; }
			if (set.Contains("Jul4_")) { columnNameSection += "[Jul4_], "; selectSection += "[Jul4_], "; }
			if (set.Contains("Aug4_")) { columnNameSection += "[Aug4_], "; selectSection += "[Aug4_], "; }
			if (set.Contains("Sep4_")) { columnNameSection += "[Sep4_], "; selectSection += "[Sep4_], "; }
			if (set.Contains("Oct4_")) { columnNameSection += "[Oct4_], "; selectSection += "[Oct4_], "; }
			if (set.Contains("Dec4_")) { columnNameSection += "[Dec4_], "; selectSection += "[Dec4_], "; }
			if (set.Contains("Covered_MiddleInitial5_")) { columnNameSection += "[Covered_MiddleInitial5_], "; selectSection += "[Covered_MiddleInitial5_], "; }
			if (set.Contains("Covered_DOB5_")) { columnNameSection += "[Covered_DOB5_], "; selectSection += "[Covered_DOB5_], "; }
			if (set.Contains("Mar5_")) { columnNameSection += "[Mar5_], "; selectSection += "[Mar5_], "; }
			if (set.Contains("Apr5_")) { columnNameSection += "[Apr5_], "; selectSection += "[Apr5_], "; }
			if (set.Contains("Feb5_")) { columnNameSection += "[Feb5_], "; selectSection += "[Feb5_], "; }
			if (set.Contains("Nov5_")) { columnNameSection += "[Nov5_], "; selectSection += "[Nov5_], "; }
			if (set.Contains("Jan5_")) { columnNameSection += "[Jan5_], "; selectSection += "[Jan5_], "; }
			if (set.Contains("May5_")) { columnNameSection += "[May5_], "; selectSection += "[May5_], "; }
			if (set.Contains("Jun5_")) { columnNameSection += "[Jun5_], "; selectSection += "[Jun5_], "; }
			if (set.Contains("Jul5_")) { columnNameSection += "[Jul5_], "; selectSection += "[Jul5_], "; }
			if (set.Contains("Aug5_")) { columnNameSection += "[Aug5_], "; selectSection += "[Aug5_], "; }
			if (set.Contains("Sep5_")) { columnNameSection += "[Sep5_], "; selectSection += "[Sep5_], "; }
			if (set.Contains("Oct5_")) { columnNameSection += "[Oct5_], "; selectSection += "[Oct5_], "; }
			if (set.Contains("Dec5_")) { columnNameSection += "[Dec5_], "; selectSection += "[Dec5_], "; }
			if (set.Contains("Mar6_")) { columnNameSection += "[Mar6_], "; selectSection += "[Mar6_], "; }
			if (set.Contains("Apr6_")) { columnNameSection += "[Apr6_], "; selectSection += "[Apr6_], "; }
			if (set.Contains("Feb6_")) { columnNameSection += "[Feb6_], "; selectSection += "[Feb6_], "; }
			if (set.Contains("Nov6_")) { columnNameSection += "[Nov6_], "; selectSection += "[Nov6_], "; }
			if (set.Contains("Jan6_")) { columnNameSection += "[Jan6_], "; selectSection += "[Jan6_], "; }
			if (set.Contains("May6_")) { columnNameSection += "[May6_], "; selectSection += "[May6_], "; }
			if (set.Contains("Jun6_")) { columnNameSection += "[Jun6_], "; selectSection += "[Jun6_], "; }
			if (set.Contains("Jul6_")) { columnNameSection += "[Jul6_], "; selectSection += "[Jul6_], "; }
			if (set.Contains("Aug6_")) { columnNameSection += "[Aug6_], "; selectSection += "[Aug6_], "; }
			if (set.Contains("Sep6_")) { columnNameSection += "[Sep6_], "; selectSection += "[Sep6_], "; }
			if (set.Contains("Oct6_")) { columnNameSection += "[Oct6_], "; selectSection += "[Oct6_], "; }
			if (set.Contains("Dec6_")) { columnNameSection += "[Dec6_], "; selectSection += "[Dec6_], "; }
			if (set.Contains("Covered_FirstName2_")) { columnNameSection += "[Covered_FirstName2_], "; selectSection += "[Covered_FirstName2_], "; }
			if (set.Contains("Covered_LastName2_")) { columnNameSection += "[Covered_LastName2_], "; selectSection += "[Covered_LastName2_], "; }
			if (set.Contains("Covered_FirstName3_")) { columnNameSection += "[Covered_FirstName3_], "; selectSection += "[Covered_FirstName3_], "; }
			if (set.Contains("Covered_LastName3_")) { columnNameSection += "[Covered_LastName3_], "; selectSection += "[Covered_LastName3_], "; }
			if (set.Contains("Covered_LastName4_")) { columnNameSection += "[Covered_LastName4_], "; selectSection += "[Covered_LastName4_], "; }
			if (set.Contains("Covered_FirstName4_")) { columnNameSection += "[Covered_FirstName4_], "; selectSection += "[Covered_FirstName4_], "; }
			if (set.Contains("Covered_LastName5_")) { columnNameSection += "[Covered_LastName5_], "; selectSection += "[Covered_LastName5_], "; }
			if (set.Contains("Covered_FirstName5_")) { columnNameSection += "[Covered_FirstName5_], "; selectSection += "[Covered_FirstName5_], "; }
			if (set.Contains("Covered_FirstName6_")) { columnNameSection += "[Covered_FirstName6_], "; selectSection += "[Covered_FirstName6_], "; }
			if (set.Contains("Covered_LastName6_")) { columnNameSection += "[Covered_LastName6_], "; selectSection += "[Covered_LastName6_], "; }
			if (set.Contains("Covered_Suffix1_")) { columnNameSection += "[Covered_Suffix1_], "; selectSection += "[Covered_Suffix1_], "; }
			if (set.Contains("Covered_Suffix2_")) { columnNameSection += "[Covered_Suffix2_], "; selectSection += "[Covered_Suffix2_], "; }
			if (set.Contains("Covered_Suffix3_")) { columnNameSection += "[Covered_Suffix3_], "; selectSection += "[Covered_Suffix3_], "; }
			if (set.Contains("Covered_Suffix4_")) { columnNameSection += "[Covered_Suffix4_], "; selectSection += "[Covered_Suffix4_], "; }
			if (set.Contains("Covered_Suffix5_")) { columnNameSection += "[Covered_Suffix5_], "; selectSection += "[Covered_Suffix5_], "; }
			if (set.Contains("Covered_MiddleInitial6_")) { columnNameSection += "[Covered_MiddleInitial6_], "; selectSection += "[Covered_MiddleInitial6_], "; }
			if (set.Contains("Covered_Suffix6_")) { columnNameSection += "[Covered_Suffix6_], "; selectSection += "[Covered_Suffix6_], "; }
			// The un-numbered name, identification number and birth-date columns are inserted like
			// the rest.
			if (set.Contains("First_name_")) { columnNameSection += "[First_name_], "; selectSection += "[First_name_], "; }
			if (set.Contains("Middle_name_")) { columnNameSection += "[Middle_name_], "; selectSection += "[Middle_name_], "; }
			if (set.Contains("Last_name_")) { columnNameSection += "[Last_name_], "; selectSection += "[Last_name_], "; }
			if (set.Contains("SSN_TIN_")) { columnNameSection += "[SSN_TIN_], "; selectSection += "[SSN_TIN_], "; }
			if (set.Contains("Date_of_birth_")) { columnNameSection += "[Date_of_birth_], "; selectSection += "[Date_of_birth_], "; }
			if (set.Contains("Covered_all_12_months7_")) { columnNameSection += "[Covered_all_12_months7_], "; selectSection += "[Covered_all_12_months7_], "; }
			if (set.Contains("Jan7_")) { columnNameSection += "[Jan7_], "; selectSection += "[Jan7_], "; }
			if (set.Contains("Feb7_")) { columnNameSection += "[Feb7_], "; selectSection += "[Feb7_], "; }
			if (set.Contains("Mar7_")) { columnNameSection += "[Mar7_], "; selectSection += "[Mar7_], "; }
			if (set.Contains("Apr7_")) { columnNameSection += "[Apr7_], "; selectSection += "[Apr7_], "; }
			if (set.Contains("May7_")) { columnNameSection += "[May7_], "; selectSection += "[May7_], "; }
			if (set.Contains("Jun7_")) { columnNameSection += "[Jun7_], "; selectSection += "[Jun7_], "; }
			if (set.Contains("Jul7_")) { columnNameSection += "[Jul7_], "; selectSection += "[Jul7_], "; }
			if (set.Contains("Aug7_")) { columnNameSection += "[Aug7_], "; selectSection += "[Aug7_], "; }
			if (set.Contains("Sep7_")) { columnNameSection += "[Sep7_], "; selectSection += "[Sep7_], "; }
			if (set.Contains("Oct7_")) { columnNameSection += "[Oct7_], "; selectSection += "[Oct7_], "; }
			if (set.Contains("Nov7_")) { columnNameSection += "[Nov7_], "; selectSection += "[Nov7_], "; }
			if (set.Contains("Dec7_")) { columnNameSection += "[Dec7_], "; selectSection += "[Dec7_], "; }
			if (set.Contains("Jan8_")) { columnNameSection += "[Jan8_], "; selectSection += "[Jan8_], "; }
			if (set.Contains("Covered_all_12_months8_")) { columnNameSection += "[Covered_all_12_months8_], "; selectSection += "[Covered_all_12_months8_], "; }
			if (set.Contains("Feb8_")) { columnNameSection += "[Feb8_], "; selectSection += "[Feb8_], "; }
			if (set.Contains("Mar8_")) { columnNameSection += "[Mar8_], "; selectSection += "[Mar8_], "; }
			if (set.Contains("Apr8_")) { columnNameSection += "[Apr8_], "; selectSection += "[Apr8_], "; }
			if (set.Contains("May8_")) { columnNameSection += "[May8_], "; selectSection += "[May8_], "; }
			if (set.Contains("Jun8_")) { columnNameSection += "[Jun8_], "; selectSection += "[Jun8_], "; }
			if (set.Contains("Jul8_")) { columnNameSection += "[Jul8_], "; selectSection += "[Jul8_], "; }
			if (set.Contains("Aug8_")) { columnNameSection += "[Aug8_], "; selectSection += "[Aug8_], "; }
			if (set.Contains("Sep8_")) { columnNameSection += "[Sep8_], "; selectSection += "[Sep8_], "; }
			if (set.Contains("Oct8_")) { columnNameSection += "[Oct8_], "; selectSection += "[Oct8_], "; }
			if (set.Contains("Nov8_")) { columnNameSection += "[Nov8_], "; selectSection += "[Nov8_], "; }
			if (set.Contains("Dec8_")) { columnNameSection += "[Dec8_], "; selectSection += "[Dec8_], "; }
			if (set.Contains("Jan9_")) { columnNameSection += "[Jan9_], "; selectSection += "[Jan9_], "; }
			if (set.Contains("Covered_all_12_months9_")) { columnNameSection += "[Covered_all_12_months9_], "; selectSection += "[Covered_all_12_months9_], "; }
			if (set.Contains("Feb9_")) { columnNameSection += "[Feb9_], "; selectSection += "[Feb9_], "; }
			if (set.Contains("Mar9_")) { columnNameSection += "[Mar9_], "; selectSection += "[Mar9_], "; }
			if (set.Contains("Apr9_")) { columnNameSection += "[Apr9_], "; selectSection += "[Apr9_], "; }
			if (set.Contains("May9_")) { columnNameSection += "[May9_], "; selectSection += "[May9_], "; }
			if (set.Contains("Jun9_")) { columnNameSection += "[Jun9_], "; selectSection += "[Jun9_], "; }
			if (set.Contains("Jul9_")) { columnNameSection += "[Jul9_], "; selectSection += "[Jul9_], "; }
			if (set.Contains("Aug9_")) { columnNameSection += "[Aug9_], "; selectSection += "[Aug9_], "; }
			if (set.Contains("Sep9_")) { columnNameSection += "[Sep9_], "; selectSection += "[Sep9_], "; }
			if (set.Contains("Oct9_")) { columnNameSection += "[Oct9_], "; selectSection += "[Oct9_], "; }
			if (set.Contains("Nov9_")) { columnNameSection += "[Nov9_], "; selectSection += "[Nov9_], "; }
			if (set.Contains("Dec9_")) { columnNameSection += "[Dec9_], "; selectSection += "[Dec9_], "; }
			if (set.Contains("Jan10_")) { columnNameSection += "[Jan10_], "; selectSection += "[Jan10_], "; }
			if (set.Contains("Covered_all_12_months10_")) { columnNameSection += "[Covered_all_12_months10_], "; selectSection += "[Covered_all_12_months10_], "; }
			if (set.Contains("Feb10_")) { columnNameSection += "[Feb10_], "; selectSection += "[Feb10_], "; }
			if (set.Contains("Mar10_")) { columnNameSection += "[Mar10_], "; selectSection += "[Mar10_], "; }
			if (set.Contains("Apr10_")) { columnNameSection += "[Apr10_], "; selectSection += "[Apr10_], "; }
			if (set.Contains("Jun10_")) { columnNameSection += "[Jun10_], "; selectSection += "[Jun10_], "; }
			if (set.Contains("Jul10_")) { columnNameSection += "[Jul10_], "; selectSection += "[Jul10_], "; }
			if (set.Contains("Aug10_")) { columnNameSection += "[Aug10_], "; selectSection += "[Aug10_], "; }
			if (set.Contains("Sep10_")) { columnNameSection += "[Sep10_], "; selectSection += "[Sep10_], "; }
			if (set.Contains("Oct10_")) { columnNameSection += "[Oct10_], "; selectSection += "[Oct10_], "; }
			if (set.Contains("Nov10_")) { columnNameSection += "[Nov10_], "; selectSection += "[Nov10_], "; }
			if (set.Contains("Dec10_")) { columnNameSection += "[Dec10_], "; selectSection += "[Dec10_], "; }
			if (set.Contains("Jan11_")) { columnNameSection += "[Jan11_], "; selectSection += "[Jan11_], "; }
			if (set.Contains("Covered_all_12_months11_")) { columnNameSection += "[Covered_all_12_months11_], "; selectSection += "[Covered_all_12_months11_], "; }
			if (set.Contains("Feb11_")) { columnNameSection += "[Feb11_], "; selectSection += "[Feb11_], "; }
			if (set.Contains("Mar11_")) { columnNameSection += "[Mar11_], "; selectSection += "[Mar11_], "; }
			if (set.Contains("Apr11_")) { columnNameSection += "[Apr11_], "; selectSection += "[Apr11_], "; }
			// May10_ among the slot 11 columns causes no harm, because the name appears at the
			// same point in both lists.
			if (set.Contains("May10_")) { columnNameSection += "[May10_], "; selectSection += "[May10_], "; }
			if (set.Contains("Jun11_")) { columnNameSection += "[Jun11_], "; selectSection += "[Jun11_], "; }
			if (set.Contains("Jul11_")) { columnNameSection += "[Jul11_], "; selectSection += "[Jul11_], "; }
			if (set.Contains("Aug11_")) { columnNameSection += "[Aug11_], "; selectSection += "[Aug11_], "; }
			if (set.Contains("Sep11_")) { columnNameSection += "[Sep11_], "; selectSection += "[Sep11_], "; }
			if (set.Contains("Oct11_")) { columnNameSection += "[Oct11_], "; selectSection += "[Oct11_], "; }
			if (set.Contains("Nov11_")) { columnNameSection += "[Nov11_], "; selectSection += "[Nov11_], "; }
			if (set.Contains("Dec11_")) { columnNameSection += "[Dec11_], "; selectSection += "[Dec11_], "; }
			if (set.Contains("May11_")) { columnNameSection += "[May11_], "; selectSection += "[May11_], "; }
			if (set.Contains("Jan12_")) { columnNameSection += "[Jan12_], "; selectSection += "[Jan12_], "; }
			if (set.Contains("Covered_all_12_months12_")) { columnNameSection += "[Covered_all_12_months12_], "; selectSection += "[Covered_all_12_months12_], "; }
			if (set.Contains("Feb12_")) { columnNameSection += "[Feb12_], "; selectSection += "[Feb12_], "; }
			if (set.Contains("Mar12_")) { columnNameSection += "[Mar12_], "; selectSection += "[Mar12_], "; }
			if (set.Contains("Apr12_")) { columnNameSection += "[Apr12_], "; selectSection += "[Apr12_], "; }
			if (set.Contains("Jul12_")) { columnNameSection += "[Jul12_], "; selectSection += "[Jul12_], "; }
			if (set.Contains("Aug12_")) { columnNameSection += "[Aug12_], "; selectSection += "[Aug12_], "; }
			if (set.Contains("Sep12_")) { columnNameSection += "[Sep12_], "; selectSection += "[Sep12_], "; }
			if (set.Contains("Oct12_")) { columnNameSection += "[Oct12_], "; selectSection += "[Oct12_], "; }
			if (set.Contains("Nov12_")) { columnNameSection += "[Nov12_], "; selectSection += "[Nov12_], "; }
			if (set.Contains("Dec12_")) { columnNameSection += "[Dec12_], "; selectSection += "[Dec12_], "; }
			if (set.Contains("May12_")) { columnNameSection += "[May12_], "; selectSection += "[May12_], "; }
			if (set.Contains("Jan13_")) { columnNameSection += "[Jan13_], "; selectSection += "[Jan13_], "; }
			if (set.Contains("Covered_all_12_months13_")) { columnNameSection += "[Covered_all_12_months13_], "; selectSection += "[Covered_all_12_months13_], "; }
			if (set.Contains("Feb13_")) { columnNameSection += "[Feb13_], "; selectSection += "[Feb13_], "; }
			if (set.Contains("Apr13_")) { columnNameSection += "[Apr13_], "; selectSection += "[Apr13_], "; }
			if (set.Contains("Jun12_")) { columnNameSection += "[Jun12_], "; selectSection += "[Jun12_], "; }
			if (set.Contains("Jul13_")) { columnNameSection += "[Jul13_], "; selectSection += "[Jul13_], "; }
			if (set.Contains("Aug13_")) { columnNameSection += "[Aug13_], "; selectSection += "[Aug13_], "; }
			if (set.Contains("Sep13_")) { columnNameSection += "[Sep13_], "; selectSection += "[Sep13_], "; }
			if (set.Contains("Oct13_")) { columnNameSection += "[Oct13_], "; selectSection += "[Oct13_], "; }
			if (set.Contains("Nov13_")) { columnNameSection += "[Nov13_], "; selectSection += "[Nov13_], "; }
			if (set.Contains("Dec13_")) { columnNameSection += "[Dec13_], "; selectSection += "[Dec13_], "; }
			if (set.Contains("May13_")) { columnNameSection += "[May13_], "; selectSection += "[May13_], "; }
			if (set.Contains("Jun13_")) { columnNameSection += "[Jun13_], "; selectSection += "[Jun13_], "; }
			if (set.Contains("Jan14_")) { columnNameSection += "[Jan14_], "; selectSection += "[Jan14_], "; }
			if (set.Contains("Covered_all_12_months14_")) { columnNameSection += "[Covered_all_12_months14_], "; selectSection += "[Covered_all_12_months14_], "; }
			if (set.Contains("Feb14_")) { columnNameSection += "[Feb14_], "; selectSection += "[Feb14_], "; }
			if (set.Contains("Mar13_")) { columnNameSection += "[Mar13_], "; selectSection += "[Mar13_], "; }
			if (set.Contains("Apr14_")) { columnNameSection += "[Apr14_], "; selectSection += "[Apr14_], "; }
			if (set.Contains("Jul14_")) { columnNameSection += "[Jul14_], "; selectSection += "[Jul14_], "; }
			if (set.Contains("Aug14_")) { columnNameSection += "[Aug14_], "; selectSection += "[Aug14_], "; }
			if (set.Contains("Sep14_")) { columnNameSection += "[Sep14_], "; selectSection += "[Sep14_], "; }
			if (set.Contains("Oct14_")) { columnNameSection += "[Oct14_], "; selectSection += "[Oct14_], "; }
			if (set.Contains("Nov14_")) { columnNameSection += "[Nov14_], "; selectSection += "[Nov14_], "; }
			if (set.Contains("Dec14_")) { columnNameSection += "[Dec14_], "; selectSection += "[Dec14_], "; }
			if (set.Contains("May14_")) { columnNameSection += "[May14_], "; selectSection += "[May14_], "; }
			if (set.Contains("Jun14_")) { columnNameSection += "[Jun14_], "; selectSection += "[Jun14_], "; }
			if (set.Contains("Mar14_")) { columnNameSection += "[Mar14_], "; selectSection += "[Mar14_], "; }
			if (set.Contains("Jan15_")) { columnNameSection += "[Jan15_], "; selectSection += "[Jan15_], "; }
			if (set.Contains("Covered_all_12_months15_")) { columnNameSection += "[Covered_all_12_months15_], "; selectSection += "[Covered_all_12_months15_], "; }
			if (set.Contains("Feb15_")) { columnNameSection += "[Feb15_], "; selectSection += "[Feb15_], "; }
			if (set.Contains("Apr15_")) { columnNameSection += "[Apr15_], "; selectSection += "[Apr15_], "; }
			if (set.Contains("Jul15_")) { columnNameSection += "[Jul15_], "; selectSection += "[Jul15_], "; }
			if (set.Contains("Aug15_")) { columnNameSection += "[Aug15_], "; selectSection += "[Aug15_], "; }
			if (set.Contains("Sep15_")) { columnNameSection += "[Sep15_], "; selectSection += "[Sep15_], "; }
			if (set.Contains("Oct15_")) { columnNameSection += "[Oct15_], "; selectSection += "[Oct15_], "; }
			if (set.Contains("Nov15_")) { columnNameSection += "[Nov15_], "; selectSection += "[Nov15_], "; }
			if (set.Contains("Dec15_")) { columnNameSection += "[Dec15_], "; selectSection += "[Dec15_], "; }
			if (set.Contains("May15_")) { columnNameSection += "[May15_], "; selectSection += "[May15_], "; }
			if (set.Contains("Jun15_")) { columnNameSection += "[Jun15_], "; selectSection += "[Jun15_], "; }
			if (set.Contains("Mar15_")) { columnNameSection += "[Mar15_], "; selectSection += "[Mar15_], "; }
			if (set.Contains("Jan16_")) { columnNameSection += "[Jan16_], "; selectSection += "[Jan16_], "; }
			if (set.Contains("Covered_all_12_months16_")) { columnNameSection += "[Covered_all_12_months16_], "; selectSection += "[Covered_all_12_months16_], "; }
			if (set.Contains("Feb16_")) { columnNameSection += "[Feb16_], "; selectSection += "[Feb16_], "; }
			if (set.Contains("Apr16_")) { columnNameSection += "[Apr16_], "; selectSection += "[Apr16_], "; }
			if (set.Contains("Jul16_")) { columnNameSection += "[Jul16_], "; selectSection += "[Jul16_], "; }
			if (set.Contains("Aug16_")) { columnNameSection += "[Aug16_], "; selectSection += "[Aug16_], "; }
			if (set.Contains("Sep16_")) { columnNameSection += "[Sep16_], "; selectSection += "[Sep16_], "; }
			if (set.Contains("Oct16_")) { columnNameSection += "[Oct16_], "; selectSection += "[Oct16_], "; }
			if (set.Contains("Nov16_")) { columnNameSection += "[Nov16_], "; selectSection += "[Nov16_], "; }
			if (set.Contains("Dec16_")) { columnNameSection += "[Dec16_], "; selectSection += "[Dec16_], "; }
			if (set.Contains("May16_")) { columnNameSection += "[May16_], "; selectSection += "[May16_], "; }
			if (set.Contains("Jun16_")) { columnNameSection += "[Jun16_], "; selectSection += "[Jun16_], "; }
			if (set.Contains("Mar16_")) { columnNameSection += "[Mar16_], "; selectSection += "[Mar16_], "; }
			if (set.Contains("Jan17_")) { columnNameSection += "[Jan17_], "; selectSection += "[Jan17_], "; }
			if (set.Contains("Covered_all_12_months17_")) { columnNameSection += "[Covered_all_12_months17_], "; selectSection += "[Covered_all_12_months17_], "; }
			if (set.Contains("Feb17_")) { columnNameSection += "[Feb17_], "; selectSection += "[Feb17_], "; }
			if (set.Contains("Apr17_")) { columnNameSection += "[Apr17_], "; selectSection += "[Apr17_], "; }
			if (set.Contains("Jul17_")) { columnNameSection += "[Jul17_], "; selectSection += "[Jul17_], "; }
			if (set.Contains("Aug17_")) { columnNameSection += "[Aug17_], "; selectSection += "[Aug17_], "; }
			if (set.Contains("Sep17_")) { columnNameSection += "[Sep17_], "; selectSection += "[Sep17_], "; }
			if (set.Contains("Oct17_")) { columnNameSection += "[Oct17_], "; selectSection += "[Oct17_], "; }
			if (set.Contains("Nov17_")) { columnNameSection += "[Nov17_], "; selectSection += "[Nov17_], "; }
			if (set.Contains("Dec17_")) { columnNameSection += "[Dec17_], "; selectSection += "[Dec17_], "; }
			if (set.Contains("May17_")) { columnNameSection += "[May17_], "; selectSection += "[May17_], "; }
			if (set.Contains("Jun17_")) { columnNameSection += "[Jun17_], "; selectSection += "[Jun17_], "; }
			if (set.Contains("Mar17_")) { columnNameSection += "[Mar17_], "; selectSection += "[Mar17_], "; }
			if (set.Contains("Jan18_")) { columnNameSection += "[Jan18_], "; selectSection += "[Jan18_], "; }
			if (set.Contains("Covered_all_12_months18_")) { columnNameSection += "[Covered_all_12_months18_], "; selectSection += "[Covered_all_12_months18_], "; }
			if (set.Contains("Feb18_")) { columnNameSection += "[Feb18_], "; selectSection += "[Feb18_], "; }
			if (set.Contains("Apr18_")) { columnNameSection += "[Apr18_], "; selectSection += "[Apr18_], "; }
			if (set.Contains("Jul18_")) { columnNameSection += "[Jul18_], "; selectSection += "[Jul18_], "; }
			if (set.Contains("Aug18_")) { columnNameSection += "[Aug18_], "; selectSection += "[Aug18_], "; }
			if (set.Contains("Sep18_")) { columnNameSection += "[Sep18_], "; selectSection += "[Sep18_], "; }
			if (set.Contains("Oct18_")) { columnNameSection += "[Oct18_], "; selectSection += "[Oct18_], "; }
			if (set.Contains("Nov18_")) { columnNameSection += "[Nov18_], "; selectSection += "[Nov18_], "; }
			if (set.Contains("Dec18_")) { columnNameSection += "[Dec18_], "; selectSection += "[Dec18_], "; }
			if (set.Contains("May18_")) { columnNameSection += "[May18_], "; selectSection += "[May18_], "; }
			if (set.Contains("Jun18_")) { columnNameSection += "[Jun18_], "; selectSection += "[Jun18_], "; }
			if (set.Contains("Mar18_")) { columnNameSection += "[Mar18_], "; selectSection += "[Mar18_], "; }
			if (set.Contains("Covered_SSN_TIN7_")) { columnNameSection += "[Covered_SSN_TIN7_], "; selectSection += "[Covered_SSN_TIN7_], "; }
			if (set.Contains("Covered_DOB7_")) { columnNameSection += "[Covered_DOB7_], "; selectSection += "[Covered_DOB7_], "; }
			if (set.Contains("Covered_DOB8_")) { columnNameSection += "[Covered_DOB8_], "; selectSection += "[Covered_DOB8_], "; }
			if (set.Contains("Covered_SSN_TIN8_")) { columnNameSection += "[Covered_SSN_TIN8_], "; selectSection += "[Covered_SSN_TIN8_], "; }
			if (set.Contains("Covered_DOB9_")) { columnNameSection += "[Covered_DOB9_], "; selectSection += "[Covered_DOB9_], "; }
			if (set.Contains("Covered_SSN_TIN9_")) { columnNameSection += "[Covered_SSN_TIN9_], "; selectSection += "[Covered_SSN_TIN9_], "; }
			if (set.Contains("Covered_SSN_TIN10_")) { columnNameSection += "[Covered_SSN_TIN10_], "; selectSection += "[Covered_SSN_TIN10_], "; }
			if (set.Contains("Covered_DOB10_")) { columnNameSection += "[Covered_DOB10_], "; selectSection += "[Covered_DOB10_], "; }
			if (set.Contains("Covered_DOB11_")) { columnNameSection += "[Covered_DOB11_], "; selectSection += "[Covered_DOB11_], "; }
			if (set.Contains("Covered_SSN_TIN11_")) { columnNameSection += "[Covered_SSN_TIN11_], "; selectSection += "[Covered_SSN_TIN11_], "; }
			if (set.Contains("Covered_DOB12_")) { columnNameSection += "[Covered_DOB12_], "; selectSection += "[Covered_DOB12_], "; }
			if (set.Contains("Covered_SSN_TIN12_")) { columnNameSection += "[Covered_SSN_TIN12_], "; selectSection += "[Covered_SSN_TIN12_], "; }
			if (set.Contains("Covered_SSN_TIN13_")) { columnNameSection += "[Covered_SSN_TIN13_], "; selectSection += "[Covered_SSN_TIN13_], "; }
			if (set.Contains("Covered_DOB13_")) { columnNameSection += "[Covered_DOB13_], "; selectSection += "[Covered_DOB13_], "; }
			if (set.Contains("Covered_SSN_TIN14_")) { columnNameSection += "[Covered_SSN_TIN14_], "; selectSection += "[Covered_SSN_TIN14_], "; }
			if (set.Contains("Covered_DOB14_")) { columnNameSection += "[Covered_DOB14_], "; selectSection += "[Covered_DOB14_], "; }
			if (set.Contains("Covered_SSN_TIN15_")) { columnNameSection += "[Covered_SSN_TIN15_], "; selectSection += "[Covered_SSN_TIN15_], "; }
			if (set.Contains("Covered_DOB15_")) { columnNameSection += "[Covered_DOB15_], "; selectSection += "[Covered_DOB15_], "; }
			if (set.Contains("Covered_DOB16_")) { columnNameSection += "[Covered_DOB16_], "; selectSection += "[Covered_DOB16_], "; }
			if (set.Contains("Covered_SSN_TIN16_")) { columnNameSection += "[Covered_SSN_TIN16_], "; selectSection += "[Covered_SSN_TIN16_], "; }
			if (set.Contains("Covered_DOB17_")) { columnNameSection += "[Covered_DOB17_], "; selectSection += "[Covered_DOB17_], "; }
			if (set.Contains("Covered_SSN_TIN17_")) { columnNameSection += "[Covered_SSN_TIN17_], "; selectSection += "[Covered_SSN_TIN17_], "; }
			if (set.Contains("Covered_SSN_TIN18_")) { columnNameSection += "[Covered_SSN_TIN18_], "; selectSection += "[Covered_SSN_TIN18_], "; }
			if (set.Contains("Covered_DOB18_")) { columnNameSection += "[Covered_DOB18_], "; selectSection += "[Covered_DOB18_], "; }
			if (set.Contains("Covered_FirstName7_")) { columnNameSection += "[Covered_FirstName7_], "; selectSection += "[Covered_FirstName7_], "; }
			if (set.Contains("Covered_MiddleInitial7_")) { columnNameSection += "[Covered_MiddleInitial7_], "; selectSection += "[Covered_MiddleInitial7_], "; }
			if (set.Contains("Covered_LastName7_")) { columnNameSection += "[Covered_LastName7_], "; selectSection += "[Covered_LastName7_], "; }
			if (set.Contains("Covered_LastName8_")) { columnNameSection += "[Covered_LastName8_], "; selectSection += "[Covered_LastName8_], "; }
			if (set.Contains("Covered_MiddleInitial8_")) { columnNameSection += "[Covered_MiddleInitial8_], "; selectSection += "[Covered_MiddleInitial8_], "; }
			if (set.Contains("Covered_FirstName8_")) { columnNameSection += "[Covered_FirstName8_], "; selectSection += "[Covered_FirstName8_], "; }
			if (set.Contains("Covered_LastName9_")) { columnNameSection += "[Covered_LastName9_], "; selectSection += "[Covered_LastName9_], "; }
			if (set.Contains("Covered_MiddleInitial9_")) { columnNameSection += "[Covered_MiddleInitial9_], "; selectSection += "[Covered_MiddleInitial9_], "; }
			if (set.Contains("Covered_FirstName9_")) { columnNameSection += "[Covered_FirstName9_], "; selectSection += "[Covered_FirstName9_], "; }
			if (set.Contains("Covered_LastName10_")) { columnNameSection += "[Covered_LastName10_], "; selectSection += "[Covered_LastName10_], "; }
			if (set.Contains("Covered_MiddleInitial10_")) { columnNameSection += "[Covered_MiddleInitial10_], "; selectSection += "[Covered_MiddleInitial10_], "; }
			if (set.Contains("Covered_FirstName10_")) { columnNameSection += "[Covered_FirstName10_], "; selectSection += "[Covered_FirstName10_], "; }
			if (set.Contains("Covered_LastName11_")) { columnNameSection += "[Covered_LastName11_], "; selectSection += "[Covered_LastName11_], "; }
			if (set.Contains("Covered_MiddleInitial11_")) { columnNameSection += "[Covered_MiddleInitial11_], "; selectSection += "[Covered_MiddleInitial11_], "; }
			if (set.Contains("Covered_FirstName11_")) { columnNameSection += "[Covered_FirstName11_], "; selectSection += "[Covered_FirstName11_], "; }
			if (set.Contains("Covered_LastName12_")) { columnNameSection += "[Covered_LastName12_], "; selectSection += "[Covered_LastName12_], "; }
			if (set.Contains("Covered_MiddleInitial12_")) { columnNameSection += "[Covered_MiddleInitial12_], "; selectSection += "[Covered_MiddleInitial12_], "; }
			if (set.Contains("Covered_FirstName12_")) { columnNameSection += "[Covered_FirstName12_], "; selectSection += "[Covered_FirstName12_], "; }
			if (set.Contains("Covered_LastName13_")) { columnNameSection += "[Covered_LastName13_], "; selectSection += "[Covered_LastName13_], "; }
			if (set.Contains("Covered_MiddleInitial13_")) { columnNameSection += "[Covered_MiddleInitial13_], "; selectSection += "[Covered_MiddleInitial13_], "; }
			if (set.Contains("Covered_FirstName13_")) { columnNameSection += "[Covered_FirstName13_], "; selectSection += "[Covered_FirstName13_], "; }
			if (set.Contains("Covered_LastName14_")) { columnNameSection += "[Covered_LastName14_], "; selectSection += "[Covered_LastName14_], "; }
			if (set.Contains("Covered_MiddleInitial14_")) { columnNameSection += "[Covered_MiddleInitial14_], "; selectSection += "[Covered_MiddleInitial14_], "; }
			if (set.Contains("Covered_FirstName14_")) { columnNameSection += "[Covered_FirstName14_], "; selectSection += "[Covered_FirstName14_], "; }
			if (set.Contains("Covered_LastName15_")) { columnNameSection += "[Covered_LastName15_], "; selectSection += "[Covered_LastName15_], "; }
			if (set.Contains("Covered_MiddleInitial15_")) { columnNameSection += "[Covered_MiddleInitial15_], "; selectSection += "[Covered_MiddleInitial15_], "; }
			if (set.Contains("Covered_FirstName15_")) { columnNameSection += "[Covered_FirstName15_], "; selectSection += "[Covered_FirstName15_], "; }
			if (set.Contains("Covered_LastName16_")) { columnNameSection += "[Covered_LastName16_], "; selectSection += "[Covered_LastName16_], "; }
			if (set.Contains("Covered_MiddleInitial16_")) { columnNameSection += "[Covered_MiddleInitial16_], "; selectSection += "[Covered_MiddleInitial16_], "; }
			if (set.Contains("Covered_FirstName16_")) { columnNameSection += "[Covered_FirstName16_], "; selectSection += "[Covered_FirstName16_], "; }
			if (set.Contains("Covered_LastName17_")) { columnNameSection += "[Covered_LastName17_], "; selectSection += "[Covered_LastName17_], "; }
			if (set.Contains("Covered_MiddleInitial17_")) { columnNameSection += "[Covered_MiddleInitial17_], "; selectSection += "[Covered_MiddleInitial17_], "; }
			if (set.Contains("Covered_FirstName17_")) { columnNameSection += "[Covered_FirstName17_], "; selectSection += "[Covered_FirstName17_], "; }
			if (set.Contains("Covered_LastName18_")) { columnNameSection += "[Covered_LastName18_], "; selectSection += "[Covered_LastName18_], "; }
			if (set.Contains("Covered_MiddleInitial18_")) { columnNameSection += "[Covered_MiddleInitial18_], "; selectSection += "[Covered_MiddleInitial18_], "; }
			if (set.Contains("Covered_FirstName18_")) { columnNameSection += "[Covered_FirstName18_], "; selectSection += "[Covered_FirstName18_], "; }
			if (set.Contains("Covered_Suffix7_")) { columnNameSection += "[Covered_Suffix7_], "; selectSection += "[Covered_Suffix7_], "; }
			if (set.Contains("Covered_Suffix8_")) { columnNameSection += "[Covered_Suffix8_], "; selectSection += "[Covered_Suffix8_], "; }
			if (set.Contains("Covered_Suffix9_")) { columnNameSection += "[Covered_Suffix9_], "; selectSection += "[Covered_Suffix9_], "; }
			if (set.Contains("Covered_Suffix10_")) { columnNameSection += "[Covered_Suffix10_], "; selectSection += "[Covered_Suffix10_], "; }
			if (set.Contains("Covered_Suffix11_")) { columnNameSection += "[Covered_Suffix11_], "; selectSection += "[Covered_Suffix11_], "; }
			if (set.Contains("Covered_Suffix12_")) { columnNameSection += "[Covered_Suffix12_], "; selectSection += "[Covered_Suffix12_], "; }
			if (set.Contains("Covered_Suffix13_")) { columnNameSection += "[Covered_Suffix13_], "; selectSection += "[Covered_Suffix13_], "; }
			if (set.Contains("Covered_Suffix14_")) { columnNameSection += "[Covered_Suffix14_], "; selectSection += "[Covered_Suffix14_], "; }
			if (set.Contains("Covered_Suffix15_")) { columnNameSection += "[Covered_Suffix15_], "; selectSection += "[Covered_Suffix15_], "; }
			if (set.Contains("Covered_Suffix16_")) { columnNameSection += "[Covered_Suffix16_], "; selectSection += "[Covered_Suffix16_], "; }
			if (set.Contains("Covered_Suffix17_")) { columnNameSection += "[Covered_Suffix17_], "; selectSection += "[Covered_Suffix17_], "; }
			if (set.Contains("Covered_Suffix18_")) { columnNameSection += "[Covered_Suffix18_], "; selectSection += "[Covered_Suffix18_], "; }
			if (set.Contains("Responsible_Address_")) { columnNameSection += "[Responsible_Address_], "; selectSection += "[Responsible_Address_], "; }
			if (set.Contains("Employer_Address_")) { columnNameSection += "[Employer_Address_], "; selectSection += "[Employer_Address_], "; }
			if (set.Contains("Responsible_Address_2_")) { columnNameSection += "[Responsible_Address_2_], "; selectSection += "[Responsible_Address_2_], "; }
			if (set.Contains("Responsible_Phone_")) { columnNameSection += "[Responsible_Phone_], "; selectSection += "[Responsible_Phone_], "; }
			if (set.Contains("Responsible_Email_")) { columnNameSection += "[Responsible_Email_], "; selectSection += "[Responsible_Email_], "; }
			if (set.Contains("Employer_Address_2_")) { columnNameSection += "[Employer_Address_2_], "; selectSection += "[Employer_Address_2_], "; }
			if (set.Contains("Employer_Phone_")) { columnNameSection += "[Employer_Phone_], "; selectSection += "[Employer_Phone_], "; }
			if (set.Contains("Employer_Email_")) { columnNameSection += "[Employer_Email_], "; selectSection += "[Employer_Email_], "; }
			if (set.Contains("Suffix_")) { columnNameSection += "[Suffix_], "; selectSection += "[Suffix_], "; }
			if (set.Contains("Employer_ZIP_code_")) { columnNameSection += "[Employer_ZIP_code_], "; selectSection += "[Employer_ZIP_code_], "; }
			if (set.Contains("Employer_Country_code_")) { columnNameSection += "[Employer_Country_code_], "; selectSection += "[Employer_Country_code_], "; }
			if (set.Contains("Responsible_Zipcode_")) { columnNameSection += "[Responsible_Zipcode_], "; selectSection += "[Responsible_Zipcode_], "; }
			if (set.Contains("Responsible_Country_code_")) { columnNameSection += "[Responsible_Country_code_], "; selectSection += "[Responsible_Country_code_], "; }
			if (set.Contains("Issuer_Zipcode_")) { columnNameSection += "[Issuer_Zipcode_], "; selectSection += "[Issuer_Zipcode_], "; }
			if (set.Contains("Issuer_Country_code_")) { columnNameSection += "[Issuer_Country_code_], "; selectSection += "[Issuer_Country_code_], "; }
			if (set.Contains("Responsible_City_town_")) { columnNameSection += "[Responsible_City_town_], "; selectSection += "[Responsible_City_town_], "; }
			// This is the last optional column. A new column needs a line here, with the same name
			// in both strings.
			if (set.Contains("Origin_health_cover_")) { columnNameSection += "[Origin_health_cover_], "; selectSection += "[Origin_health_cover_], "; }
			// Drops the trailing ", " left by the last append. Every append ends with a comma and
			// a space, so the two characters removed are always those.
			columnNameSection = columnNameSection.Substring(0, columnNameSection.Length - 2);
			// The same trim for the SELECT list, which always contains at least [Id].
			selectSection = selectSection.Substring(0, selectSection.Length - 2);
			// FROM @rows reads the table-valued parameter directly and inserts one row per
			// DataTable row. It is a single statement, so either all rows go in or the statement
			// fails as a whole.
			return columnNameSection + selectSection + " FROM @rows";
		}

		private string GetUpdateSql()
		{
			var set = GetColumnSet();
			// "a" is the alias defined in the FROM clause appended at the end; SQL Server lets the
			// UPDATE target be named by that alias.
			string firstPart = "UPDATE a SET ";
			// Every shared column is assigned from @rows, so a null in the item writes NULL over
			// the stored value. No column is left out because its value is empty.
			if (set.Contains("Void_")) { firstPart += "a.[Void_] = b.[Void_], "; }
			if (set.Contains("Responsible_State_province_")) { firstPart += "a.[Responsible_State_province_] = b.[Responsible_State_province_], "; }
			if (set.Contains("Employer_Name_")) { firstPart += "a.[Employer_Name_] = b.[Employer_Name_], "; }
			if (set.Contains("Employer_ID_EIN_")) { firstPart += "a.[Employer_ID_EIN_] = b.[Employer_ID_EIN_], "; }
			if (set.Contains("Employer_City_town_")) { firstPart += "a.[Employer_City_town_] = b.[Employer_City_town_], "; }
			if (set.Contains("Employer_State_province_")) { firstPart += "a.[Employer_State_province_] = b.[Employer_State_province_], "; }
			if (set.Contains("Issuer_Name_")) { firstPart += "a.[Issuer_Name_] = b.[Issuer_Name_], "; }
			if (set.Contains("Issuer_EIN_")) { firstPart += "a.[Issuer_EIN_] = b.[Issuer_EIN_], "; }
			if (set.Contains("Issuer_Telephone_")) { firstPart += "a.[Issuer_Telephone_] = b.[Issuer_Telephone_], "; }
			if (set.Contains("Issuer_Address_")) { firstPart += "a.[Issuer_Address_] = b.[Issuer_Address_], "; }
			if (set.Contains("Issuer_City_town_")) { firstPart += "a.[Issuer_City_town_] = b.[Issuer_City_town_], "; }
			if (set.Contains("Issuer_State_province_")) { firstPart += "a.[Issuer_State_province_] = b.[Issuer_State_province_], "; }
			if (set.Contains("Covered_all_12_months1_")) { firstPart += "a.[Covered_all_12_months1_] = b.[Covered_all_12_months1_], "; }
			if (set.Contains("Covered_DOB1_")) { firstPart += "a.[Covered_DOB1_] = b.[Covered_DOB1_], "; }
			if (set.Contains("Feb1_")) { firstPart += "a.[Feb1_] = b.[Feb1_], "; }
			if (set.Contains("Nov1_")) { firstPart += "a.[Nov1_] = b.[Nov1_], "; }
			if (set.Contains("Apr2_")) { firstPart += "a.[Apr2_] = b.[Apr2_], "; }
			if (set.Contains("Covered_SSN_TIN3_")) { firstPart += "a.[Covered_SSN_TIN3_] = b.[Covered_SSN_TIN3_], "; }
			if (set.Contains("Covered_SSN_TIN5_")) { firstPart += "a.[Covered_SSN_TIN5_] = b.[Covered_SSN_TIN5_], "; }
			if (set.Contains("Corrected_")) { firstPart += "a.[Corrected_] = b.[Corrected_], "; }
			if (set.Contains("Covered_MiddleInitial1_")) { firstPart += "a.[Covered_MiddleInitial1_] = b.[Covered_MiddleInitial1_], "; }
			if (set.Contains("Covered_SSN_TIN1_")) { firstPart += "a.[Covered_SSN_TIN1_] = b.[Covered_SSN_TIN1_], "; }
			if (set.Contains("Covered_FirstName1_")) { firstPart += "a.[Covered_FirstName1_] = b.[Covered_FirstName1_], "; }
			if (set.Contains("Covered_LastName1_")) { firstPart += "a.[Covered_LastName1_] = b.[Covered_LastName1_], "; }
			if (set.Contains("Covered_SSN_TIN2_")) { firstPart += "a.[Covered_SSN_TIN2_] = b.[Covered_SSN_TIN2_], "; }
			if (set.Contains("Covered_SSN_TIN4_")) { firstPart += "a.[Covered_SSN_TIN4_] = b.[Covered_SSN_TIN4_], "; }
			if (set.Contains("Covered_SSN_TIN6_")) { firstPart += "a.[Covered_SSN_TIN6_] = b.[Covered_SSN_TIN6_], "; }
			if (set.Contains("Covered_DOB2_")) { firstPart += "a.[Covered_DOB2_] = b.[Covered_DOB2_], "; }
			if (set.Contains("Covered_DOB4_")) { firstPart += "a.[Covered_DOB4_] = b.[Covered_DOB4_], "; }
			if (set.Contains("Covered_DOB6_")) { firstPart += "a.[Covered_DOB6_] = b.[Covered_DOB6_], "; }
			if (set.Contains("Covered_all_12_months2_")) { firstPart += "a.[Covered_all_12_months2_] = b.[Covered_all_12_months2_], "; }
			if (set.Contains("Covered_all_12_months3_")) { firstPart += "a.[Covered_all_12_months3_] = b.[Covered_all_12_months3_], "; }
			if (set.Contains("Covered_all_12_months4_")) { firstPart += "a.[Covered_all_12_months4_] = b.[Covered_all_12_months4_], "; }
			if (set.Contains("Covered_all_12_months5_")) { firstPart += "a.[Covered_all_12_months5_] = b.[Covered_all_12_months5_], "; }
			if (set.Contains("Covered_all_12_months6_")) { firstPart += "a.[Covered_all_12_months6_] = b.[Covered_all_12_months6_], "; }
			if (set.Contains("Jan1_")) { firstPart += "a.[Jan1_] = b.[Jan1_], "; }
			if (set.Contains("Mar1_")) { firstPart += "a.[Mar1_] = b.[Mar1_], "; }
			if (set.Contains("Apr1_")) { firstPart += "a.[Apr1_] = b.[Apr1_], "; }
			if (set.Contains("May1_")) { firstPart += "a.[May1_] = b.[May1_], "; }
			if (set.Contains("Jun1_")) { firstPart += "a.[Jun1_] = b.[Jun1_], "; }
			if (set.Contains("Jul1_")) { firstPart += "a.[Jul1_] = b.[Jul1_], "; }
			if (set.Contains("Aug1_")) { firstPart += "a.[Aug1_] = b.[Aug1_], "; }
			if (set.Contains("Sep1_")) { firstPart += "a.[Sep1_] = b.[Sep1_], "; }
			if (set.Contains("Oct1_")) { firstPart += "a.[Oct1_] = b.[Oct1_], "; }
			if (set.Contains("Dec1_")) { firstPart += "a.[Dec1_] = b.[Dec1_], "; }
			if (set.Contains("Feb2_")) { firstPart += "a.[Feb2_] = b.[Feb2_], "; }
			if (set.Contains("Nov2_")) { firstPart += "a.[Nov2_] = b.[Nov2_], "; }
			if (set.Contains("Jan2_")) { firstPart += "a.[Jan2_] = b.[Jan2_], "; }
			if (set.Contains("Mar2_")) { firstPart += "a.[Mar2_] = b.[Mar2_], "; }
			if (set.Contains("May2_")) { firstPart += "a.[May2_] = b.[May2_], "; }
			if (set.Contains("Jun2_")) { firstPart += "a.[Jun2_] = b.[Jun2_], "; }
			if (set.Contains("Jul2_")) { firstPart += "a.[Jul2_] = b.[Jul2_], "; }
			if (set.Contains("Aug2_")) { firstPart += "a.[Aug2_] = b.[Aug2_], "; }
			if (set.Contains("Sep2_")) { firstPart += "a.[Sep2_] = b.[Sep2_], "; }
			if (set.Contains("Oct2_")) { firstPart += "a.[Oct2_] = b.[Oct2_], "; }
			if (set.Contains("Dec2_")) { firstPart += "a.[Dec2_] = b.[Dec2_], "; }
			if (set.Contains("Covered_MiddleInitial2_")) { firstPart += "a.[Covered_MiddleInitial2_] = b.[Covered_MiddleInitial2_], "; }
			if (set.Contains("Covered_MiddleInitial3_")) { firstPart += "a.[Covered_MiddleInitial3_] = b.[Covered_MiddleInitial3_], "; }
			if (set.Contains("Covered_DOB3_")) { firstPart += "a.[Covered_DOB3_] = b.[Covered_DOB3_], "; }
			if (set.Contains("Mar3_")) { firstPart += "a.[Mar3_] = b.[Mar3_], "; }
			if (set.Contains("Apr3_")) { firstPart += "a.[Apr3_] = b.[Apr3_], "; }
			if (set.Contains("Feb3_")) { firstPart += "a.[Feb3_] = b.[Feb3_], "; }
			if (set.Contains("Nov3_")) { firstPart += "a.[Nov3_] = b.[Nov3_], "; }
			if (set.Contains("Jan3_")) { firstPart += "a.[Jan3_] = b.[Jan3_], "; }
			if (set.Contains("May3_")) { firstPart += "a.[May3_] = b.[May3_], "; }
			if (set.Contains("Jun3_")) { firstPart += "a.[Jun3_] = b.[Jun3_], "; }
			if (set.Contains("Jul3_")) { firstPart += "a.[Jul3_] = b.[Jul3_], "; }
			if (set.Contains("Aug3_")) { firstPart += "a.[Aug3_] = b.[Aug3_], "; }
			if (set.Contains("Sep3_")) { firstPart += "a.[Sep3_] = b.[Sep3_], "; }
			if (set.Contains("Oct3_")) { firstPart += "a.[Oct3_] = b.[Oct3_], "; }
			if (set.Contains("Dec3_")) { firstPart += "a.[Dec3_] = b.[Dec3_], "; }
			if (set.Contains("Covered_MiddleInitial4_")) { firstPart += "a.[Covered_MiddleInitial4_] = b.[Covered_MiddleInitial4_], "; }
			if (set.Contains("Mar4_")) { firstPart += "a.[Mar4_] = b.[Mar4_], "; }
			if (set.Contains("Apr4_")) { firstPart += "a.[Apr4_] = b.[Apr4_], "; }
			if (set.Contains("Feb4_")) { firstPart += "a.[Feb4_] = b.[Feb4_], "; }
			if (set.Contains("Nov4_")) { firstPart += "a.[Nov4_] = b.[Nov4_], "; }
			if (set.Contains("Jan4_")) { firstPart += "a.[Jan4_] = b.[Jan4_], "; }
			if (set.Contains("May4_")) { firstPart += "a.[May4_] = b.[May4_], "; }
			if (set.Contains("Jun4_")) { firstPart += "a.[Jun4_] = b.[Jun4_], "; }
			if (set.Contains("Jul4_")) { firstPart += "a.[Jul4_] = b.[Jul4_], "; }
			if (set.Contains("Aug4_")) { firstPart += "a.[Aug4_] = b.[Aug4_], "; }
			if (set.Contains("Sep4_")) { firstPart += "a.[Sep4_] = b.[Sep4_], "; }
			if (set.Contains("Oct4_")) { firstPart += "a.[Oct4_] = b.[Oct4_], "; }
			if (set.Contains("Dec4_")) { firstPart += "a.[Dec4_] = b.[Dec4_], "; }
			if (set.Contains("Covered_MiddleInitial5_")) { firstPart += "a.[Covered_MiddleInitial5_] = b.[Covered_MiddleInitial5_], "; }
			if (set.Contains("Covered_DOB5_")) { firstPart += "a.[Covered_DOB5_] = b.[Covered_DOB5_], "; }
			if (set.Contains("Mar5_")) { firstPart += "a.[Mar5_] = b.[Mar5_], "; }
			if (set.Contains("Apr5_")) { firstPart += "a.[Apr5_] = b.[Apr5_], "; }
			if (set.Contains("Feb5_")) { firstPart += "a.[Feb5_] = b.[Feb5_], "; }
			if (set.Contains("Nov5_")) { firstPart += "a.[Nov5_] = b.[Nov5_], "; }
			if (set.Contains("Jan5_")) { firstPart += "a.[Jan5_] = b.[Jan5_], "; }
			if (set.Contains("May5_")) { firstPart += "a.[May5_] = b.[May5_], "; }
			if (set.Contains("Jun5_")) { firstPart += "a.[Jun5_] = b.[Jun5_], "; }
			if (set.Contains("Jul5_")) { firstPart += "a.[Jul5_] = b.[Jul5_], "; }
			if (set.Contains("Aug5_")) { firstPart += "a.[Aug5_] = b.[Aug5_], "; }
			if (set.Contains("Sep5_")) { firstPart += "a.[Sep5_] = b.[Sep5_], "; }
			if (set.Contains("Oct5_")) { firstPart += "a.[Oct5_] = b.[Oct5_], "; }
			if (set.Contains("Dec5_")) { firstPart += "a.[Dec5_] = b.[Dec5_], "; }
			if (set.Contains("Mar6_")) { firstPart += "a.[Mar6_] = b.[Mar6_], "; }
			if (set.Contains("Apr6_")) { firstPart += "a.[Apr6_] = b.[Apr6_], "; }
			if (set.Contains("Feb6_")) { firstPart += "a.[Feb6_] = b.[Feb6_], "; }
			if (set.Contains("Nov6_")) { firstPart += "a.[Nov6_] = b.[Nov6_], "; }
			if (set.Contains("Jan6_")) { firstPart += "a.[Jan6_] = b.[Jan6_], "; }
			if (set.Contains("May6_")) { firstPart += "a.[May6_] = b.[May6_], "; }
			if (set.Contains("Jun6_")) { firstPart += "a.[Jun6_] = b.[Jun6_], "; }
			if (set.Contains("Jul6_")) { firstPart += "a.[Jul6_] = b.[Jul6_], "; }
			if (set.Contains("Aug6_")) { firstPart += "a.[Aug6_] = b.[Aug6_], "; }
			if (set.Contains("Sep6_")) { firstPart += "a.[Sep6_] = b.[Sep6_], "; }
			if (set.Contains("Oct6_")) { firstPart += "a.[Oct6_] = b.[Oct6_], "; }
			if (set.Contains("Dec6_")) { firstPart += "a.[Dec6_] = b.[Dec6_], "; }
			if (set.Contains("Covered_FirstName2_")) { firstPart += "a.[Covered_FirstName2_] = b.[Covered_FirstName2_], "; }
			if (set.Contains("Covered_LastName2_")) { firstPart += "a.[Covered_LastName2_] = b.[Covered_LastName2_], "; }
			if (set.Contains("Covered_FirstName3_")) { firstPart += "a.[Covered_FirstName3_] = b.[Covered_FirstName3_], "; }
			if (set.Contains("Covered_LastName3_")) { firstPart += "a.[Covered_LastName3_] = b.[Covered_LastName3_], "; }
			if (set.Contains("Covered_LastName4_")) { firstPart += "a.[Covered_LastName4_] = b.[Covered_LastName4_], "; }
			if (set.Contains("Covered_FirstName4_")) { firstPart += "a.[Covered_FirstName4_] = b.[Covered_FirstName4_], "; }
			if (set.Contains("Covered_LastName5_")) { firstPart += "a.[Covered_LastName5_] = b.[Covered_LastName5_], "; }
			if (set.Contains("Covered_FirstName5_")) { firstPart += "a.[Covered_FirstName5_] = b.[Covered_FirstName5_], "; }
			if (set.Contains("Covered_FirstName6_")) { firstPart += "a.[Covered_FirstName6_] = b.[Covered_FirstName6_], "; }
			if (set.Contains("Covered_LastName6_")) { firstPart += "a.[Covered_LastName6_] = b.[Covered_LastName6_], "; }
			if (set.Contains("Covered_Suffix1_")) { firstPart += "a.[Covered_Suffix1_] = b.[Covered_Suffix1_], "; }
			if (set.Contains("Covered_Suffix2_")) { firstPart += "a.[Covered_Suffix2_] = b.[Covered_Suffix2_], "; }
			if (set.Contains("Covered_Suffix3_")) { firstPart += "a.[Covered_Suffix3_] = b.[Covered_Suffix3_], "; }
			if (set.Contains("Covered_Suffix4_")) { firstPart += "a.[Covered_Suffix4_] = b.[Covered_Suffix4_], "; }
			if (set.Contains("Covered_Suffix5_")) { firstPart += "a.[Covered_Suffix5_] = b.[Covered_Suffix5_], "; }
			if (set.Contains("Covered_MiddleInitial6_")) { firstPart += "a.[Covered_MiddleInitial6_] = b.[Covered_MiddleInitial6_], "; }
			if (set.Contains("Covered_Suffix6_")) { firstPart += "a.[Covered_Suffix6_] = b.[Covered_Suffix6_], "; }
			if (set.Contains("First_name_")) { firstPart += "a.[First_name_] = b.[First_name_], "; }
			if (set.Contains("Middle_name_")) { firstPart += "a.[Middle_name_] = b.[Middle_name_], "; }
			if (set.Contains("Last_name_")) { firstPart += "a.[Last_name_] = b.[Last_name_], "; }
			// SSN_TIN_ and the other un-numbered fields are updated in the same way as the
			// numbered ones.
			if (set.Contains("SSN_TIN_")) { firstPart += "a.[SSN_TIN_] = b.[SSN_TIN_], "; }
			if (set.Contains("Date_of_birth_")) { firstPart += "a.[Date_of_birth_] = b.[Date_of_birth_], "; }
			if (set.Contains("Covered_all_12_months7_")) { firstPart += "a.[Covered_all_12_months7_] = b.[Covered_all_12_months7_], "; }
			if (set.Contains("Jan7_")) { firstPart += "a.[Jan7_] = b.[Jan7_], "; }
			if (set.Contains("Feb7_")) { firstPart += "a.[Feb7_] = b.[Feb7_], "; }
			if (set.Contains("Mar7_")) { firstPart += "a.[Mar7_] = b.[Mar7_], "; }
			if (set.Contains("Apr7_")) { firstPart += "a.[Apr7_] = b.[Apr7_], "; }
			if (set.Contains("May7_")) { firstPart += "a.[May7_] = b.[May7_], "; }
			if (set.Contains("Jun7_")) { firstPart += "a.[Jun7_] = b.[Jun7_], "; }
			if (set.Contains("Jul7_")) { firstPart += "a.[Jul7_] = b.[Jul7_], "; }
			if (set.Contains("Aug7_")) { firstPart += "a.[Aug7_] = b.[Aug7_], "; }
			if (set.Contains("Sep7_")) { firstPart += "a.[Sep7_] = b.[Sep7_], "; }
			if (set.Contains("Oct7_")) { firstPart += "a.[Oct7_] = b.[Oct7_], "; }
			if (set.Contains("Nov7_")) { firstPart += "a.[Nov7_] = b.[Nov7_], "; }
			if (set.Contains("Dec7_")) { firstPart += "a.[Dec7_] = b.[Dec7_], "; }
			if (set.Contains("Jan8_")) { firstPart += "a.[Jan8_] = b.[Jan8_], "; }
			if (set.Contains("Covered_all_12_months8_")) { firstPart += "a.[Covered_all_12_months8_] = b.[Covered_all_12_months8_], "; }
			if (set.Contains("Feb8_")) { firstPart += "a.[Feb8_] = b.[Feb8_], "; }
			if (set.Contains("Mar8_")) { firstPart += "a.[Mar8_] = b.[Mar8_], "; }
			if (set.Contains("Apr8_")) { firstPart += "a.[Apr8_] = b.[Apr8_], "; }
			if (set.Contains("May8_")) { firstPart += "a.[May8_] = b.[May8_], "; }
			if (set.Contains("Jun8_")) { firstPart += "a.[Jun8_] = b.[Jun8_], "; }
			if (set.Contains("Jul8_")) { firstPart += "a.[Jul8_] = b.[Jul8_], "; }
			if (set.Contains("Aug8_")) { firstPart += "a.[Aug8_] = b.[Aug8_], "; }
			if (set.Contains("Sep8_")) { firstPart += "a.[Sep8_] = b.[Sep8_], "; }
			if (set.Contains("Oct8_")) { firstPart += "a.[Oct8_] = b.[Oct8_], "; }
			if (set.Contains("Nov8_")) { firstPart += "a.[Nov8_] = b.[Nov8_], "; }
			if (set.Contains("Dec8_")) { firstPart += "a.[Dec8_] = b.[Dec8_], "; }
			if (set.Contains("Jan9_")) { firstPart += "a.[Jan9_] = b.[Jan9_], "; }
			if (set.Contains("Covered_all_12_months9_")) { firstPart += "a.[Covered_all_12_months9_] = b.[Covered_all_12_months9_], "; }
			if (set.Contains("Feb9_")) { firstPart += "a.[Feb9_] = b.[Feb9_], "; }
			if (set.Contains("Mar9_")) { firstPart += "a.[Mar9_] = b.[Mar9_], "; }
			if (set.Contains("Apr9_")) { firstPart += "a.[Apr9_] = b.[Apr9_], "; }
			if (set.Contains("May9_")) { firstPart += "a.[May9_] = b.[May9_], "; }
			if (set.Contains("Jun9_")) { firstPart += "a.[Jun9_] = b.[Jun9_], "; }
			if (set.Contains("Jul9_")) { firstPart += "a.[Jul9_] = b.[Jul9_], "; }
			if (set.Contains("Aug9_")) { firstPart += "a.[Aug9_] = b.[Aug9_], "; }
			if (set.Contains("Sep9_")) { firstPart += "a.[Sep9_] = b.[Sep9_], "; }
			if (set.Contains("Oct9_")) { firstPart += "a.[Oct9_] = b.[Oct9_], "; }
			if (set.Contains("Nov9_")) { firstPart += "a.[Nov9_] = b.[Nov9_], "; }
			if (set.Contains("Dec9_")) { firstPart += "a.[Dec9_] = b.[Dec9_], "; }
			if (set.Contains("Jan10_")) { firstPart += "a.[Jan10_] = b.[Jan10_], "; }
			if (set.Contains("Covered_all_12_months10_")) { firstPart += "a.[Covered_all_12_months10_] = b.[Covered_all_12_months10_], "; }
			if (set.Contains("Feb10_")) { firstPart += "a.[Feb10_] = b.[Feb10_], "; }
			if (set.Contains("Mar10_")) { firstPart += "a.[Mar10_] = b.[Mar10_], "; }
			if (set.Contains("Apr10_")) { firstPart += "a.[Apr10_] = b.[Apr10_], "; }
			if (set.Contains("Jun10_")) { firstPart += "a.[Jun10_] = b.[Jun10_], "; }
			if (set.Contains("Jul10_")) { firstPart += "a.[Jul10_] = b.[Jul10_], "; }
			if (set.Contains("Aug10_")) { firstPart += "a.[Aug10_] = b.[Aug10_], "; }
			if (set.Contains("Sep10_")) { firstPart += "a.[Sep10_] = b.[Sep10_], "; }
			if (set.Contains("Oct10_")) { firstPart += "a.[Oct10_] = b.[Oct10_], "; }
			if (set.Contains("Nov10_")) { firstPart += "a.[Nov10_] = b.[Nov10_], "; }
			if (set.Contains("Dec10_")) { firstPart += "a.[Dec10_] = b.[Dec10_], "; }
			if (set.Contains("Jan11_")) { firstPart += "a.[Jan11_] = b.[Jan11_], "; }
			if (set.Contains("Covered_all_12_months11_")) { firstPart += "a.[Covered_all_12_months11_] = b.[Covered_all_12_months11_], "; }
			if (set.Contains("Feb11_")) { firstPart += "a.[Feb11_] = b.[Feb11_], "; }
			if (set.Contains("Mar11_")) { firstPart += "a.[Mar11_] = b.[Mar11_], "; }
			if (set.Contains("Apr11_")) { firstPart += "a.[Apr11_] = b.[Apr11_], "; }
			// As elsewhere, May10_ appears among the slot 11 entries; the order of the SET list
			// has no effect on the result.
			if (set.Contains("May10_")) { firstPart += "a.[May10_] = b.[May10_], "; }
			if (set.Contains("Jun11_")) { firstPart += "a.[Jun11_] = b.[Jun11_], "; }
			if (set.Contains("Jul11_")) { firstPart += "a.[Jul11_] = b.[Jul11_], "; }
			if (set.Contains("Aug11_")) { firstPart += "a.[Aug11_] = b.[Aug11_], "; }
			if (set.Contains("Sep11_")) { firstPart += "a.[Sep11_] = b.[Sep11_], "; }
			if (set.Contains("Oct11_")) { firstPart += "a.[Oct11_] = b.[Oct11_], "; }
			if (set.Contains("Nov11_")) { firstPart += "a.[Nov11_] = b.[Nov11_], "; }
			if (set.Contains("Dec11_")) { firstPart += "a.[Dec11_] = b.[Dec11_], "; }
			if (set.Contains("May11_")) { firstPart += "a.[May11_] = b.[May11_], "; }
			if (set.Contains("Jan12_")) { firstPart += "a.[Jan12_] = b.[Jan12_], "; }
			if (set.Contains("Covered_all_12_months12_")) { firstPart += "a.[Covered_all_12_months12_] = b.[Covered_all_12_months12_], "; }
			if (set.Contains("Feb12_")) { firstPart += "a.[Feb12_] = b.[Feb12_], "; }
			if (set.Contains("Mar12_")) { firstPart += "a.[Mar12_] = b.[Mar12_], "; }
			if (set.Contains("Apr12_")) { firstPart += "a.[Apr12_] = b.[Apr12_], "; }
			if (set.Contains("Jul12_")) { firstPart += "a.[Jul12_] = b.[Jul12_], "; }
			if (set.Contains("Aug12_")) { firstPart += "a.[Aug12_] = b.[Aug12_], "; }
			if (set.Contains("Sep12_")) { firstPart += "a.[Sep12_] = b.[Sep12_], "; }
			if (set.Contains("Oct12_")) { firstPart += "a.[Oct12_] = b.[Oct12_], "; }
			if (set.Contains("Nov12_")) { firstPart += "a.[Nov12_] = b.[Nov12_], "; }
			if (set.Contains("Dec12_")) { firstPart += "a.[Dec12_] = b.[Dec12_], "; }
			if (set.Contains("May12_")) { firstPart += "a.[May12_] = b.[May12_], "; }
			if (set.Contains("Jan13_")) { firstPart += "a.[Jan13_] = b.[Jan13_], "; }
			if (set.Contains("Covered_all_12_months13_")) { firstPart += "a.[Covered_all_12_months13_] = b.[Covered_all_12_months13_], "; }
			if (set.Contains("Feb13_")) { firstPart += "a.[Feb13_] = b.[Feb13_], "; }
			if (set.Contains("Apr13_")) { firstPart += "a.[Apr13_] = b.[Apr13_], "; }
			if (set.Contains("Jun12_")) { firstPart += "a.[Jun12_] = b.[Jun12_], "; }
			if (set.Contains("Jul13_")) { firstPart += "a.[Jul13_] = b.[Jul13_], "; }
			if (set.Contains("Aug13_")) { firstPart += "a.[Aug13_] = b.[Aug13_], "; }
			if (set.Contains("Sep13_")) { firstPart += "a.[Sep13_] = b.[Sep13_], "; }
			if (set.Contains("Oct13_")) { firstPart += "a.[Oct13_] = b.[Oct13_], "; }
			if (set.Contains("Nov13_")) { firstPart += "a.[Nov13_] = b.[Nov13_], "; }
			if (set.Contains("Dec13_")) { firstPart += "a.[Dec13_] = b.[Dec13_], "; }
			if (set.Contains("May13_")) { firstPart += "a.[May13_] = b.[May13_], "; }
			if (set.Contains("Jun13_")) { firstPart += "a.[Jun13_] = b.[Jun13_], "; }
			if (set.Contains("Jan14_")) { firstPart += "a.[Jan14_] = b.[Jan14_], "; }
			if (set.Contains("Covered_all_12_months14_")) { firstPart += "a.[Covered_all_12_months14_] = b.[Covered_all_12_months14_], "; }
			if (set.Contains("Feb14_")) { firstPart += "a.[Feb14_] = b.[Feb14_], "; }
			if (set.Contains("Mar13_")) { firstPart += "a.[Mar13_] = b.[Mar13_], "; }
			if (set.Contains("Apr14_")) { firstPart += "a.[Apr14_] = b.[Apr14_], "; }
			if (set.Contains("Jul14_")) { firstPart += "a.[Jul14_] = b.[Jul14_], "; }
			if (set.Contains("Aug14_")) { firstPart += "a.[Aug14_] = b.[Aug14_], "; }
			if (set.Contains("Sep14_")) { firstPart += "a.[Sep14_] = b.[Sep14_], "; }
			if (set.Contains("Oct14_")) { firstPart += "a.[Oct14_] = b.[Oct14_], "; }
			if (set.Contains("Nov14_")) { firstPart += "a.[Nov14_] = b.[Nov14_], "; }
			if (set.Contains("Dec14_")) { firstPart += "a.[Dec14_] = b.[Dec14_], "; }
			if (set.Contains("May14_")) { firstPart += "a.[May14_] = b.[May14_], "; }
			if (set.Contains("Jun14_")) { firstPart += "a.[Jun14_] = b.[Jun14_], "; }
			if (set.Contains("Mar14_")) { firstPart += "a.[Mar14_] = b.[Mar14_], "; }
			if (set.Contains("Jan15_")) { firstPart += "a.[Jan15_] = b.[Jan15_], "; }
			if (set.Contains("Covered_all_12_months15_")) { firstPart += "a.[Covered_all_12_months15_] = b.[Covered_all_12_months15_], "; }
			if (set.Contains("Feb15_")) { firstPart += "a.[Feb15_] = b.[Feb15_], "; }
			if (set.Contains("Apr15_")) { firstPart += "a.[Apr15_] = b.[Apr15_], "; }
			if (set.Contains("Jul15_")) { firstPart += "a.[Jul15_] = b.[Jul15_], "; }
			if (set.Contains("Aug15_")) { firstPart += "a.[Aug15_] = b.[Aug15_], "; }
			if (set.Contains("Sep15_")) { firstPart += "a.[Sep15_] = b.[Sep15_], "; }
			if (set.Contains("Oct15_")) { firstPart += "a.[Oct15_] = b.[Oct15_], "; }
			if (set.Contains("Nov15_")) { firstPart += "a.[Nov15_] = b.[Nov15_], "; }
			if (set.Contains("Dec15_")) { firstPart += "a.[Dec15_] = b.[Dec15_], "; }
			if (set.Contains("May15_")) { firstPart += "a.[May15_] = b.[May15_], "; }
			if (set.Contains("Jun15_")) { firstPart += "a.[Jun15_] = b.[Jun15_], "; }
			if (set.Contains("Mar15_")) { firstPart += "a.[Mar15_] = b.[Mar15_], "; }
			if (set.Contains("Jan16_")) { firstPart += "a.[Jan16_] = b.[Jan16_], "; }
			if (set.Contains("Covered_all_12_months16_")) { firstPart += "a.[Covered_all_12_months16_] = b.[Covered_all_12_months16_], "; }
			if (set.Contains("Feb16_")) { firstPart += "a.[Feb16_] = b.[Feb16_], "; }
			if (set.Contains("Apr16_")) { firstPart += "a.[Apr16_] = b.[Apr16_], "; }
			if (set.Contains("Jul16_")) { firstPart += "a.[Jul16_] = b.[Jul16_], "; }
			if (set.Contains("Aug16_")) { firstPart += "a.[Aug16_] = b.[Aug16_], "; }
			if (set.Contains("Sep16_")) { firstPart += "a.[Sep16_] = b.[Sep16_], "; }
			if (set.Contains("Oct16_")) { firstPart += "a.[Oct16_] = b.[Oct16_], "; }
			if (set.Contains("Nov16_")) { firstPart += "a.[Nov16_] = b.[Nov16_], "; }
			if (set.Contains("Dec16_")) { firstPart += "a.[Dec16_] = b.[Dec16_], "; }
			if (set.Contains("May16_")) { firstPart += "a.[May16_] = b.[May16_], "; }
			if (set.Contains("Jun16_")) { firstPart += "a.[Jun16_] = b.[Jun16_], "; }
			if (set.Contains("Mar16_")) { firstPart += "a.[Mar16_] = b.[Mar16_], "; }
			if (set.Contains("Jan17_")) { firstPart += "a.[Jan17_] = b.[Jan17_], "; }
			if (set.Contains("Covered_all_12_months17_")) { firstPart += "a.[Covered_all_12_months17_] = b.[Covered_all_12_months17_], "; }
			if (set.Contains("Feb17_")) { firstPart += "a.[Feb17_] = b.[Feb17_], "; }
			if (set.Contains("Apr17_")) { firstPart += "a.[Apr17_] = b.[Apr17_], "; }
			if (set.Contains("Jul17_")) { firstPart += "a.[Jul17_] = b.[Jul17_], "; }
			if (set.Contains("Aug17_")) { firstPart += "a.[Aug17_] = b.[Aug17_], "; }
			if (set.Contains("Sep17_")) { firstPart += "a.[Sep17_] = b.[Sep17_], "; }
			if (set.Contains("Oct17_")) { firstPart += "a.[Oct17_] = b.[Oct17_], "; }
			if (set.Contains("Nov17_")) { firstPart += "a.[Nov17_] = b.[Nov17_], "; }
			if (set.Contains("Dec17_")) { firstPart += "a.[Dec17_] = b.[Dec17_], "; }
			if (set.Contains("May17_")) { firstPart += "a.[May17_] = b.[May17_], "; }
			if (set.Contains("Jun17_")) { firstPart += "a.[Jun17_] = b.[Jun17_], "; }
			if (set.Contains("Mar17_")) { firstPart += "a.[Mar17_] = b.[Mar17_], "; }
			if (set.Contains("Jan18_")) { firstPart += "a.[Jan18_] = b.[Jan18_], "; }
			if (set.Contains("Covered_all_12_months18_")) { firstPart += "a.[Covered_all_12_months18_] = b.[Covered_all_12_months18_], "; }
			if (set.Contains("Feb18_")) { firstPart += "a.[Feb18_] = b.[Feb18_], "; }
			if (set.Contains("Apr18_")) { firstPart += "a.[Apr18_] = b.[Apr18_], "; }
			if (set.Contains("Jul18_")) { firstPart += "a.[Jul18_] = b.[Jul18_], "; }
			if (set.Contains("Aug18_")) { firstPart += "a.[Aug18_] = b.[Aug18_], "; }
			if (set.Contains("Sep18_")) { firstPart += "a.[Sep18_] = b.[Sep18_], "; }
			if (set.Contains("Oct18_")) { firstPart += "a.[Oct18_] = b.[Oct18_], "; }
			if (set.Contains("Nov18_")) { firstPart += "a.[Nov18_] = b.[Nov18_], "; }
			if (set.Contains("Dec18_")) { firstPart += "a.[Dec18_] = b.[Dec18_], "; }
			if (set.Contains("May18_")) { firstPart += "a.[May18_] = b.[May18_], "; }
			if (set.Contains("Jun18_")) { firstPart += "a.[Jun18_] = b.[Jun18_], "; }
			if (set.Contains("Mar18_")) { firstPart += "a.[Mar18_] = b.[Mar18_], "; }
			if (set.Contains("Covered_SSN_TIN7_")) { firstPart += "a.[Covered_SSN_TIN7_] = b.[Covered_SSN_TIN7_], "; }
			if (set.Contains("Covered_DOB7_")) { firstPart += "a.[Covered_DOB7_] = b.[Covered_DOB7_], "; }
			if (set.Contains("Covered_DOB8_")) { firstPart += "a.[Covered_DOB8_] = b.[Covered_DOB8_], "; }
			if (set.Contains("Covered_SSN_TIN8_")) { firstPart += "a.[Covered_SSN_TIN8_] = b.[Covered_SSN_TIN8_], "; }
			if (set.Contains("Covered_DOB9_")) { firstPart += "a.[Covered_DOB9_] = b.[Covered_DOB9_], "; }
			if (set.Contains("Covered_SSN_TIN9_")) { firstPart += "a.[Covered_SSN_TIN9_] = b.[Covered_SSN_TIN9_], "; }
			if (set.Contains("Covered_SSN_TIN10_")) { firstPart += "a.[Covered_SSN_TIN10_] = b.[Covered_SSN_TIN10_], "; }
			if (set.Contains("Covered_DOB10_")) { firstPart += "a.[Covered_DOB10_] = b.[Covered_DOB10_], "; }
			if (set.Contains("Covered_DOB11_")) { firstPart += "a.[Covered_DOB11_] = b.[Covered_DOB11_], "; }
			if (set.Contains("Covered_SSN_TIN11_")) { firstPart += "a.[Covered_SSN_TIN11_] = b.[Covered_SSN_TIN11_], "; }
			if (set.Contains("Covered_DOB12_")) { firstPart += "a.[Covered_DOB12_] = b.[Covered_DOB12_], "; }
			if (set.Contains("Covered_SSN_TIN12_")) { firstPart += "a.[Covered_SSN_TIN12_] = b.[Covered_SSN_TIN12_], "; }
			if (set.Contains("Covered_SSN_TIN13_")) { firstPart += "a.[Covered_SSN_TIN13_] = b.[Covered_SSN_TIN13_], "; }
			if (set.Contains("Covered_DOB13_")) { firstPart += "a.[Covered_DOB13_] = b.[Covered_DOB13_], "; }
			if (set.Contains("Covered_SSN_TIN14_")) { firstPart += "a.[Covered_SSN_TIN14_] = b.[Covered_SSN_TIN14_], "; }
			if (set.Contains("Covered_DOB14_")) { firstPart += "a.[Covered_DOB14_] = b.[Covered_DOB14_], "; }
			if (set.Contains("Covered_SSN_TIN15_")) { firstPart += "a.[Covered_SSN_TIN15_] = b.[Covered_SSN_TIN15_], "; }
			if (set.Contains("Covered_DOB15_")) { firstPart += "a.[Covered_DOB15_] = b.[Covered_DOB15_], "; }
			if (set.Contains("Covered_DOB16_")) { firstPart += "a.[Covered_DOB16_] = b.[Covered_DOB16_], "; }
			if (set.Contains("Covered_SSN_TIN16_")) { firstPart += "a.[Covered_SSN_TIN16_] = b.[Covered_SSN_TIN16_], "; }
			if (set.Contains("Covered_DOB17_")) { firstPart += "a.[Covered_DOB17_] = b.[Covered_DOB17_], "; }
			if (set.Contains("Covered_SSN_TIN17_")) { firstPart += "a.[Covered_SSN_TIN17_] = b.[Covered_SSN_TIN17_], "; }
			if (set.Contains("Covered_SSN_TIN18_")) { firstPart += "a.[Covered_SSN_TIN18_] = b.[Covered_SSN_TIN18_], "; }
			if (set.Contains("Covered_DOB18_")) { firstPart += "a.[Covered_DOB18_] = b.[Covered_DOB18_], "; }
			if (set.Contains("Covered_FirstName7_")) { firstPart += "a.[Covered_FirstName7_] = b.[Covered_FirstName7_], "; }
			if (set.Contains("Covered_MiddleInitial7_")) { firstPart += "a.[Covered_MiddleInitial7_] = b.[Covered_MiddleInitial7_], "; }
			if (set.Contains("Covered_LastName7_")) { firstPart += "a.[Covered_LastName7_] = b.[Covered_LastName7_], "; }
			if (set.Contains("Covered_LastName8_")) { firstPart += "a.[Covered_LastName8_] = b.[Covered_LastName8_], "; }
			if (set.Contains("Covered_MiddleInitial8_")) { firstPart += "a.[Covered_MiddleInitial8_] = b.[Covered_MiddleInitial8_], "; }
			if (set.Contains("Covered_FirstName8_")) { firstPart += "a.[Covered_FirstName8_] = b.[Covered_FirstName8_], "; }
			if (set.Contains("Covered_LastName9_")) { firstPart += "a.[Covered_LastName9_] = b.[Covered_LastName9_], "; }
			if (set.Contains("Covered_MiddleInitial9_")) { firstPart += "a.[Covered_MiddleInitial9_] = b.[Covered_MiddleInitial9_], "; }
			if (set.Contains("Covered_FirstName9_")) { firstPart += "a.[Covered_FirstName9_] = b.[Covered_FirstName9_], "; }
			if (set.Contains("Covered_LastName10_")) { firstPart += "a.[Covered_LastName10_] = b.[Covered_LastName10_], "; }
			if (set.Contains("Covered_MiddleInitial10_")) { firstPart += "a.[Covered_MiddleInitial10_] = b.[Covered_MiddleInitial10_], "; }
			if (set.Contains("Covered_FirstName10_")) { firstPart += "a.[Covered_FirstName10_] = b.[Covered_FirstName10_], "; }
			if (set.Contains("Covered_LastName11_")) { firstPart += "a.[Covered_LastName11_] = b.[Covered_LastName11_], "; }
			if (set.Contains("Covered_MiddleInitial11_")) { firstPart += "a.[Covered_MiddleInitial11_] = b.[Covered_MiddleInitial11_], "; }
			if (set.Contains("Covered_FirstName11_")) { firstPart += "a.[Covered_FirstName11_] = b.[Covered_FirstName11_], "; }
			if (set.Contains("Covered_LastName12_")) { firstPart += "a.[Covered_LastName12_] = b.[Covered_LastName12_], "; }
			if (set.Contains("Covered_MiddleInitial12_")) { firstPart += "a.[Covered_MiddleInitial12_] = b.[Covered_MiddleInitial12_], "; }
			if (set.Contains("Covered_FirstName12_")) { firstPart += "a.[Covered_FirstName12_] = b.[Covered_FirstName12_], "; }
			if (set.Contains("Covered_LastName13_")) { firstPart += "a.[Covered_LastName13_] = b.[Covered_LastName13_], "; }
			if (set.Contains("Covered_MiddleInitial13_")) { firstPart += "a.[Covered_MiddleInitial13_] = b.[Covered_MiddleInitial13_], "; }
			if (set.Contains("Covered_FirstName13_")) { firstPart += "a.[Covered_FirstName13_] = b.[Covered_FirstName13_], "; }
			if (set.Contains("Covered_LastName14_")) { firstPart += "a.[Covered_LastName14_] = b.[Covered_LastName14_], "; }
			if (set.Contains("Covered_MiddleInitial14_")) { firstPart += "a.[Covered_MiddleInitial14_] = b.[Covered_MiddleInitial14_], "; }
			if (set.Contains("Covered_FirstName14_")) { firstPart += "a.[Covered_FirstName14_] = b.[Covered_FirstName14_], "; }
			if (set.Contains("Covered_LastName15_")) { firstPart += "a.[Covered_LastName15_] = b.[Covered_LastName15_], "; }
			if (set.Contains("Covered_MiddleInitial15_")) { firstPart += "a.[Covered_MiddleInitial15_] = b.[Covered_MiddleInitial15_], "; }
			if (set.Contains("Covered_FirstName15_")) { firstPart += "a.[Covered_FirstName15_] = b.[Covered_FirstName15_], "; }
			if (set.Contains("Covered_LastName16_")) { firstPart += "a.[Covered_LastName16_] = b.[Covered_LastName16_], "; }
			if (set.Contains("Covered_MiddleInitial16_")) { firstPart += "a.[Covered_MiddleInitial16_] = b.[Covered_MiddleInitial16_], "; }
			if (set.Contains("Covered_FirstName16_")) { firstPart += "a.[Covered_FirstName16_] = b.[Covered_FirstName16_], "; }
			if (set.Contains("Covered_LastName17_")) { firstPart += "a.[Covered_LastName17_] = b.[Covered_LastName17_], "; }
			if (set.Contains("Covered_MiddleInitial17_")) { firstPart += "a.[Covered_MiddleInitial17_] = b.[Covered_MiddleInitial17_], "; }
			if (set.Contains("Covered_FirstName17_")) { firstPart += "a.[Covered_FirstName17_] = b.[Covered_FirstName17_], "; }
			if (set.Contains("Covered_LastName18_")) { firstPart += "a.[Covered_LastName18_] = b.[Covered_LastName18_], "; }
			if (set.Contains("Covered_MiddleInitial18_")) { firstPart += "a.[Covered_MiddleInitial18_] = b.[Covered_MiddleInitial18_], "; }
			if (set.Contains("Covered_FirstName18_")) { firstPart += "a.[Covered_FirstName18_] = b.[Covered_FirstName18_], "; }
			if (set.Contains("Covered_Suffix7_")) { firstPart += "a.[Covered_Suffix7_] = b.[Covered_Suffix7_], "; }
			if (set.Contains("Covered_Suffix8_")) { firstPart += "a.[Covered_Suffix8_] = b.[Covered_Suffix8_], "; }
			if (set.Contains("Covered_Suffix9_")) { firstPart += "a.[Covered_Suffix9_] = b.[Covered_Suffix9_], "; }
			if (set.Contains("Covered_Suffix10_")) { firstPart += "a.[Covered_Suffix10_] = b.[Covered_Suffix10_], "; }
			if (set.Contains("Covered_Suffix11_")) { firstPart += "a.[Covered_Suffix11_] = b.[Covered_Suffix11_], "; }
			if (set.Contains("Covered_Suffix12_")) { firstPart += "a.[Covered_Suffix12_] = b.[Covered_Suffix12_], "; }
			if (set.Contains("Covered_Suffix13_")) { firstPart += "a.[Covered_Suffix13_] = b.[Covered_Suffix13_], "; }
			if (set.Contains("Covered_Suffix14_")) { firstPart += "a.[Covered_Suffix14_] = b.[Covered_Suffix14_], "; }
			if (set.Contains("Covered_Suffix15_")) { firstPart += "a.[Covered_Suffix15_] = b.[Covered_Suffix15_], "; }
			if (set.Contains("Covered_Suffix16_")) { firstPart += "a.[Covered_Suffix16_] = b.[Covered_Suffix16_], "; }
			if (set.Contains("Covered_Suffix17_")) { firstPart += "a.[Covered_Suffix17_] = b.[Covered_Suffix17_], "; }
			if (set.Contains("Covered_Suffix18_")) { firstPart += "a.[Covered_Suffix18_] = b.[Covered_Suffix18_], "; }
			if (set.Contains("Responsible_Address_")) { firstPart += "a.[Responsible_Address_] = b.[Responsible_Address_], "; }
			if (set.Contains("Employer_Address_")) { firstPart += "a.[Employer_Address_] = b.[Employer_Address_], "; }
			if (set.Contains("Responsible_Address_2_")) { firstPart += "a.[Responsible_Address_2_] = b.[Responsible_Address_2_], "; }
			if (set.Contains("Responsible_Phone_")) { firstPart += "a.[Responsible_Phone_] = b.[Responsible_Phone_], "; }
			if (set.Contains("Responsible_Email_")) { firstPart += "a.[Responsible_Email_] = b.[Responsible_Email_], "; }
			if (set.Contains("Employer_Address_2_")) { firstPart += "a.[Employer_Address_2_] = b.[Employer_Address_2_], "; }
			if (set.Contains("Employer_Phone_")) { firstPart += "a.[Employer_Phone_] = b.[Employer_Phone_], "; }
			if (set.Contains("Employer_Email_")) { firstPart += "a.[Employer_Email_] = b.[Employer_Email_], "; }
			if (set.Contains("Suffix_")) { firstPart += "a.[Suffix_] = b.[Suffix_], "; }
			if (set.Contains("Employer_ZIP_code_")) { firstPart += "a.[Employer_ZIP_code_] = b.[Employer_ZIP_code_], "; }
			if (set.Contains("Employer_Country_code_")) { firstPart += "a.[Employer_Country_code_] = b.[Employer_Country_code_], "; }
			if (set.Contains("Responsible_Zipcode_")) { firstPart += "a.[Responsible_Zipcode_] = b.[Responsible_Zipcode_], "; }
			if (set.Contains("Responsible_Country_code_")) { firstPart += "a.[Responsible_Country_code_] = b.[Responsible_Country_code_], "; }
			if (set.Contains("Issuer_Zipcode_")) { firstPart += "a.[Issuer_Zipcode_] = b.[Issuer_Zipcode_], "; }
			if (set.Contains("Issuer_Country_code_")) { firstPart += "a.[Issuer_Country_code_] = b.[Issuer_Country_code_], "; }
			if (set.Contains("Responsible_City_town_")) { firstPart += "a.[Responsible_City_town_] = b.[Responsible_City_town_], "; }
			// This is the last SET entry. A new column needs a line here too, or updates will
			// leave it unchanged.
			if (set.Contains("Origin_health_cover_")) { firstPart += "a.[Origin_health_cover_] = b.[Origin_health_cover_], "; }
			// Removes the trailing ", " after the last assignment.
			firstPart = firstPart.Substring(0, firstPart.Length - 2);
			// The inner join limits the update to stored rows whose Id appears in @rows. Id is
			// never in the SET list, so the key itself is not changed.
			return firstPart + " FROM [Forms2020].[1095-B] a INNER JOIN @rows b ON a.[Id] = b.Id";
		}

		private string GetSelectSql()
		{
			var set = GetColumnSet();
			// a.[Id] always comes first and is always present. ExecuteData needs it to map each
			// row, and it also keeps the trim below from cutting into the keyword.
			string firstPart = "SELECT a.[Id], ";
			// Columns are selected from the table alias a, not from @rows, so the values read back
			// are the stored ones rather than those just sent.
			if (set.Contains("Void_")) { firstPart += "a.[Void_], "; }
			if (set.Contains("Responsible_State_province_")) { firstPart += "a.[Responsible_State_province_], "; }
			if (set.Contains("Employer_Name_")) { firstPart += "a.[Employer_Name_], "; }
			if (set.Contains("Employer_ID_EIN_")) { firstPart += "a.[Employer_ID_EIN_], "; }
			if (set.Contains("Employer_City_town_")) { firstPart += "a.[Employer_City_town_], "; }
			if (set.Contains("Employer_State_province_")) { firstPart += "a.[Employer_State_province_], "; }
			if (set.Contains("Issuer_Name_")) { firstPart += "a.[Issuer_Name_], "; }
			if (set.Contains("Issuer_EIN_")) { firstPart += "a.[Issuer_EIN_], "; }
			if (set.Contains("Issuer_Telephone_")) { firstPart += "a.[Issuer_Telephone_], "; }
			if (set.Contains("Issuer_Address_")) { firstPart += "a.[Issuer_Address_], "; }
			if (set.Contains("Issuer_City_town_")) { firstPart += "a.[Issuer_City_town_], "; }
			if (set.Contains("Issuer_State_province_")) { firstPart += "a.[Issuer_State_province_], "; }
			if (set.Contains("Covered_all_12_months1_")) { firstPart += "a.[Covered_all_12_months1_], "; }
			if (set.Contains("Covered_DOB1_")) { firstPart += "a.[Covered_DOB1_], "; }
			if (set.Contains("Feb1_")) { firstPart += "a.[Feb1_], "; }
			if (set.Contains("Nov1_")) { firstPart += "a.[Nov1_], "; }
			if (set.Contains("Apr2_")) { firstPart += "a.[Apr2_], "; }
			if (set.Contains("Covered_SSN_TIN3_")) { firstPart += "a.[Covered_SSN_TIN3_], "; }
			if (set.Contains("Covered_SSN_TIN5_")) { firstPart += "a.[Covered_SSN_TIN5_], "; }
			if (set.Contains("Corrected_")) { firstPart += "a.[Corrected_], "; }
			if (set.Contains("Covered_MiddleInitial1_")) { firstPart += "a.[Covered_MiddleInitial1_], "; }
			if (set.Contains("Covered_SSN_TIN1_")) { firstPart += "a.[Covered_SSN_TIN1_], "; }
			if (set.Contains("Covered_FirstName1_")) { firstPart += "a.[Covered_FirstName1_], "; }
			if (set.Contains("Covered_LastName1_")) { firstPart += "a.[Covered_LastName1_], "; }
			if (set.Contains("Covered_SSN_TIN2_")) { firstPart += "a.[Covered_SSN_TIN2_], "; }
			if (set.Contains("Covered_SSN_TIN4_")) { firstPart += "a.[Covered_SSN_TIN4_], "; }
			if (set.Contains("Covered_SSN_TIN6_")) { firstPart += "a.[Covered_SSN_TIN6_], "; }
			if (set.Contains("Covered_DOB2_")) { firstPart += "a.[Covered_DOB2_], "; }
			if (set.Contains("Covered_DOB4_")) { firstPart += "a.[Covered_DOB4_], "; }
			if (set.Contains("Covered_DOB6_")) { firstPart += "a.[Covered_DOB6_], "; }
			if (set.Contains("Covered_all_12_months2_")) { firstPart += "a.[Covered_all_12_months2_], "; }
			if (set.Contains("Covered_all_12_months3_")) { firstPart += "a.[Covered_all_12_months3_], "; }
			if (set.Contains("Covered_all_12_months4_")) { firstPart += "a.[Covered_all_12_months4_], "; }
			if (set.Contains("Covered_all_12_months5_")) { firstPart += "a.[Covered_all_12_months5_], "; }
			if (set.Contains("Covered_all_12_months6_")) { firstPart += "a.[Covered_all_12_months6_], "; }
			if (set.Contains("Jan1_")) { firstPart += "a.[Jan1_], "; }
			if (set.Contains("Mar1_")) { firstPart += "a.[Mar1_], "; }
			if (set.Contains("Apr1_")) { firstPart += "a.[Apr1_], "; }
			if (set.Contains("May1_")) { firstPart += "a.[May1_], "; }
			if (set.Contains("Jun1_")) { firstPart += "a.[Jun1_], "; }
			if (set.Contains("Jul1_")) { firstPart += "a.[Jul1_], "; }
			if (set.Contains("Aug1_")) { firstPart += "a.[Aug1_], "; }
			if (set.Contains("Sep1_")) { firstPart += "a.[Sep1_], "; }
			if (set.Contains("Oct1_")) { firstPart += "a.[Oct1_], "; }
			if (set.Contains("Dec1_")) { firstPart += "a.[Dec1_], "; }
			if (set.Contains("Feb2_")) { firstPart += "a.[Feb2_], "; }
			if (set.Contains("Nov2_")) { firstPart += "a.[Nov2_], "; }
			if (set.Contains("Jan2_")) { firstPart += "a.[Jan2_], "; }
			if (set.Contains("Mar2_")) { firstPart += "a.[Mar2_], "; }
			if (set.Contains("May2_")) { firstPart += "a.[May2_], "; }
			if (set.Contains("Jun2_")) { firstPart += "a.[Jun2_], "; }
			if (set.Contains("Jul2_")) { firstPart += "a.[Jul2_], "; }
			if (set.Contains("Aug2_")) { firstPart += "a.[Aug2_], "; }
			if (set.Contains("Sep2_")) { firstPart += "a.[Sep2_], "; }
			if (set.Contains("Oct2_")) { firstPart += "a.[Oct2_], "; }
			if (set.Contains("Dec2_")) { firstPart += "a.[Dec2_], "; }
			if (set.Contains("Covered_MiddleInitial2_")) { firstPart += "a.[Covered_MiddleInitial2_], "; }
			if (set.Contains("Covered_MiddleInitial3_")) { firstPart += "a.[Covered_MiddleInitial3_], "; }
			if (set.Contains("Covered_DOB3_")) { firstPart += "a.[Covered_DOB3_], "; }
			if (set.Contains("Mar3_")) { firstPart += "a.[Mar3_], "; }
			if (set.Contains("Apr3_")) { firstPart += "a.[Apr3_], "; }
			if (set.Contains("Feb3_")) { firstPart += "a.[Feb3_], "; }
			if (set.Contains("Nov3_")) { firstPart += "a.[Nov3_], "; }
			if (set.Contains("Jan3_")) { firstPart += "a.[Jan3_], "; }
			if (set.Contains("May3_")) { firstPart += "a.[May3_], "; }
			if (set.Contains("Jun3_")) { firstPart += "a.[Jun3_], "; }
			if (set.Contains("Jul3_")) { firstPart += "a.[Jul3_], "; }
			if (set.Contains("Aug3_")) { firstPart += "a.[Aug3_], "; }
			if (set.Contains("Sep3_")) { firstPart += "a.[Sep3_], "; }
			if (set.Contains("Oct3_")) { firstPart += "a.[Oct3_], "; }
			if (set.Contains("Dec3_")) { firstPart += "a.[Dec3_], "; }
			if (set.Contains("Covered_MiddleInitial4_")) { firstPart += "a.[Covered_MiddleInitial4_], "; }
			if (set.Contains("Mar4_")) { firstPart += "a.[Mar4_], "; }
			if (set.Contains("Apr4_")) { firstPart += "a.[Apr4_], "; }
			if (set.Contains("Feb4_")) { firstPart += "a.[Feb4_], "; }
			if (set.Contains("Nov4_")) { firstPart += "a.[Nov4_], "; }
			if (set.Contains("Jan4_")) { firstPart += "a.[Jan4_], "; }
			if (set.Contains("May4_")) { firstPart += "a.[May4_], "; }
			if (set.Contains("Jun4_")) { firstPart += "a.[Jun4_], "; }
			if (set.Contains("Jul4_")) { firstPart += "a.[Jul4_], "; }
			if (set.Contains("Aug4_")) { firstPart += "a.[Aug4_], "; }
			if (set.Contains("Sep4_")) { firstPart += "a.[Sep4_], "; }
			if (set.Contains("Oct4_")) { firstPart += "a.[Oct4_], "; }
			if (set.Contains("Dec4_")) { firstPart += "a.[Dec4_], "; }
			if (set.Contains("Covered_MiddleInitial5_")) { firstPart += "a.[Covered_MiddleInitial5_], "; }
			if (set.Contains("Covered_DOB5_")) { firstPart += "a.[Covered_DOB5_], "; }
			if (set.Contains("Mar5_")) { firstPart += "a.[Mar5_], "; }
			if (set.Contains("Apr5_")) { firstPart += "a.[Apr5_], "; }
			if (set.Contains("Feb5_")) { firstPart += "a.[Feb5_], "; }
			if (set.Contains("Nov5_")) { firstPart += "a.[Nov5_], "; }
			if (set.Contains("Jan5_")) { firstPart += "a.[Jan5_], "; }
			if (set.Contains("May5_")) { firstPart += "a.[May5_], "; }
			if (set.Contains("Jun5_")) { firstPart += "a.[Jun5_], "; }
			if (set.Contains("Jul5_")) { firstPart += "a.[Jul5_], "; }
			if (set.Contains("Aug5_")) { firstPart += "a.[Aug5_], "; }
			if (set.Contains("Sep5_")) { firstPart += "a.[Sep5_], "; }
			if (set.Contains("Oct5_")) { firstPart += "a.[Oct5_], "; }
			if (set.Contains("Dec5_")) { firstPart += "a.[Dec5_], "; }
			if (set.Contains("Mar6_")) { firstPart += "a.[Mar6_], "; }
			if (set.Contains("Apr6_")) { firstPart += "a.[Apr6_], "; }
			if (set.Contains("Feb6_")) { firstPart += "a.[Feb6_], "; }
			if (set.Contains("Nov6_")) { firstPart += "a.[Nov6_], "; }
			if (set.Contains("Jan6_")) { firstPart += "a.[Jan6_], "; }
			if (set.Contains("May6_")) { firstPart += "a.[May6_], "; }
			if (set.Contains("Jun6_")) { firstPart += "a.[Jun6_], "; }
			if (set.Contains("Jul6_")) { firstPart += "a.[Jul6_], "; }
			if (set.Contains("Aug6_")) { firstPart += "a.[Aug6_], "; }
			if (set.Contains("Sep6_")) { firstPart += "a.[Sep6_], "; }
			if (set.Contains("Oct6_")) { firstPart += "a.[Oct6_], "; }
			if (set.Contains("Dec6_")) { firstPart += "a.[Dec6_], "; }
			if (set.Contains("Covered_FirstName2_")) { firstPart += "a.[Covered_FirstName2_], "; }
			if (set.Contains("Covered_LastName2_")) { firstPart += "a.[Covered_LastName2_], "; }
			if (set.Contains("Covered_FirstName3_")) { firstPart += "a.[Covered_FirstName3_], "; }
			if (set.Contains("Covered_LastName3_")) { firstPart += "a.[Covered_LastName3_], "; }
			if (set.Contains("Covered_LastName4_")) { firstPart += "a.[Covered_LastName4_], "; }
			if (set.Contains("Covered_FirstName4_")) { firstPart += "a.[Covered_FirstName4_], "; }
			if (set.Contains("Covered_LastName5_")) { firstPart += "a.[Covered_LastName5_], "; }
			if (set.Contains("Covered_FirstName5_")) { firstPart += "a.[Covered_FirstName5_], "; }
			if (set.Contains("Covered_FirstName6_")) { firstPart += "a.[Covered_FirstName6_], "; }
			if (set.Contains("Covered_LastName6_")) { firstPart += "a.[Covered_LastName6_], "; }
			if (set.Contains("Covered_Suffix1_")) { firstPart += "a.[Covered_Suffix1_], "; }
			if (set.Contains("Covered_Suffix2_")) { firstPart += "a.[Covered_Suffix2_], "; }
			if (set.Contains("Covered_Suffix3_")) { firstPart += "a.[Covered_Suffix3_], "; }
			if (set.Contains("Covered_Suffix4_")) { firstPart += "a.[Covered_Suffix4_], "; }
			if (set.Contains("Covered_Suffix5_")) { firstPart += "a.[Covered_Suffix5_], "; }
			if (set.Contains("Covered_MiddleInitial6_")) { firstPart += "a.[Covered_MiddleInitial6_], "; }
			if (set.Contains("Covered_Suffix6_")) { firstPart += "a.[Covered_Suffix6_], "; }
			if (set.Contains("First_name_")) { firstPart += "a.[First_name_], "; }
			if (set.Contains("Middle_name_")) { firstPart += "a.[Middle_name_], "; }
			if (set.Contains("Last_name_")) { firstPart += "a.[Last_name_], "; }
			if (set.Contains("SSN_TIN_")) { firstPart += "a.[SSN_TIN_], "; }
			if (set.Contains("Date_of_birth_")) { firstPart += "a.[Date_of_birth_], "; }
			if (set.Contains("Covered_all_12_months7_")) { firstPart += "a.[Covered_all_12_months7_], "; }
			if (set.Contains("Jan7_")) { firstPart += "a.[Jan7_], "; }
			if (set.Contains("Feb7_")) { firstPart += "a.[Feb7_], "; }
			if (set.Contains("Mar7_")) { firstPart += "a.[Mar7_], "; }
			if (set.Contains("Apr7_")) { firstPart += "a.[Apr7_], "; }
			if (set.Contains("May7_")) { firstPart += "a.[May7_], "; }
			if (set.Contains("Jun7_")) { firstPart += "a.[Jun7_], "; }
			if (set.Contains("Jul7_")) { firstPart += "a.[Jul7_], "; }
			if (set.Contains("Aug7_")) { firstPart += "a.[Aug7_], "; }
			if (set.Contains("Sep7_")) { firstPart += "a.[Sep7_], "; }
			if (set.Contains("Oct7_")) { firstPart += "a.[Oct7_], "; }
			if (set.Contains("Nov7_")) { firstPart += "a.[Nov7_], "; }
			if (set.Contains("Dec7_")) { firstPart += "a.[Dec7_], "; }
			if (set.Contains("Jan8_")) { firstPart += "a.[Jan8_], "; }
			if (set.Contains("Covered_all_12_months8_")) { firstPart += "a.[Covered_all_12_months8_], "; }
			if (set.Contains("Feb8_")) { firstPart += "a.[Feb8_], "; }
			if (set.Contains("Mar8_")) { firstPart += "a.[Mar8_], "; }
			if (set.Contains("Apr8_")) { firstPart += "a.[Apr8_], "; }
			if (set.Contains("May8_")) { firstPart += "a.[May8_], "; }
			if (set.Contains("Jun8_")) { firstPart += "a.[Jun8_], "; }
			if (set.Contains("Jul8_")) { firstPart += "a.[Jul8_], "; }
			if (set.Contains("Aug8_")) { firstPart += "a.[Aug8_], "; }
			if (set.Contains("Sep8_")) { firstPart += "a.[Sep8_], "; }
			if (set.Contains("Oct8_")) { firstPart += "a.[Oct8_], "; }
			if (set.Contains("Nov8_")) { firstPart += "a.[Nov8_], "; }
			if (set.Contains("Dec8_")) { firstPart += "a.[Dec8_], "; }
			if (set.Contains("Jan9_")) { firstPart += "a.[Jan9_], "; }
			if (set.Contains("Covered_all_12_months9_")) { firstPart += "a.[Covered_all_12_months9_], "; }
			if (set.Contains("Feb9_")) { firstPart += "a.[Feb9_], "; }
			if (set.Contains("Mar9_")) { firstPart += "a.[Mar9_], "; }
			if (set.Contains("Apr9_")) { firstPart += "a.[Apr9_], "; }
			if (set.Contains("May9_")) { firstPart += "a.[May9_], "; }
			if (set.Contains("Jun9_")) { firstPart += "a.[Jun9_], "; }
			if (set.Contains("Jul9_")) { firstPart += "a.[Jul9_], "; }
			if (set.Contains("Aug9_")) { firstPart += "a.[Aug9_], "; }
			if (set.Contains("Sep9_")) { firstPart += "a.[Sep9_], "; }
			if (set.Contains("Oct9_")) { firstPart += "a.[Oct9_], "; }
			if (set.Contains("Nov9_")) { firstPart += "a.[Nov9_], "; }
			if (set.Contains("Dec9_")) { firstPart += "a.[Dec9_], "; }
			if (set.Contains("Jan10_")) { firstPart += "a.[Jan10_], "; }
			if (set.Contains("Covered_all_12_months10_")) { firstPart += "a.[Covered_all_12_months10_], "; }
			if (set.Contains("Feb10_")) { firstPart += "a.[Feb10_], "; }
			if (set.Contains("Mar10_")) { firstPart += "a.[Mar10_], "; }
			if (set.Contains("Apr10_")) { firstPart += "a.[Apr10_], "; }
			if (set.Contains("Jun10_")) { firstPart += "a.[Jun10_], "; }
			if (set.Contains("Jul10_")) { firstPart += "a.[Jul10_], "; }
			if (set.Contains("Aug10_")) { firstPart += "a.[Aug10_], "; }
			if (set.Contains("Sep10_")) { firstPart += "a.[Sep10_], "; }
			if (set.Contains("Oct10_")) { firstPart += "a.[Oct10_], "; }
			if (set.Contains("Nov10_")) { firstPart += "a.[Nov10_], "; }
			if (set.Contains("Dec10_")) { firstPart += "a.[Dec10_], "; }
			if (set.Contains("Jan11_")) { firstPart += "a.[Jan11_], "; }
			if (set.Contains("Covered_all_12_months11_")) { firstPart += "a.[Covered_all_12_months11_], "; }
			if (set.Contains("Feb11_")) { firstPart += "a.[Feb11_], "; }
			if (set.Contains("Mar11_")) { firstPart += "a.[Mar11_], "; }
			if (set.Contains("Apr11_")) { firstPart += "a.[Apr11_], "; }
			// Column order in the result does not matter to FillObjectFromDataRow, which reads
			// each value by name.
			if (set.Contains("May10_")) { firstPart += "a.[May10_], "; }
			if (set.Contains("Jun11_")) { firstPart += "a.[Jun11_], "; }
			if (set.Contains("Jul11_")) { firstPart += "a.[Jul11_], "; }
			if (set.Contains("Aug11_")) { firstPart += "a.[Aug11_], "; }
			if (set.Contains("Sep11_")) { firstPart += "a.[Sep11_], "; }
			if (set.Contains("Oct11_")) { firstPart += "a.[Oct11_], "; }
			if (set.Contains("Nov11_")) { firstPart += "a.[Nov11_], "; }
			if (set.Contains("Dec11_")) { firstPart += "a.[Dec11_], "; }
			if (set.Contains("May11_")) { firstPart += "a.[May11_], "; }
			if (set.Contains("Jan12_")) { firstPart += "a.[Jan12_], "; }
			if (set.Contains("Covered_all_12_months12_")) { firstPart += "a.[Covered_all_12_months12_], "; }
			if (set.Contains("Feb12_")) { firstPart += "a.[Feb12_], "; }
			if (set.Contains("Mar12_")) { firstPart += "a.[Mar12_], "; }
			if (set.Contains("Apr12_")) { firstPart += "a.[Apr12_], "; }
			if (set.Contains("Jul12_")) { firstPart += "a.[Jul12_], "; }
			if (set.Contains("Aug12_")) { firstPart += "a.[Aug12_], "; }
			if (set.Contains("Sep12_")) { firstPart += "a.[Sep12_], "; }
			if (set.Contains("Oct12_")) { firstPart += "a.[Oct12_], "; }
			if (set.Contains("Nov12_")) { firstPart += "a.[Nov12_], "; }
			if (set.Contains("Dec12_")) { firstPart += "a.[Dec12_], "; }
			if (set.Contains("May12_")) { firstPart += "a.[May12_], "; }
			if (set.Contains("Jan13_")) { firstPart += "a.[Jan13_], "; }
			if (set.Contains("Covered_all_12_months13_")) { firstPart += "a.[Covered_all_12_months13_], "; }
			if (set.Contains("Feb13_")) { firstPart += "a.[Feb13_], "; }
			if (set.Contains("Apr13_")) { firstPart += "a.[Apr13_], "; }
			if (set.Contains("Jun12_")) { firstPart += "a.[Jun12_], "; }
			if (set.Contains("Jul13_")) { firstPart += "a.[Jul13_], "; }
			if (set.Contains("Aug13_")) { firstPart += "a.[Aug13_], "; }
			if (set.Contains("Sep13_")) { firstPart += "a.[Sep13_], "; }
			if (set.Contains("Oct13_")) { firstPart += "a.[Oct13_], "; }
			if (set.Contains("Nov13_")) { firstPart += "a.[Nov13_], "; }
			if (set.Contains("Dec13_")) { firstPart += "a.[Dec13_], "; }
			if (set.Contains("May13_")) { firstPart += "a.[May13_], "; }
			if (set.Contains("Jun13_")) { firstPart += "a.[Jun13_], "; }
			if (set.Contains("Jan14_")) { firstPart += "a.[Jan14_], "; }
			if (set.Contains("Covered_all_12_months14_")) { firstPart += "a.[Covered_all_12_months14_], "; }
			if (set.Contains("Feb14_")) { firstPart += "a.[Feb14_], "; }
			if (set.Contains("Mar13_")) { firstPart += "a.[Mar13_], "; }
			if (set.Contains("Apr14_")) { firstPart += "a.[Apr14_], "; }
			if (set.Contains("Jul14_")) { firstPart += "a.[Jul14_], "; }
			if (set.Contains("Aug14_")) { firstPart += "a.[Aug14_], "; }
			if (set.Contains("Sep14_")) { firstPart += "a.[Sep14_], "; }
			if (set.Contains("Oct14_")) { firstPart += "a.[Oct14_], "; }
			if (set.Contains("Nov14_")) { firstPart += "a.[Nov14_], "; }
			if (set.Contains("Dec14_")) { firstPart += "a.[Dec14_], "; }
			if (set.Contains("May14_")) { firstPart += "a.[May14_], "; }
			if (set.Contains("Jun14_")) { firstPart += "a.[Jun14_], "; }
			if (set.Contains("Mar14_")) { firstPart += "a.[Mar14_], "; }
			if (set.Contains("Jan15_")) { firstPart += "a.[Jan15_], "; }
			if (set.Contains("Covered_all_12_months15_")) { firstPart += "a.[Covered_all_12_months15_], "; }
			if (set.Contains("Feb15_")) { firstPart += "a.[Feb15_], "; }
			if (set.Contains("Apr15_")) { firstPart += "a.[Apr15_], "; }
			if (set.Contains("Jul15_")) { firstPart += "a.[Jul15_], "; }
			if (set.Contains("Aug15_")) { firstPart += "a.[Aug15_], "; }
			if (set.Contains("Sep15_")) { firstPart += "a.[Sep15_], "; }
			if (set.Contains("Oct15_")) { firstPart += "a.[Oct15_], "; }
			if (set.Contains("Nov15_")) { firstPart += "a.[Nov15_], "; }
			if (set.Contains("Dec15_")) { firstPart += "a.[Dec15_], "; }
			if (set.Contains("May15_")) { firstPart += "a.[May15_], "; }
			if (set.Contains("Jun15_")) { firstPart += "a.[Jun15_], "; }
			if (set.Contains("Mar15_")) { firstPart += "a.[Mar15_], "; }
			if (set.Contains("Jan16_")) { firstPart += "a.[Jan16_], "; }
			if (set.Contains("Covered_all_12_months16_")) { firstPart += "a.[Covered_all_12_months16_], "; }
			if (set.Contains("Feb16_")) { firstPart += "a.[Feb16_], "; }
			if (set.Contains("Apr16_")) { firstPart += "a.[Apr16_], "; }
			if (set.Contains("Jul16_")) { firstPart += "a.[Jul16_], "; }
			if (set.Contains("Aug16_")) { firstPart += "a.[Aug16_], "; }
			if (set.Contains("Sep16_")) { firstPart += "a.[Sep16_], "; }
			if (set.Contains("Oct16_")) { firstPart += "a.[Oct16_], "; }
			if (set.Contains("Nov16_")) { firstPart += "a.[Nov16_], "; }
			if (set.Contains("Dec16_")) { firstPart += "a.[Dec16_], "; }
			if (set.Contains("May16_")) { firstPart += "a.[May16_], "; }
			if (set.Contains("Jun16_")) { firstPart += "a.[Jun16_], "; }
			if (set.Contains("Mar16_")) { firstPart += "a.[Mar16_], "; }
			if (set.Contains("Jan17_")) { firstPart += "a.[Jan17_], "; }
			if (set.Contains("Covered_all_12_months17_")) { firstPart += "a.[Covered_all_12_months17_], "; }
			if (set.Contains("Feb17_")) { firstPart += "a.[Feb17_], "; }
			if (set.Contains("Apr17_")) { firstPart += "a.[Apr17_], "; }
			if (set.Contains("Jul17_")) { firstPart += "a.[Jul17_], "; }
			if (set.Contains("Aug17_")) { firstPart += "a.[Aug17_], "; }
			if (set.Contains("Sep17_")) { firstPart += "a.[Sep17_], "; }
			if (set.Contains("Oct17_")) { firstPart += "a.[Oct17_], "; }
			if (set.Contains("Nov17_")) { firstPart += "a.[Nov17_], "; }
			if (set.Contains("Dec17_")) { firstPart += "a.[Dec17_], "; }
			if (set.Contains("May17_")) { firstPart += "a.[May17_], "; }
			if (set.Contains("Jun17_")) { firstPart += "a.[Jun17_], "; }
			if (set.Contains("Mar17_")) { firstPart += "a.[Mar17_], "; }
			if (set.Contains("Jan18_")) { firstPart += "a.[Jan18_], "; }
			if (set.Contains("Covered_all_12_months18_")) { firstPart += "a.[Covered_all_12_months18_], "; }
			if (set.Contains("Feb18_")) { firstPart += "a.[Feb18_], "; }
			if (set.Contains("Apr18_")) { firstPart += "a.[Apr18_], "; }
			if (set.Contains("Jul18_")) { firstPart += "a.[Jul18_], "; }
			if (set.Contains("Aug18_")) { firstPart += "a.[Aug18_], "; }
			if (set.Contains("Sep18_")) { firstPart += "a.[Sep18_], "; }
			if (set.Contains("Oct18_")) { firstPart += "a.[Oct18_], "; }
			if (set.Contains("Nov18_")) { firstPart += "a.[Nov18_], "; }
			if (set.Contains("Dec18_")) { firstPart += "a.[Dec18_], "; }
			if (set.Contains("May18_")) { firstPart += "a.[May18_], "; }
			if (set.Contains("Jun18_")) { firstPart += "a.[Jun18_], "; }
			if (set.Contains("Mar18_")) { firstPart += "a.[Mar18_], "; }
			if (set.Contains("Covered_SSN_TIN7_")) { firstPart += "a.[Covered_SSN_TIN7_], "; }
			if (set.Contains("Covered_DOB7_")) { firstPart += "a.[Covered_DOB7_], "; }
			if (set.Contains("Covered_DOB8_")) { firstPart += "a.[Covered_DOB8_], "; }
			if (set.Contains("Covered_SSN_TIN8_")) { firstPart += "a.[Covered_SSN_TIN8_], "; }
			if (set.Contains("Covered_DOB9_")) { firstPart += "a.[Covered_DOB9_], "; }
			if (set.Contains("Covered_SSN_TIN9_")) { firstPart += "a.[Covered_SSN_TIN9_], "; }
			if (set.Contains("Covered_SSN_TIN10_")) { firstPart += "a.[Covered_SSN_TIN10_], "; }
			if (set.Contains("Covered_DOB10_")) { firstPart += "a.[Covered_DOB10_], "; }
			if (set.Contains("Covered_DOB11_")) { firstPart += "a.[Covered_DOB11_], "; }
			if (set.Contains("Covered_SSN_TIN11_")) { firstPart += "a.[Covered_SSN_TIN11_], "; }
			if (set.Contains("Covered_DOB12_")) { firstPart += "a.[Covered_DOB12_], "; }
			if (set.Contains("Covered_SSN_TIN12_")) { firstPart += "a.[Covered_SSN_TIN12_], "; }
			if (set.Contains("Covered_SSN_TIN13_")) { firstPart += "a.[Covered_SSN_TIN13_], "; }
			if (set.Contains("Covered_DOB13_")) { firstPart += "a.[Covered_DOB13_], "; }
			if (set.Contains("Covered_SSN_TIN14_")) { firstPart += "a.[Covered_SSN_TIN14_], "; }
			if (set.Contains("Covered_DOB14_")) { firstPart += "a.[Covered_DOB14_], "; }
			if (set.Contains("Covered_SSN_TIN15_")) { firstPart += "a.[Covered_SSN_TIN15_], "; }
			if (set.Contains("Covered_DOB15_")) { firstPart += "a.[Covered_DOB15_], "; }
			if (set.Contains("Covered_DOB16_")) { firstPart += "a.[Covered_DOB16_], "; }
			if (set.Contains("Covered_SSN_TIN16_")) { firstPart += "a.[Covered_SSN_TIN16_], "; }
			if (set.Contains("Covered_DOB17_")) { firstPart += "a.[Covered_DOB17_], "; }
			if (set.Contains("Covered_SSN_TIN17_")) { firstPart += "a.[Covered_SSN_TIN17_], "; }
			if (set.Contains("Covered_SSN_TIN18_")) { firstPart += "a.[Covered_SSN_TIN18_], "; }
			if (set.Contains("Covered_DOB18_")) { firstPart += "a.[Covered_DOB18_], "; }
			if (set.Contains("Covered_FirstName7_")) { firstPart += "a.[Covered_FirstName7_], "; }
			if (set.Contains("Covered_MiddleInitial7_")) { firstPart += "a.[Covered_MiddleInitial7_], "; }
			if (set.Contains("Covered_LastName7_")) { firstPart += "a.[Covered_LastName7_], "; }
			if (set.Contains("Covered_LastName8_")) { firstPart += "a.[Covered_LastName8_], "; }
			if (set.Contains("Covered_MiddleInitial8_")) { firstPart += "a.[Covered_MiddleInitial8_], "; }
			if (set.Contains("Covered_FirstName8_")) { firstPart += "a.[Covered_FirstName8_], "; }
			if (set.Contains("Covered_LastName9_")) { firstPart += "a.[Covered_LastName9_], "; }
			if (set.Contains("Covered_MiddleInitial9_")) { firstPart += "a.[Covered_MiddleInitial9_], "; }
			if (set.Contains("Covered_FirstName9_")) { firstPart += "a.[Covered_FirstName9_], "; }
			if (set.Contains("Covered_LastName10_")) { firstPart += "a.[Covered_LastName10_], "; }
			if (set.Contains("Covered_MiddleInitial10_")) { firstPart += "a.[Covered_MiddleInitial10_], "; }
			if (set.Contains("Covered_FirstName10_")) { firstPart += "a.[Covered_FirstName10_], "; }
			if (set.Contains("Covered_LastName11_")) { firstPart += "a.[Covered_LastName11_], "; }
			if (set.Contains("Covered_MiddleInitial11_")) { firstPart += "a.[Covered_MiddleInitial11_], "; }
			if (set.Contains("Covered_FirstName11_")) { firstPart += "a.[Covered_FirstName11_], "; }
			if (set.Contains("Covered_LastName12_")) { firstPart += "a.[Covered_LastName12_], "; }
			if (set.Contains("Covered_MiddleInitial12_")) { firstPart += "a.[Covered_MiddleInitial12_], "; }
			if (set.Contains("Covered_FirstName12_")) { firstPart += "a.[Covered_FirstName12_], "; }
			if (set.Contains("Covered_LastName13_")) { firstPart += "a.[Covered_LastName13_], "; }
			if (set.Contains("Covered_MiddleInitial13_")) { firstPart += "a.[Covered_MiddleInitial13_], "; }
			if (set.Contains("Covered_FirstName13_")) { firstPart += "a.[Covered_FirstName13_], "; }
			if (set.Contains("Covered_LastName14_")) { firstPart += "a.[Covered_LastName14_], "; }
			if (set.Contains("Covered_MiddleInitial14_")) { firstPart += "a.[Covered_MiddleInitial14_], "; }
			if (set.Contains("Covered_FirstName14_")) { firstPart += "a.[Covered_FirstName14_], "; }
			if (set.Contains("Covered_LastName15_")) { firstPart += "a.[Covered_LastName15_], "; }
			if (set.Contains("Covered_MiddleInitial15_")) { firstPart += "a.[Covered_MiddleInitial15_], "; }
			if (set.Contains("Covered_FirstName15_")) { firstPart += "a.[Covered_FirstName15_], "; }
			if (set.Contains("Covered_LastName16_")) { firstPart += "a.[Covered_LastName16_], "; }
			if (set.Contains("Covered_MiddleInitial16_")) { firstPart += "a.[Covered_MiddleInitial16_], "; }
			if (set.Contains("Covered_FirstName16_")) { firstPart += "a.[Covered_FirstName16_], "; }
			if (set.Contains("Covered_LastName17_")) { firstPart += "a.[Covered_LastName17_], "; }
			if (set.Contains("Covered_MiddleInitial17_")) { firstPart += "a.[Covered_MiddleInitial17_], "; }
			if (set.Contains("Covered_FirstName17_")) { firstPart += "a.[Covered_FirstName17_], "; }
			if (set.Contains("Covered_LastName18_")) { firstPart += "a.[Covered_LastName18_], "; }
			if (set.Contains("Covered_MiddleInitial18_")) { firstPart += "a.[Covered_MiddleInitial18_], "; }
			if (set.Contains("Covered_FirstName18_")) { firstPart += "a.[Covered_FirstName18_], "; }
			if (set.Contains("Covered_Suffix7_")) { firstPart += "a.[Covered_Suffix7_], "; }
			if (set.Contains("Covered_Suffix8_")) { firstPart += "a.[Covered_Suffix8_], "; }
			if (set.Contains("Covered_Suffix9_")) { firstPart += "a.[Covered_Suffix9_], "; }
			if (set.Contains("Covered_Suffix10_")) { firstPart += "a.[Covered_Suffix10_], "; }
			if (set.Contains("Covered_Suffix11_")) { firstPart += "a.[Covered_Suffix11_], "; }
			if (set.Contains("Covered_Suffix12_")) { firstPart += "a.[Covered_Suffix12_], "; }
			if (set.Contains("Covered_Suffix13_")) { firstPart += "a.[Covered_Suffix13_], "; }
			if (set.Contains("Covered_Suffix14_")) { firstPart += "a.[Covered_Suffix14_], "; }
			if (set.Contains("Covered_Suffix15_")) { firstPart += "a.[Covered_Suffix15_], "; }
			if (set.Contains("Covered_Suffix16_")) { firstPart += "a.[Covered_Suffix16_], "; }
			if (set.Contains("Covered_Suffix17_")) { firstPart += "a.[Covered_Suffix17_], "; }
			if (set.Contains("Covered_Suffix18_")) { firstPart += "a.[Covered_Suffix18_], "; }
			if (set.Contains("Responsible_Address_")) { firstPart += "a.[Responsible_Address_], "; }
			if (set.Contains("Employer_Address_")) { firstPart += "a.[Employer_Address_], "; }
			if (set.Contains("Responsible_Address_2_")) { firstPart += "a.[Responsible_Address_2_], "; }
			if (set.Contains("Responsible_Phone_")) { firstPart += "a.[Responsible_Phone_], "; }
			if (set.Contains("Responsible_Email_")) { firstPart += "a.[Responsible_Email_], "; }
			if (set.Contains("Employer_Address_2_")) { firstPart += "a.[Employer_Address_2_], "; }
			if (set.Contains("Employer_Phone_")) { firstPart += "a.[Employer_Phone_], "; }
			if (set.Contains("Employer_Email_")) { firstPart += "a.[Employer_Email_], "; }
			if (set.Contains("Suffix_")) { firstPart += "a.[Suffix_], "; }
			if (set.Contains("Employer_ZIP_code_")) { firstPart += "a.[Employer_ZIP_code_], "; }
			if (set.Contains("Employer_Country_code_")) { firstPart += "a.[Employer_Country_code_], "; }
			if (set.Contains("Responsible_Zipcode_")) { firstPart += "a.[Responsible_Zipcode_], "; }
			if (set.Contains("Responsible_Country_code_")) { firstPart += "a.[Responsible_Country_code_], "; }
			if (set.Contains("Issuer_Zipcode_")) { firstPart += "a.[Issuer_Zipcode_], "; }
			if (set.Contains("Issuer_Country_code_")) { firstPart += "a.[Issuer_Country_code_], "; }
			if (set.Contains("Responsible_City_town_")) { firstPart += "a.[Responsible_City_town_], "; }
			// This is the last column read. Keep this list in step with FillObjectFromDataRow,
			// which reads a column only when the set includes it and this SELECT returns it.
			if (set.Contains("Origin_health_cover_")) { firstPart += "a.[Origin_health_cover_], "; }
			// Trims the trailing ", ".
			firstPart = firstPart.Substring(0, firstPart.Length - 2);
			// Only the Id column of @rows is used, and the other values sent are ignored by this
			// statement. Stored rows whose Id is not in @rows are never returned.
			return firstPart + " FROM [Forms2020].[1095-B] a INNER JOIN @rows b ON a.[Id] = b.Id";
		}

		/// <summary>
		/// The delete needs no column list, so building it never touches the column cache.
		/// </summary>
		private string GetDeleteSql()
		{
			// Deletes every stored row whose Id appears in @rows. If the table holds more than one
			// row with such an Id, all of them are removed.
			return "DELETE a FROM [Forms2020].[1095-B] a INNER JOIN @rows b ON a.[Id] = b.Id";
		}
		/// <summary>
		/// Returns the column names of a user-defined table type in column order, read from
		/// sys.table_types and sys.columns. The first non-empty answer is cached in the static
		/// _tableColumnNames. The method is public, so other code can read the same list.
		/// </summary>
		public List<string> GetTableParameterColumnNames(
			string schemaName,
			string tableTypeName)
		{
			// The cache check ignores both arguments: once the cache is filled, the 1095-B list is
			// returned whatever names are passed. An empty answer is not cached, so a type that
			// does not exist is queried again on every call.
			if (_tableColumnNames.Count > 0)
				return _tableColumnNames;

			// This is needed when the lookup runs before any command, for example from
			// GetSelectSql on a fresh connection, and the connection stays open afterwards. It
			// uses _connection directly, so calling the method before SetConnection throws
			// NullReferenceException here.
			if (_connection.State == ConnectionState.Closed)
			{
				_connection.Open();
			}
			// A new list is built and replaces the cache only at the end, after the query has
			// returned every row.
			List<string> columnNames = new List<string>();
			
			// Joins the table type to its columns through type_table_object_id and to its schema,
			// so a type name used in two schemas is told apart. ORDER BY c.column_id gives
			// declaration order, which the DataTable column order depends on.
			string sql =
				@"SELECT c.name AS ColumnName
                FROM sys.table_types tt
                	INNER JOIN sys.columns c ON c.object_id = tt.type_table_object_id
                	INNER JOIN sys.schemas s ON tt.schema_id=s.schema_id
                WHERE tt.name=@tableTypeName
                	AND s.name=@schemaName
                	ORDER BY tt.name, c.column_id";

			using (var cmd = new SqlCommand())
			{
				// Like CreateCommand, this command joins the transaction when one is set, because
				// SqlClient rejects a command without it on a connection that has a pending local
				// transaction.
				if (_transaction != null)
				{
					cmd.Transaction = _transaction;
				}


				cmd.Connection = _connection;
				cmd.CommandType = CommandType.Text;
				cmd.CommandText = sql;
				// The schema and type names are passed as parameters rather than written into the
				// SQL text.
				cmd.Parameters.AddWithValue(
					"tableTypeName",
					tableTypeName);
				cmd.Parameters.AddWithValue(
					"schemaName",
					schemaName);

				// The adapter fills a DataSet on the open connection and leaves it open.
				using (var adapter = new SqlDataAdapter(cmd))
				{
					DataSet dataSet = new DataSet();
					adapter.Fill(dataSet);
					// The query always returns one result set, possibly empty, so Tables[0]
					// exists.
					var resultTable = dataSet.Tables[0];

					foreach (DataRow row in resultTable.Rows)
					{
						// Each name keeps the case it has on the server. That matters, because
						// GetColumnSet compares names case-sensitively with the literals in this
						// class.
						columnNames.Add(row["ColumnName"].ToString());						
					}					
				}
			}
			// The cache now refers to this very list. When columnNames is empty, the cache stays
			// empty and the next call queries again.
			_tableColumnNames = columnNames;
			// Callers get the same list object as the cache, not a copy, so adding to or removing
			// from it changes what every instance of this class sees.
			return columnNames;
		}
	}
}
