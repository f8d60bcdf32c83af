// Stand-in for SQL Server (client and server) running on SQLite: command parameters.
using System.Collections.Generic;

namespace System.Data.SqlClient
{
    public class SqlParameter
    {
        public SqlParameter()
        {
        }

        public SqlParameter(string name, SqlDbType type)
        {
            ParameterName = name;
            SqlDbType = type;
        }

        public string ParameterName { get; set; }
        public SqlDbType SqlDbType { get; set; } = SqlDbType.NVarChar;
        public object Value { get; set; }

        /// <summary>For Structured parameters: the table type, such as "Forms2020.1094-B_tbl".</summary>
        public string TypeName { get; set; }
    }

    public class SqlParameterCollection
    {
        internal readonly List<SqlParameter> Items = new List<SqlParameter>();

        public SqlParameter Add(SqlParameter parameter)
        {
            Items.Add(parameter);
            return parameter;
        }

        public SqlParameter AddWithValue(string name, object value)
        {
            return Add(new SqlParameter { ParameterName = name, Value = value });
        }
    }
}
