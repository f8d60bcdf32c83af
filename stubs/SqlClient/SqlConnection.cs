namespace System.Data.SqlClient
{
    public class SqlConnection { }
    public class SqlTransaction { }
}
