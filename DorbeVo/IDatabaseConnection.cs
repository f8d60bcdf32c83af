/*
 * Names a SQL Server connection and pairs it with its current transaction.
 */
using System.Data.SqlClient;
using System;

namespace DorbeVo
{
    public interface IDatabaseConnection
    {
        String Name { get; }
        SqlConnection Connection { get; }
        SqlTransaction Transaction { get; }
    }
}
