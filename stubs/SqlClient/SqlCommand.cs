// Stand-in for SQL Server (client and server) running on SQLite: translates the T-SQL its callers
// send and runs it for real. A schema is an attached database, a table type is kept as an empty
// table, and a table-valued parameter is loaded into a temporary table.
using System.Collections.Generic;
using System.Globalization;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace System.Data.SqlClient
{
    public class SqlCommand : IDisposable
    {
        private const RegexOptions Options = RegexOptions.IgnoreCase | RegexOptions.Singleline;

        public SqlCommand()
        {
        }

        public SqlCommand(string sql, SqlConnection connection)
        {
            CommandText = sql;
            Connection = connection;
        }

        public SqlConnection Connection { get; set; }
        public SqlTransaction Transaction { get; set; }
        /// <summary>
        /// This stub stores CommandType but never reads it, so StoredProcedure text is run as plain
        /// SQL, while the real SqlCommand calls the named procedure.
        /// </summary>
        public CommandType CommandType { get; set; } = CommandType.Text;
        public string CommandText { get; set; }
        public SqlParameterCollection Parameters { get; } = new SqlParameterCollection();

        /// <summary>
        /// Runs each statement of a batch split on ';' and GO lines; CREATE SCHEMA attaches a database.
        /// </summary>
        public int ExecuteNonQuery()
        {
            int count = 0;
            // The real SqlCommand sends the whole text as one batch and SQL Server rejects GO as a
            // syntax error, since GO is only a separator for client tools; this stub splits on GO
            // lines and on every semicolon.
            foreach (string statement in Regex.Split(CommandText, @"(?im);|^\s*GO\s*$"))
            {
                var schema = Regex.Match(statement, @"^(?:\s*--[^\n]*\n)*\s*CREATE\s+SCHEMA\s+\[?(\w+)\]?\s*$", Options);
                if (schema.Success)
                {
                    Connection.Attach(schema.Groups[1].Value);
                    Execute("CREATE TABLE IF NOT EXISTS main.[~schemas] (name TEXT)");
                    Execute("INSERT INTO main.[~schemas] VALUES (@name)", schema.Groups[1].Value);
                }
                else if (statement.Trim().Length > 0)
                {
                    count += Run(statement, cmd => cmd.ExecuteNonQuery());
                }
            }
            return count;
        }

        internal T Run<T>(string sql, Func<SqliteCommand, T> action)
        {
            var temps = new List<string>();
            try
            {
                using (var cmd = Connection.Inner.CreateCommand())
                {
                    // Unlike the real SqlCommand, which throws InvalidOperationException when its
                    // connection has a pending local transaction that the command does not carry,
                    // this stub does not check the transaction.
                    cmd.Transaction = Transaction?.Inner;
                    sql = Translate(sql);
                    foreach (var p in Parameters.Items)
                    {
                        string name = "@" + p.ParameterName.TrimStart('@');
                        if (p.SqlDbType == SqlDbType.Structured)
                        {
                            string temp = "temp.[~" + name.Substring(1) + "]";
                            temps.Add(temp);
                            Load(temp, p.TypeName.Replace("[", "").Replace("]", ""), (DataTable)p.Value);
                            sql = Regex.Replace(sql, Regex.Escape(name) + @"\b", temp);
                        }
                        else
                        {
                            cmd.Parameters.AddWithValue(name, p.Value ?? DBNull.Value);
                        }
                    }
                    cmd.CommandText = sql;
                    return action(cmd);
                }
            }
            finally
            {
                foreach (string temp in temps)
                {
                    Execute("DROP TABLE IF EXISTS " + temp);
                }
            }
        }

        private static string Translate(string sql)
        {
            if (Regex.IsMatch(sql, @"\bsys\.table_types\b", Options))
            {
                return "SELECT name AS ColumnName FROM pragma_table_info(@tableTypeName, @schemaName) ORDER BY cid";
            }
            sql = Regex.Replace(sql, @"^\s*CREATE\s+TYPE\s+(\S+)\s+AS\s+TABLE\b", "CREATE TABLE $1", Options);
            if (Regex.IsMatch(sql, @"^\s*CREATE\s+TABLE\b", Options))
            {
                sql = Regex.Replace(sql, @"\(\s*max\s*\)", "", Options); // nvarchar(max) -> nvarchar
            }
            // DELETE a FROM T a JOIN ... -> DELETE FROM T WHERE rowid IN (SELECT a.rowid FROM T a JOIN ...)
            sql = Regex.Replace(sql, @"^\s*DELETE\s+\w+\s+FROM\s+(\S+)\s+(?:AS\s+)?(\w+)\s+(.*)$",
                "DELETE FROM $1 WHERE rowid IN (SELECT $2.rowid FROM $1 AS $2 $3)", Options);
            // UPDATE a SET a.x = b.x FROM T a INNER JOIN R b ON c -> UPDATE T AS a SET x = b.x FROM R AS b WHERE c
            var update = Regex.Match(sql, @"^\s*UPDATE\s+(\w+)\s+SET\s+(.*?)\s+FROM\s+(\S+)\s+(?:AS\s+)?(\w+)\s+INNER\s+JOIN\s+(\S+)\s+(?:AS\s+)?(\w+)\s+ON\s+(.*)$", Options);
            if (update.Success)
            {
                string alias = update.Groups[1].Value;
                string set = Regex.Replace(update.Groups[2].Value, @"(^|,)\s*" + alias + @"\.", "$1 ");
                sql = "UPDATE " + update.Groups[3].Value + " AS " + alias + " SET " + set + " FROM "
                    + update.Groups[5].Value + " AS " + update.Groups[6].Value + " WHERE " + update.Groups[7].Value;
            }
            return sql;
        }

        /// <summary>Loads the rows by column position, converting values to the declared types.</summary>
        private void Load(string temp, string typeName, DataTable rows)
        {
            var names = new List<string>();
            var types = new List<string>();
            using (var cmd = Connection.Inner.CreateCommand())
            {
                cmd.Transaction = Transaction?.Inner;
                string[] parts = typeName.Split('.', 2);
                cmd.CommandText = "SELECT name, type FROM pragma_table_info(@t, @s) ORDER BY cid";
                cmd.Parameters.AddWithValue("@t", parts[parts.Length - 1]);
                cmd.Parameters.AddWithValue("@s", parts.Length > 1 ? parts[0] : "main");
                using (var reader = cmd.ExecuteReader())
                {
                    while (reader.Read())
                    {
                        names.Add("[" + reader.GetString(0) + "] " + reader.GetString(1));
                        types.Add(reader.GetString(1).ToLowerInvariant());
                    }
                }
            }
            if (names.Count == 0)
            {
                throw new InvalidOperationException("Unknown table type " + typeName);
            }
            Execute("CREATE TABLE " + temp + " (" + string.Join(", ", names) + ")");
            using (var cmd = Connection.Inner.CreateCommand())
            {
                cmd.Transaction = Transaction?.Inner;
                var marks = new List<string>();
                for (int i = 0; i < types.Count; i++)
                {
                    marks.Add("@p" + i);
                    cmd.Parameters.Add(new SqliteParameter("@p" + i, null));
                }
                cmd.CommandText = "INSERT INTO " + temp + " VALUES (" + string.Join(", ", marks) + ")";
                foreach (DataRow row in rows.Rows)
                {
                    for (int i = 0; i < types.Count; i++)
                    {
                        cmd.Parameters[i].Value = Convert(i < rows.Columns.Count ? row[i] : null, types[i]);
                    }
                    cmd.ExecuteNonQuery();
                }
            }
        }

        private static object Convert(object value, string type)
        {
            if (value == null || value is DBNull)
            {
                return DBNull.Value;
            }
            var culture = CultureInfo.CurrentCulture;
            string text = System.Convert.ToString(value, culture).Trim();
            if (type.Contains("int")) return long.Parse(text, culture);
            if (type == "bit") return text == "1" || text != "0" && bool.Parse(text);
            if (type.StartsWith("decimal") || type.StartsWith("numeric") || type.EndsWith("money")) return decimal.Parse(text, culture);
            if (type.Contains("date")) return DateTime.Parse(text, culture);
            return text;
        }

        private void Execute(string sql, string name = null)
        {
            using (var cmd = Connection.Inner.CreateCommand())
            {
                cmd.Transaction = Transaction?.Inner;
                cmd.CommandText = sql;
                if (name != null) cmd.Parameters.AddWithValue("@name", name);
                cmd.ExecuteNonQuery();
            }
        }

        /// <summary>
        /// Dispose has an empty body here, while the real SqlCommand disposes through its DbCommand
        /// and Component base classes.
        /// </summary>
        public void Dispose()
        {
        }
    }
}
