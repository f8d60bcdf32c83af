/*
 * Reads and writes 2020 form 1094-C objects in SQL Server, sending the whole batch as one
 * table-valued parameter named @rows. Each public operation checks the connection, gets its SQL
 * text, keeps only the items that implement IForm1094C and runs the command. Select, Update and
 * Delete first index the items by Id in _IdDataObjectDict. Select then copies each returned row
 * back onto the matching object. SetConnection must be called before any operation.
 */
using DorbeVo;
using DorbeVo.Forms2020;
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Linq;


namespace RalriTo.Forms2020
{
	[FormType("1094-C")]
	[FormYear((short)2020)]
	[DataOperations]
	public partial class _1094_C_DatabaseOperations : IDatabaseOperations
	{
		private SqlConnection _connection = null;
		private SqlTransaction _transaction = null;
		/// <summary>
		/// Delegates set through SetEncryptionMethods; they stay null until that call.
		/// </summary>
		private Func<string, string> _encrypt;
		private Func<string, string> _decrypt;

		public void SetEncryptionMethods(Func<string, string> encrypt, Func<string, string> decrypt)
		{
			_encrypt = encrypt;
			_decrypt = decrypt;
		}

		/// <summary>
		/// Takes both the connection and its transaction, so later commands join that transaction
		/// if there is one.
		/// </summary>
		public void SetConnection(IDatabaseConnection connection)
		{
			_connection = connection.Connection;
			_transaction = connection.Transaction;
		}

		public DatabaseOperationResult Select(List<Object> dataItems)
		{
			CheckConnection();

			string sql = GetSelectSql();

			// The index must be filled before ExecuteData, which matches result rows to items by
			// Id.
			FillDictionary(ChangeListType(dataItems));

			return ExecuteData(ChangeListType(dataItems), sql);

		}

		public DatabaseOperationResult Insert(List<Object> dataItems)
		{
			CheckConnection();

			string sql = GetInsertSql();

			// Insert does not fill the Id index, because it reads no rows back.
			return ExecuteSql(ChangeListType(dataItems), sql);

		}

		public DatabaseOperationResult Update(List<Object> dataItems)
		{
			CheckConnection();

			string sql = GetUpdateSql();

			FillDictionary(ChangeListType(dataItems));

			return ExecuteSql(ChangeListType(dataItems), sql);
		}



		public DatabaseOperationResult Delete(List<Object> dataItems)
		{
			CheckConnection();

			string sql = GetDeleteSql();

			FillDictionary(ChangeListType(dataItems));

			return ExecuteSql(ChangeListType(dataItems), sql);
		}

		/// <summary>
		/// Items whose runtime type does not implement IForm1094C are dropped. For example, a list
		/// holding one form and one string yields a list of one. A null item throws, because
		/// GetType is called on it.
		/// </summary>
		private List<IForm1094C> ChangeListType(List<Object> objects)
		{
			var thisType = typeof(IForm1094C);
			var result = objects
				.Where(q => thisType.IsAssignableFrom(q.GetType()))
				.Select(q => (IForm1094C)q)
				.ToList();
			return result;
		}


		public List<Object> ExtractOperableItems(List<Object> objects)
		{
			var thisType = typeof(IForm1094C);
			var result = objects
				.Where(q => thisType.IsAssignableFrom(q.GetType()))
				.ToList();
			return result;
		}


		private void CheckConnection()
		{
			if (_connection != null)
			{

			}
			else
				throw new Exception("SetConnection must be called before other methods");
		}

		private void ClearDictionaries()
		{
			_IdDataObjectDict.Clear();
		}

		private void FillDictionary(List<IForm1094C> dataItems)
		{
			ClearDictionaries();

			// ToDictionary throws on a duplicate Id. The cast throws if an item does not implement
			// IId. Either exception escapes the public method rather than becoming a failed
			// result.
			_IdDataObjectDict = dataItems.ToDictionary(x => ((IId)x).Id, x => x);
		}



		private DatabaseOperationResult ExecuteData(List<IForm1094C> dataItems, string sql)
		{
			DatabaseOperationResult result;

			// The connection is opened only when it is closed, and this method leaves it open.
			if (_connection.State == System.Data.ConnectionState.Closed)
				_connection.Open();

			using (SqlCommand command = new SqlCommand())
			{

				if (_transaction != null)
					command.Transaction = _transaction;

				command.Connection = _connection;
				command.CommandType = System.Data.CommandType.Text;
				command.CommandText = sql;

				// This is built outside the try block, so any exception from it reaches the caller
				// directly.
				var table = GetDataIntoTableValue(dataItems);

				var rowsParam = new SqlParameter()
				{
					ParameterName = "@rows",
					SqlDbType = System.Data.SqlDbType.Structured,
					Value = table,
					TypeName = "Forms2020.1094-C_tbl"
				};

				command.Parameters.Add(rowsParam);

				try
				{
					using (SqlDataAdapter adapter = new SqlDataAdapter(command))
					{
						System.Data.DataSet dataSet = new System.Data.DataSet();
						// Only the first result set is read. If there is none, Tables[0] throws
						// and the call returns a failed result.
						adapter.Fill(dataSet);

						var databaseTable = dataSet.Tables[0];
						 
						foreach (System.Data.DataRow row in databaseTable.Rows)
						{
							var foundDataItem = FindDataObjectUsingDataRow(row);
					
							if (foundDataItem == null)
								throw new Exception("Value not found when mapping results");

							FillObjectFromDataRow(row, foundDataItem);
						}
					}

					result = new DatabaseOperationResult(true, null, "");
				}
				catch (Exception ex)
				{
					// The failed result carries the SQL text. The successful result carries an
					// empty string.
					result = new DatabaseOperationResult(false, ex, sql);
				}
			}

			return result;
		}

		private DatabaseOperationResult ExecuteSql(List<IForm1094C> dataItems, string sql)
		{
			DatabaseOperationResult result;

			if (_connection.State == System.Data.ConnectionState.Closed)
				_connection.Open();

			using (SqlCommand command = new SqlCommand())
			{
				if (_transaction != null)
					command.Transaction = _transaction;

				command.Connection = _connection;
				command.CommandType = System.Data.CommandType.Text;
				command.CommandText = sql;

				command.Parameters.Add(new SqlParameter()
				{
					ParameterName = "@rows",
					SqlDbType = System.Data.SqlDbType.Structured,
					Value = GetDataIntoTableValue(dataItems),
					TypeName = "Forms2020.1094-C_tbl"
				});

				try
				{
					command.ExecuteNonQuery();
					result = new DatabaseOperationResult(true, null, "");
				}
				catch (Exception ex)
				{
					result = new DatabaseOperationResult(false, ex, sql);
				}
			}

			return result;
		}

		private IForm1094C FindDataObjectUsingDataRow(System.Data.DataRow row)
		{
			// The Id column must hold a long (SQL bigint). Any other type makes this cast throw.
			long id = (long)row["Id"];

			if (_IdDataObjectDict.ContainsKey(id))
				return _IdDataObjectDict[id];

			return null;
		}
	}
}
