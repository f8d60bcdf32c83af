' Tests run the SQL strings that QueryBuilder returns against an in-memory SQLite database built
' from Schema.sql in the test output folder. Db gives each test its own connection, loads the
' schema and seeds one business entity, filer and recipient, all with Id 1. Run executes any
' statement with positional parameters. Recreate runs a view script twice and then selects from
' it, so each script must survive being rerun. The tests then assert on the values the views and
' queries return.
Imports System.Data.SQLite
Imports System.IO
Imports System.Text.RegularExpressions
Imports LanraNix.Utilities
Imports Xunit

Public Class QueryBuilderTests

    Private Shared Function Db() As SQLiteConnection
        ' An in-memory database lives only as long as its connection, so disposing the connection
        ' discards the schema and every seeded row.
        Dim cn As New SQLiteConnection("Data Source=:memory:")
        cn.Open()
        Run(cn, File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Schema.sql")))
        ' Run binds "555" to @p0 and "US" to @p1 by position.
        Run(cn, "INSERT INTO BusinessEntity (Id, Phone, AddressCountryCode) VALUES (1, @p0, @p1)", "555", "US")
        ' The filer and recipient rows point back by Id 1, linking recipient to filer to business
        ' entity.
        Run(cn, "INSERT INTO Filer (Id, FilerEntityId) VALUES (1, 1)")
        Run(cn, "INSERT INTO Recipient (Id, FilerId, RecipientEntityId) VALUES (1, 1, 1)")
        Return cn
    End Function

    Private Shared Function Run(cn As SQLiteConnection, sql As String, ParamArray values() As Object) As Object
        Using cmd As New SQLiteCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' The DROP VIEW of every script needs the view to exist, so a stand-in view comes first.
    ' Returns the view's name.
    Private Shared Function Recreate(cn As SQLiteConnection, script As String) As String
        Dim name = Regex.Match(script, "CREATE VIEW (\w+)").Groups(1).Value
        Run(cn, "CREATE VIEW " & name & " AS SELECT 1")
        Run(cn, script)
        ' The second run finds the view already defined by the script itself, which shows the
        ' script can be applied again.
        Run(cn, script)
        ' Selecting makes the view actually run against the schema's tables.
        Run(cn, "SELECT * FROM " & name)
        Return name
    End Function

    <Fact>
    Public Sub EveryScriptRunsOnTheSchema()
        Using cn = Db()
            For Each script In {QueryBuilder.CreateView1094B(), QueryBuilder.CreateView1095B(), QueryBuilder.CreateView1098(),
                    QueryBuilder.ModifyView1098Totals(), QueryBuilder.CreateView1098T(), QueryBuilder.CreateView1099B(),
                    QueryBuilder.CreateView1099C(), QueryBuilder.CreateView1099Div(), QueryBuilder.CreateView1099G(),
                    QueryBuilder.CreateView1099Int(), QueryBuilder.CreateView1099Misc(), QueryBuilder.CreateView1099Nec(),
                    QueryBuilder.CreateView1099Patr(), QueryBuilder.ModifyView1099PatrTotals(), QueryBuilder.CreateView1099R(),
                    QueryBuilder.CreateView1099S(), QueryBuilder.ModifyView5498EsaTotals(), QueryBuilder.CreateViewW2G(),
                    QueryBuilder.CreateViewW2(), QueryBuilder.CreateViewFilers()}
                Recreate(cn, script)
            Next
            ' Against the full schema this check must succeed; the last test shows it throws
            ' without the table.
            Run(cn, QueryBuilder.Check1095Ctable())
        End Using
    End Sub

    <Fact>
    Public Sub TotalsShowTwoDecimals()
        Using cn = Db()
            ' 1000 + 234.5 = 1234.5, so the view must format the sum as the text "1234.50".
            Run(cn, "INSERT INTO IrsFormData1098 (RecipientId, IsFinished, AmtMortgageInterest) VALUES (1, 1, @p0), (1, 1, @p1)", 1000, 234.5)
            Recreate(cn, QueryBuilder.ModifyView1098Totals())
            Assert.Equal("1234.50", CStr(Run(cn, "SELECT INTEREST FROM IrsForm1098Totals")))
        End Using
    End Sub

    ' The count is of finished forms, also for a filer with no phone.
    <Fact>
    Public Sub TotalsCountFinishedForms()
        Using cn = Db()
            Run(cn, "UPDATE BusinessEntity SET Phone = NULL")
            For Each table In {"IrsFormData1098", "IrsFormData1099Patr", "IrsFormData5498Esa"}
                ' Each table gets two finished rows and one unfinished row, so the expected count
                ' of 2 leaves out the row with IsFinished = 0.
                Run(cn, "INSERT INTO " & table & " (RecipientId, IsFinished) VALUES (1, 1), (1, 1), (1, 0)")
            Next
            For Each script In {QueryBuilder.ModifyView1098Totals(), QueryBuilder.ModifyView1099PatrTotals(), QueryBuilder.ModifyView5498EsaTotals()}
                Dim view = Recreate(cn, script)
                Assert.Equal(2L, CLng(Run(cn, "SELECT CountOfCOMPFEDID FROM " & view)))
            Next
        End Using
    End Sub

    ' Equal slots catch a plain UNION, which would keep one of them.
    <Fact>
    Public Sub W3CSumsBothStateSlots()
        Using cn = Db()
            ' Both state slots hold CA with 500 each, so the total must be 500 + 500 = 1000.
            Run(cn, "INSERT INTO IrsFormDataw2c (RecipientId, YearCorrected, StateCode1Correct, StateCode1Reported, AmtStateWages1Correct,
                StateCode2Correct, StateCode2Reported, AmtStateWages2Correct) VALUES (1, @p0, @p1, @p1, 500, @p1, @p1, 500)", "2020", "CA")
            Dim sql = QueryBuilder.GetW3CTaxStatesByFilerForPrint(1, "CA", "", "CA", "", "2020")
            Using cmd As New SQLiteCommand(sql, cn), r = cmd.ExecuteReader()
                Assert.True(r.Read())
                ' Comparing with 1000L requires the column to come back as an integer, not a real.
                Assert.Equal(1000L, r("StateWagesTotalCorrect"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Check1095CtableFailsWithoutTheTable()
        ' This connection loads no schema, so the table the check reads is missing and SQLite
        ' raises an error.
        Using cn As New SQLiteConnection("Data Source=:memory:")
            cn.Open()
            Assert.Throws(Of SQLiteException)(Sub() Run(cn, QueryBuilder.Check1095Ctable()))
        End Using
    End Sub
End Class
