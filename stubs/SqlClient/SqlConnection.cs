// Stand-in for SQL Server (client and server) running on SQLite: a connection and its transaction.
using System.Collections.Generic;
using Microsoft.Data.Sqlite;

namespace System.Data.SqlClient
{
    public class SqlConnection : IDisposable
    {
        internal readonly SqliteConnection Inner;

        /// <summary>Takes a SQLite connection string, such as "Data Source=/tmp/x.db".</summary>
        public SqlConnection(string connectionString)
        {
            Inner = new SqliteConnection(connectionString);
        }

        public ConnectionState State => Inner.State;

        /// <summary>Opens the database and attaches the schemas made in it by CREATE SCHEMA.</summary>
        public void Open()
        {
            Inner.Open();
            var schemas = new List<string>();
            using (var cmd = Inner.CreateCommand())
            {
                cmd.CommandText = "SELECT name FROM main.[~schemas]";
                try
                {
                    using (var reader = cmd.ExecuteReader())
                        while (reader.Read())
                            schemas.Add(reader.GetString(0));
                }
                catch (SqliteException)
                {
                    // no schema made yet
                }
            }
            schemas.ForEach(Attach);
        }

        /// <summary>A schema is a database file beside the main one (in memory for an in-memory one).</summary>
        internal void Attach(string schema)
        {
            using (var cmd = Inner.CreateCommand())
            {
                string file = Inner.DataSource;
                cmd.CommandText = "ATTACH DATABASE @file AS [" + schema + "]";
                cmd.Parameters.AddWithValue("@file", file == ":memory:" || file == "" ? ":memory:" : file + "." + schema);
                cmd.ExecuteNonQuery();
            }
        }

        public void Close() => Inner.Close();

        public void Dispose() => Inner.Dispose();

        public SqlTransaction BeginTransaction() => new SqlTransaction(Inner.BeginTransaction());
    }

    public class SqlTransaction : IDisposable
    {
        internal readonly SqliteTransaction Inner;

        internal SqlTransaction(SqliteTransaction inner)
        {
            Inner = inner;
        }

        public void Commit() => Inner.Commit();

        public void Rollback() => Inner.Rollback();

        public void Dispose() => Inner.Dispose();
    }
}
