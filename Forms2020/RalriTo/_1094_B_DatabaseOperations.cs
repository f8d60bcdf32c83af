/*
 * Maps objects implementing I_1094_B to the [Forms2020].[1094-B] table by passing them as a
 * table-valued parameter named @rows of type Forms2020.1094-B_tbl. Each public operation first
 * checks that a connection was supplied. It then builds its SQL text from the column list of that
 * table type, copies the items into a DataTable and sends it as @rows. Select also reads the
 * joined rows back into the same objects, matched by Id. The column list is read from SQL Server
 * metadata once and cached statically, and it decides the SQL text, the DataTable columns and the
 * properties read back.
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
	/// The attributes tag this class with a form type and year, marking it as the data-operations
	/// handler for 1094-B forms of 2020.
	/// </summary>
	[FormType("1094-B")]
	[FormYear((Int16)2020)]
	[DataOperations]
	public class _1094_B_DatabaseOperations : IDatabaseOperations
	{
		/// <summary>
		/// Maps each item's Id to the item passed in, so rows returned by Select can be written
		/// back into the caller's own objects. It is rebuilt by FillDictionary on every Select,
		/// Update and Delete.
		/// </summary>
		private Dictionary<long, I_1094_B> _IdDataObjectDict = new Dictionary<long, I_1094_B>();
		private Dictionary<Guid, I_1094_B> _ObjectIdDataObjectDict = new Dictionary<Guid, I_1094_B>();
		SqlConnection _connection = null;
		SqlTransaction _transaction = null;
		Func<string, string> _encrypt = null;
		Func<string, string> _decrypt = null;

		public void SetEncryptionMethods(Func<string, string> encrypt, Func<string, string> decrypt)
		{
			_encrypt = encrypt;
			_decrypt = decrypt;
		}

		/// <summary>
		/// Must be called before Select, Insert, Update or Delete, because CheckConnection throws
		/// while no connection is stored. The transaction may be null, in which case commands run
		/// without one.
		/// </summary>
		public void SetConnection(IDatabaseConnection connection)
		{
			_connection = connection.Connection;
			_transaction = connection.Transaction;
		}

		/// <summary>
		/// The dictionary is filled before the query runs so that ExecuteData can find, for each
		/// returned row, the object with the same Id. The objects in dataItems are updated in
		/// place, and the returned result only reports success or failure.
		/// </summary>
		public DatabaseOperationResult Select(List<object> dataItems)
		{
			CheckConnection();
			string sql = GetSelectSql();
			// ToDictionary throws if two items share an Id. This happens outside ExecuteData's try
			// block, so the caller gets an exception rather than a failed result.
			FillDictionary(
				ChangeListType(dataItems));
			return ExecuteData(
				ChangeListType(dataItems),
				sql);
		}

		/// <summary>
		/// Nothing is read back after an insert, so no Id lookup is built here.
		/// </summary>
		public DatabaseOperationResult Insert(List<object> dataItems)
		{
			CheckConnection();
			string sql = GetInsertSql();
			return ExecuteSql(
				ChangeListType(dataItems),
				sql);
		}

		public DatabaseOperationResult Update(List<object> dataItems)
		{
			CheckConnection();
			string sql = GetUpdateSql();
			FillDictionary(
				ChangeListType(dataItems));
			return ExecuteSql(
				ChangeListType(dataItems),
				sql);
		}

		public DatabaseOperationResult Delete(List<object> dataItems)
		{
			CheckConnection();
			string sql = GetDeleteSql();
			FillDictionary(
				ChangeListType(dataItems));
			return ExecuteSql(
				ChangeListType(dataItems),
				sql);
		}

		/// <summary>
		/// Keeps only the items whose runtime type implements I_1094_B and silently drops the rest.
		/// For example, a list holding one I_1094_B and one string gives a one-item list.
		/// </summary>
		private List<I_1094_B> ChangeListType(List<object> objects)
		{
			Type interfaceType = typeof(I_1094_B);
			var outcome =
				(from q in objects
				 where interfaceType.IsAssignableFrom(q.GetType())
				 select (I_1094_B)q
				).ToList();
			return outcome;
		}

		/// <summary>
		/// Uses the same filter as ChangeListType but returns the items as object. A caller can use
		/// it to learn which items this class will act on.
		/// </summary>
		public List<object> ExtractOperableItems(List<object> objects)
		{
			Type interfaceType = typeof(I_1094_B);
			var outcome = (from q in objects
				 where interfaceType.IsAssignableFrom(q.GetType())
				 select q
				).ToList();
			return outcome;
		}

		private void CheckConnection()
		{
			// The exception is thrown directly and not wrapped in a DatabaseOperationResult.
			if (_connection == null)
			{
				string error = "SetConnection must be called before other methods";
				throw new Exception(error);
			}
		}

		private void ClearDictionaries()
		{
			_IdDataObjectDict.Clear();
		}

		private void FillDictionary(List<I_1094_B> dataItems)
		{
			ClearDictionaries();
			// Every item must have a distinct Id. A duplicate makes ToDictionary throw, and the
			// previous contents have already been cleared by then.
			_IdDataObjectDict = 
				dataItems.ToDictionary(
					x => x.Id,
					x => x);
		}

		/// <summary>
		/// Shared by all instances and filled by the first successful metadata query, so the
		/// catalog is queried once per process.
		/// </summary>
		private static List<string> _tableColumnNames = new List<string>();

		private delegate void SetSqlParameters(SqlParameterCollection parameters, I_1094_B data);

		/// <summary>
		/// Runs a query that returns rows and copies each row into the matching caller object. The
		/// connection is opened if it is closed and is not closed here, so later calls reuse it.
		/// </summary>
		private DatabaseOperationResult ExecuteData(
			List<I_1094_B> dataItems,
			string sql)
		{
			if (_connection.State == ConnectionState.Closed)
			{
				_connection.Open();
			}

			using (var cmd = new SqlCommand())
			{
				if (_transaction != null)
				{
					cmd.Transaction = _transaction;
				}
				cmd.Connection = _connection;
				cmd.CommandType = CommandType.Text;
				cmd.CommandText = sql;

				// Building the table may run the metadata query. Because this happens before the
				// try block, its errors propagate as exceptions.
				var dataTable = GetDataIntoTableValue(dataItems);
				var rowsParam = new SqlParameter("@rows", SqlDbType.Structured)
				{
					Value = dataTable,
					TypeName = "Forms2020.1094-B_tbl"
				};

				cmd.Parameters.Add(rowsParam);

				try
				{
					using (var adapter = new SqlDataAdapter(cmd))
					{
						DataSet dataSet = new DataSet();
						adapter.Fill(dataSet);
						// Only the first result set is read. A SELECT built by GetSelectSql
						// produces exactly one.
						var resultTable = dataSet.Tables[0];

						foreach (DataRow row in resultTable.Rows)
						{
							var dataObject = FindDataObjectUsingDataRow(row);
							// A returned Id with no matching input item throws here. The catch
							// below turns this into a failed result carrying the SQL text, and
							// objects filled before that row keep their new values.
							if (dataObject == null)
							{
								string error = "Value not found when mapping results";
								throw new Exception(error);
							}

							FillObjectFromDataRow(row, dataObject);
						}
					}

					// On success, no exception and an empty SQL string are reported. On failure,
					// the exception and the SQL text that was run are reported.
					return new DatabaseOperationResult(true, null, "");
				}
				catch (Exception ex)
				{
					return new DatabaseOperationResult(
						false,
						ex,
						sql);
				}
			}
		}

		private I_1094_B FindDataObjectUsingDataRow(DataRow row)
		{
			// The cast requires the Id column to come back as a 64-bit integer. Any other type
			// throws InvalidCastException.
			long Id = (long)row["Id"];
			
			if (_IdDataObjectDict.ContainsKey(Id))
			{ return _IdDataObjectDict[Id]; }
			else
				return null;
		}

		/// <summary>
		/// Copies only the columns present in the cached table-type column list, which is the same
		/// list GetSelectSql used, so every column read here is in the result set.
		/// Field&lt;string&gt; and Field&lt;DateTime?&gt; give null for database nulls.
		/// </summary>
		private void FillObjectFromDataRow(
			DataRow row,
			I_1094_B dataObject)
		{
			var columnNames = GetTableParameterColumnNames("Forms2020", "1094-B_tbl");
			HashSet<string> set = new HashSet<string>();
			foreach (var columnName in columnNames)
			{
				set.Add(columnName);
			}
			dataObject.Id = (long)row["Id"];
			if (set.Contains("Filers_name1_"))
			{dataObject.Filers_name1_ = row.Field<string>("Filers_name1_"); } 

if (set.Contains("Employer_identification_number_"))
			{dataObject.Employer_identification_number_ = row.Field<string>("Employer_identification_number_"); } 

if (set.Contains("Contact_name_"))
			{dataObject.Contact_name_ = row.Field<string>("Contact_name_"); } 

if (set.Contains("telephone_number_"))
			{dataObject.telephone_number_ = row.Field<string>("telephone_number_"); } 

if (set.Contains("Street_address1_"))
			{dataObject.Street_address1_ = row.Field<string>("Street_address1_"); } 

if (set.Contains("City_town_"))
			{dataObject.City_town_ = row.Field<string>("City_town_"); } 

if (set.Contains("Zipcode_"))
			{dataObject.Zipcode_ = row.Field<string>("Zipcode_"); } 

if (set.Contains("Title_"))
			{dataObject.Title_ = row.Field<string>("Title_"); } 

if (set.Contains("Date_"))
			{dataObject.Date_ = row.Field<DateTime?>("Date_"); } 

if (set.Contains("Filers_name2_"))
			{dataObject.Filers_name2_ = row.Field<string>("Filers_name2_"); } 

if (set.Contains("Street_address2_"))
			{dataObject.Street_address2_ = row.Field<string>("Street_address2_"); } 

if (set.Contains("State_province_"))
			{dataObject.State_province_ = row.Field<string>("State_province_"); } 

if (set.Contains("Signature_"))
			{dataObject.Signature_ = row.Field<string>("Signature_"); } 

if (set.Contains("Country_code_"))
			{dataObject.Country_code_ = row.Field<string>("Country_code_"); } 

if (set.Contains("Total_number_Forms_"))
			{dataObject.Total_number_Forms_ = row.Field<string>("Total_number_Forms_"); } 

if (set.Contains("Select_Filler_Payer_"))
			{dataObject.Select_Filler_Payer_ = row.Field<string>("Select_Filler_Payer_"); }

			}

		/// <summary>
		/// Runs Insert, Update or Delete SQL that returns no rows. Its connection and transaction
		/// handling is the same as in ExecuteData.
		/// </summary>
		private DatabaseOperationResult ExecuteSql(
			List<I_1094_B> dataItems,
			string sql)
		{
			if (_connection.State == ConnectionState.Closed)
			{
				_connection.Open();
			}

			using (var cmd = new SqlCommand())
			{					
				if (_transaction != null)
				{
					cmd.Transaction = _transaction;
				}


				cmd.Connection = _connection;
				cmd.CommandType = CommandType.Text;
				cmd.CommandText = sql;

				var dataTable = GetDataIntoTableValue(dataItems);
				var rowsParam = new SqlParameter("@rows", SqlDbType.Structured)
				{
					Value = dataTable,
					TypeName = "Forms2020.1094-B_tbl"
				};

				cmd.Parameters.Add(rowsParam);

				try
				{
					// Any SQL error, for example a key violation on insert, is caught below and
					// returned as a failed result instead of being thrown.
					cmd.ExecuteNonQuery();
					return new DatabaseOperationResult(true, null, "");
				}
				catch (Exception ex)
				{
					return new DatabaseOperationResult(
						false,
						ex,
						sql);
				}
			}
		}

		/// <summary>
		/// Columns are added in metadata order, which follows column_id. A DataTable sent as a
		/// structured parameter is matched to the table type by column position, so this order must
		/// stay the same as the type's. Columns are created without a data type, so the DataTable's
		/// default column type applies.
		/// </summary>
		private DataTable GetDataIntoTableValue(List<I_1094_B> dataItems)
		{
			DataTable table = new DataTable();
			var columnNames = GetTableParameterColumnNames("Forms2020", "1094-B_tbl");
			HashSet<string> set = new HashSet<string>();
			foreach(var columnName in columnNames)
			{
				table.Columns.Add(columnName);
				set.Add(columnName);
			}
			foreach ( var dataItem in dataItems)
			{
				var row = table.NewRow();
				// Id is set without a check, so the table type is expected to have an Id column.
				row["Id"] = dataItem.Id;

if (set.Contains("Filers_name1_"))
			{row["Filers_name1_"] = dataItem.Filers_name1_; }

if (set.Contains("Employer_identification_number_"))
			{row["Employer_identification_number_"] = dataItem.Employer_identification_number_; }

if (set.Contains("Contact_name_"))
			{row["Contact_name_"] = dataItem.Contact_name_; }

if (set.Contains("telephone_number_"))
			{row["telephone_number_"] = dataItem.telephone_number_; }

if (set.Contains("Street_address1_"))
			{row["Street_address1_"] = dataItem.Street_address1_; }

if (set.Contains("City_town_"))
			{row["City_town_"] = dataItem.City_town_; }

if (set.Contains("Zipcode_"))
			{row["Zipcode_"] = dataItem.Zipcode_; }

if (set.Contains("Title_"))
			{row["Title_"] = dataItem.Title_; }

if (set.Contains("Date_"))
			{
				// A Date_ with no value is stored as DBNull.Value so the row holds a database
				// null.
				if (dataItem.Date_.HasValue)
				{
					row["Date_"] = dataItem.Date_;
				}
				else
				{
					row["Date_"] = DBNull.Value;
				}
			}

if (set.Contains("Filers_name2_"))
			{row["Filers_name2_"] = dataItem.Filers_name2_; }

if (set.Contains("Street_address2_"))
			{row["Street_address2_"] = dataItem.Street_address2_; }

if (set.Contains("State_province_"))
			{row["State_province_"] = dataItem.State_province_; }

if (set.Contains("Signature_"))
			{row["Signature_"] = dataItem.Signature_; }

if (set.Contains("Country_code_"))
			{row["Country_code_"] = dataItem.Country_code_; }

if (set.Contains("Total_number_Forms_"))
			{row["Total_number_Forms_"] = dataItem.Total_number_Forms_; }

if (set.Contains("Select_Filler_Payer_"))
			{row["Select_Filler_Payer_"] = dataItem.Select_Filler_Payer_; }

				table.Rows.Add(row);
			}
			return table;
		}
		private string GetInsertSql()
		{
			var columnNames = GetTableParameterColumnNames("Forms2020", "1094-B_tbl");
			HashSet<string> set = new HashSet<string>();
			foreach (var columnName in columnNames)
			{
				set.Add(columnName);
			}
			string columnNameSection = "INSERT INTO [Forms2020].[1094-B] (";
			string selectSection = ") SELECT ";
			columnNameSection += "[Id], ";
			selectSection += "[Id], ";

if (set.Contains("Filers_name1_"))
			{columnNameSection += "[Filers_name1_], ";
			selectSection += "[Filers_name1_], ";
 			}

if (set.Contains("Employer_identification_number_"))
			{columnNameSection += "[Employer_identification_number_], ";
			selectSection += "[Employer_identification_number_], ";
 			}

if (set.Contains("Contact_name_"))
			{columnNameSection += "[Contact_name_], ";
			selectSection += "[Contact_name_], ";
 			}

if (set.Contains("telephone_number_"))
			{columnNameSection += "[telephone_number_], ";
			selectSection += "[telephone_number_], ";
 			}

if (set.Contains("Street_address1_"))
			{columnNameSection += "[Street_address1_], ";
			selectSection += "[Street_address1_], ";
 			}

if (set.Contains("City_town_"))
			{columnNameSection += "[City_town_], ";
			selectSection += "[City_town_], ";
 			}

if (set.Contains("Zipcode_"))
			{columnNameSection += "[Zipcode_], ";
			selectSection += "[Zipcode_], ";
 			}

if (set.Contains("Title_"))
			{columnNameSection += "[Title_], ";
			selectSection += "[Title_], ";
 			}

if (set.Contains("Date_"))
			{columnNameSection += "[Date_], ";
			selectSection += "[Date_], ";
 			}

if (set.Contains("Filers_name2_"))
			{columnNameSection += "[Filers_name2_], ";
			selectSection += "[Filers_name2_], ";
 			}

if (set.Contains("Street_address2_"))
			{columnNameSection += "[Street_address2_], ";
			selectSection += "[Street_address2_], ";
 			}

if (set.Contains("State_province_"))
			{columnNameSection += "[State_province_], ";
			selectSection += "[State_province_], ";
 			}

if (set.Contains("Signature_"))
			{columnNameSection += "[Signature_], ";
			selectSection += "[Signature_], ";
 			}

if (set.Contains("Country_code_"))
			{columnNameSection += "[Country_code_], ";
			selectSection += "[Country_code_], ";
 			}

if (set.Contains("Total_number_Forms_"))
			{columnNameSection += "[Total_number_Forms_], ";
			selectSection += "[Total_number_Forms_], ";
 			}

if (set.Contains("Select_Filler_Payer_"))
			{columnNameSection += "[Select_Filler_Payer_], ";
			selectSection += "[Select_Filler_Payer_], ";
 }

			// Removes the trailing ", " left after the last column. With only Id present, the
			// statement becomes "INSERT INTO [Forms2020].[1094-B] ([Id]) SELECT [Id] FROM @rows".
			columnNameSection = columnNameSection.Substring(0, columnNameSection.Length - 2);
				selectSection = selectSection.Substring(0, selectSection.Length - 2);
			return columnNameSection + selectSection + " FROM @rows";
		}

		private string GetUpdateSql()
		{
			var columnNames = GetTableParameterColumnNames("Forms2020", "1094-B_tbl");
			HashSet<string> set = new HashSet<string>();
			foreach (var columnName in columnNames)
			{
				set.Add(columnName);
			}
			string firstPart = "UPDATE a SET ";
			string secondPart = " FROM [Forms2020].[1094-B] a INNER JOIN @rows b ";
			string lastPart = "ON a.[Id] = b.Id";

if (set.Contains("Filers_name1_"))
			{firstPart += "a.[Filers_name1_] = b.[Filers_name1_], "; 			}

if (set.Contains("Employer_identification_number_"))
			{firstPart += "a.[Employer_identification_number_] = b.[Employer_identification_number_], "; 			}

if (set.Contains("Contact_name_"))
			{firstPart += "a.[Contact_name_] = b.[Contact_name_], "; 			}

if (set.Contains("telephone_number_"))
			{firstPart += "a.[telephone_number_] = b.[telephone_number_], "; 			}

if (set.Contains("Street_address1_"))
			{firstPart += "a.[Street_address1_] = b.[Street_address1_], "; 			}

if (set.Contains("City_town_"))
			{firstPart += "a.[City_town_] = b.[City_town_], "; 			}

if (set.Contains("Zipcode_"))
			{firstPart += "a.[Zipcode_] = b.[Zipcode_], "; 			}

if (set.Contains("Title_"))
			{firstPart += "a.[Title_] = b.[Title_], "; 			}

if (set.Contains("Date_"))
			{firstPart += "a.[Date_] = b.[Date_], "; 			}

if (set.Contains("Filers_name2_"))
			{firstPart += "a.[Filers_name2_] = b.[Filers_name2_], "; 			}

if (set.Contains("Street_address2_"))
			{firstPart += "a.[Street_address2_] = b.[Street_address2_], "; 			}

if (set.Contains("State_province_"))
			{firstPart += "a.[State_province_] = b.[State_province_], "; 			}

if (set.Contains("Signature_"))
			{firstPart += "a.[Signature_] = b.[Signature_], "; 			}

if (set.Contains("Country_code_"))
			{firstPart += "a.[Country_code_] = b.[Country_code_], "; 			}

if (set.Contains("Total_number_Forms_"))
			{firstPart += "a.[Total_number_Forms_] = b.[Total_number_Forms_], "; 			}

if (set.Contains("Select_Filler_Payer_"))
			{firstPart += "a.[Select_Filler_Payer_] = b.[Select_Filler_Payer_], "; }

			// Drops the trailing ", " after the last assignment. For example, "UPDATE a SET
			// a.[Title_] = b.[Title_], " becomes "UPDATE a SET a.[Title_] = b.[Title_]".
			firstPart = firstPart.Substring(0, firstPart.Length - 2);
			return firstPart + secondPart + lastPart;
		}

		private string GetSelectSql()
		{
			var columnNames = GetTableParameterColumnNames("Forms2020", "1094-B_tbl");
			HashSet<string> set = new HashSet<string>();
			foreach (var columnName in columnNames)
			{
				set.Add(columnName);
			}
			string firstPart = "SELECT a.[Id], ";
			string secondPart = " FROM [Forms2020].[1094-B] a INNER JOIN @rows b ";
			string lastPart = "ON a.[Id] = b.Id";

if (set.Contains("Filers_name1_"))
			{firstPart += "a.[Filers_name1_], "; 			}

if (set.Contains("Employer_identification_number_"))
			{firstPart += "a.[Employer_identification_number_], "; 			}

if (set.Contains("Contact_name_"))
			{firstPart += "a.[Contact_name_], "; 			}

if (set.Contains("telephone_number_"))
			{firstPart += "a.[telephone_number_], "; 			}

if (set.Contains("Street_address1_"))
			{firstPart += "a.[Street_address1_], "; 			}

if (set.Contains("City_town_"))
			{firstPart += "a.[City_town_], "; 			}

if (set.Contains("Zipcode_"))
			{firstPart += "a.[Zipcode_], "; 			}

if (set.Contains("Title_"))
			{firstPart += "a.[Title_], "; 			}

if (set.Contains("Date_"))
			{firstPart += "a.[Date_], "; 			}

if (set.Contains("Filers_name2_"))
			{firstPart += "a.[Filers_name2_], "; 			}

if (set.Contains("Street_address2_"))
			{firstPart += "a.[Street_address2_], "; 			}

if (set.Contains("State_province_"))
			{firstPart += "a.[State_province_], "; 			}

if (set.Contains("Signature_"))
			{firstPart += "a.[Signature_], "; 			}

if (set.Contains("Country_code_"))
			{firstPart += "a.[Country_code_], "; 			}

if (set.Contains("Total_number_Forms_"))
			{firstPart += "a.[Total_number_Forms_], "; 			}

if (set.Contains("Select_Filler_Payer_"))
			{firstPart += "a.[Select_Filler_Payer_], "; }

			// Drops the trailing ", "; with no optional columns the result is "SELECT a.[Id]".
			firstPart = firstPart.Substring(0, firstPart.Length - 2);
			return firstPart + secondPart + lastPart;
		}

		private string GetDeleteSql()
		{
			string firstPart = "DELETE a ";
			string secondPart = "FROM [Forms2020].[1094-B] a INNER JOIN @rows b ";
			string lastPart = "ON a.[Id] = b.Id";
			return firstPart + secondPart + lastPart;
		}

		/// <summary>
		/// Returns the cache when it is non-empty. The catalog query runs only while the cache is
		/// empty, including when an earlier query found no columns.
		/// </summary>
		public List<string> GetTableParameterColumnNames(
			string schemaName,
			string tableTypeName)
		{
			if (_tableColumnNames.Count > 0)
				return _tableColumnNames;

			if (_connection.State == ConnectionState.Closed)
			{
				_connection.Open();
			}
			List<string> columnNames = new List<string>();
			
			// The join goes through sys.table_types and sys.schemas so that the type is found by
			// schema name and type name. Ordering by column_id returns columns in declaration
			// order, which the DataTable layout depends on.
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
				if (_transaction != null)
				{
					cmd.Transaction = _transaction;
				}


				cmd.Connection = _connection;
				cmd.CommandType = CommandType.Text;
				cmd.CommandText = sql;
				// The names are sent as parameters rather than joined into the SQL text.
				cmd.Parameters.AddWithValue(
					"tableTypeName",
					tableTypeName);
				cmd.Parameters.AddWithValue(
					"schemaName",
					schemaName);

				using (var adapter = new SqlDataAdapter(cmd))
				{
					DataSet dataSet = new DataSet();
					adapter.Fill(dataSet);
					var resultTable = dataSet.Tables[0];

					foreach (DataRow row in resultTable.Rows)
					{
						columnNames.Add(row["ColumnName"].ToString());						
					}					
				}
			}
			// The new list replaces the static cache only after the query finishes, so a failed
			// query leaves the cache empty and a later call retries.
			_tableColumnNames = columnNames;
			return columnNames;
		}
	}
}
