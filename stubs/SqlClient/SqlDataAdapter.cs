// Stand-in for SQL Server (client and server) running on SQLite: fills a DataSet from a query.
using System.Globalization;

namespace System.Data.SqlClient
{
    public class SqlDataAdapter : IDisposable
    {
        private readonly SqlCommand _command;

        public SqlDataAdapter(SqlCommand command)
        {
            _command = command;
        }

        /// <summary>
        /// Adds a new table holding the result; column types follow the declared SQL types.
        /// </summary>
        public int Fill(DataSet dataSet)
        {
            return _command.Run(_command.CommandText, cmd =>
            {
                var table = new DataTable("Table");
                using (var reader = cmd.ExecuteReader())
                {
                    for (int i = 0; i < reader.FieldCount; i++)
                    {
                        table.Columns.Add(reader.GetName(i), ClrType(reader.GetDataTypeName(i)));
                    }
                    while (reader.Read())
                    {
                        var values = new object[reader.FieldCount];
                        for (int i = 0; i < values.Length; i++)
                        {
                            values[i] = reader.IsDBNull(i) ? DBNull.Value : Convert.ChangeType(
                                reader.GetValue(i), table.Columns[i].DataType, CultureInfo.InvariantCulture);
                        }
                        table.Rows.Add(values);
                    }
                }
                // A second Fill into one DataSet throws on the duplicate name "Table"; SqlClient
                // fills the existing table.
                dataSet.Tables.Add(table);
                return table.Rows.Count;
            });
        }

        /// <summary>
        /// Unmatched types become string; SqlClient maps float to double and smallint to short.
        /// </summary>
        private static Type ClrType(string sqlType)
        {
            string type = (sqlType ?? "").ToLowerInvariant();
            if (type == "bigint") return typeof(long);
            if (type == "int") return typeof(int);
            if (type == "bit") return typeof(bool);
            if (type.StartsWith("decimal") || type.StartsWith("numeric") || type.EndsWith("money")) return typeof(decimal);
            if (type.Contains("date")) return typeof(DateTime);
            return typeof(string);
        }

        public void Dispose()
        {
        }
    }
}
