using System;

namespace DorbeVo
{
    /// <summary>
    /// The outcome of one database operation: on failure the exception and the SQL that raised it.
    /// </summary>
    public class DatabaseOperationResult
    {
        public bool Success { get; private set; }
        public Exception Exception { get; private set; }
        public string Sql { get; private set; }

        public DatabaseOperationResult(bool success, Exception ex, string sql)
        {
            Success = success;
            Exception = ex;
            Sql = sql;
        }
    }
}
