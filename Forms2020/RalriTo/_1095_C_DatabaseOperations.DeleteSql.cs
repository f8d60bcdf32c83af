/*
 * Builds the SQL that deletes rows from the [Forms2020].[1095-C] table by matching them to the Id
 * values in a table-valued parameter, and reads a table type's column names from the SQL Server
 * catalog. Column names are kept in a static list that every instance of the class shares, so a
 * non-empty result is returned again on later calls whatever schema or type name is passed.
 */
using DorbeVo;
using DorbeVo.Forms2020;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Data.SqlTypes;

namespace RalriTo.Forms2020
{
    public partial class _1095_C_DatabaseOperations : IDatabaseOperations
    {
        private static List<string> _tableColumnNames = new List<string>();

        private Dictionary<long, I_1095_C> _IdDataObjectDict = new Dictionary<long, I_1095_C>();
        private Dictionary<Guid, I_1095_C> _ObjectIdDataObjectDict = new Dictionary<Guid, I_1095_C>();

        private string GetDeleteSql()
        {
            var topStatement = "DELETE a ";
            var fromStatement = "FROM [Forms2020].[1095-C] a INNER JOIN @rows b ";
            var selectTarget = "ON a.[Id] = b.Id";

            var sql = topStatement + fromStatement + selectTarget;

            return sql;
        }
        public List<string> GetTableParameterColumnNames(string schemaName, string tableTypeName)
        {
            //We can cache the names before we use them (so our SQL calls are limited).
            if (_tableColumnNames.Count > 0)
            {
                return _tableColumnNames;
            }
            // Opens the connection only when it is Closed and leaves any other state as it is.
            if (_connection.State == ConnectionState.Closed)
            {
                _connection.Open();
            }
            var result = new List<string>();
            var sql = @"SELECT c.name AS ColumnName
                FROM sys.table_types tt
                	INNER JOIN sys.columns c ON c.object_id = tt.type_table_object_id
                	INNER JOIN sys.schemas s ON tt.schema_id=s.schema_id
                WHERE tt.name=@tableTypeName
                	AND s.name=@schemaName
                	ORDER BY tt.name, c.column_id";

            using (var command = new SqlCommand())
            {
                // SqlClient requires a command on a connection with an open local transaction to
                // be enlisted in that transaction.
                if (_transaction != null)
                {
                    command.Transaction = _transaction;
                }
                command.Connection = _connection;
                command.CommandType = CommandType.Text;
                command.CommandText = sql;
                command.Parameters.AddWithValue("tableTypeName", tableTypeName);
                command.Parameters.AddWithValue("schemaName", schemaName);

                using (var adapter = new SqlDataAdapter(command))
                {
                    var ds = new DataSet();
                    adapter.Fill(ds);
                    // Only one SELECT runs, so the first table holds the rows ordered by
                    // column_id. No rows give an empty list, and since an empty cache fails the
                    // Count check, the next call queries again.
                    var dt = ds.Tables[0];

                    foreach (DataRow row in dt.Rows)
                    {
                        result.Add(row["ColumnName"].ToString());
                    }
                }
            }

            //cache the data because this run time will not change while in memory.
            _tableColumnNames = result;

            return result;

        }

        /// <summary>
        /// Signature for a method that fills a command's parameters from one data object.
        /// </summary>
        private delegate void SetSqlParameters(SqlParameterCollection parameters, I_1095_C data);
    }
}
