Imports System.Data.SqlClient
Imports System.Web.UI.WebControls
Imports Xunit

' These run against the SQL Server stand-in that test.sh starts, on tests/data's tables.
Public Class DbHelperTests
    ''' <summary>
    ''' Opens a new connection on DbHelper's connection string; the DbHelper methods below are
    ''' handed it already open, and the test closes it.
    ''' </summary>
    Private Shared Function Open() As SqlConnection
        Dim c As New SqlConnection(DbHelper.s_sql)
        c.Open()
        Return c
    End Function

    <Fact>
    Public Sub RunsSqlTextOnAConnection()
        Dim c As SqlConnection = Open()
        ' scs_set runs plain SQL text on the connection it is given; ORDER BY fixes the row order
        ' that the expected arrays rely on.
        Dim ds As DataSet = DbHelper.scs_set(c, "SELECT cod, denumire FROM societati ORDER BY cod")
        Assert.Equal({"Alfa SRL", "Beta SA", "O'Brien SRL"}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("denumire")))
        ' Company 2's city reads as DBNull through QueryRowValues in the SqlHelper tests, so
        ' ReadStringColumn is expected to turn a NULL into "".
        Assert.Equal(New ArrayList From {"Cluj", "", "Iasi"}, DbHelper.ReadStringColumn(c, "SELECT oras FROM societati ORDER BY cod"))
        ' inchide leaves the caller's variable Nothing, which the next assert checks.
        DbHelper.inchide(c)
        Assert.Null(c)
    End Sub

    <Fact>
    Public Sub FindsAProcedureParametersWithTheReturnValueFirst()
        Dim c As SqlConnection = Open()
        ' Columns are read by position: 3 is the parameter name, 5 a direction code (4 for the
        ' return value, 1 for each input), and 15 the type name; column 10 of the @pct row is
        ' expected to be 20.
        Dim dt As DataTable = DbHelper.GetProcedureParameters(c, "bonuri_punct")
        Assert.Equal({"@RETURN_VALUE", "@pct", "@de_la", "@nr_minim"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r(3)))
        Assert.Equal({4, 1, 1, 1}, dt.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(5))))
        Assert.Equal({"int", "varchar", "smalldatetime", "int"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r(15)))
        Assert.Equal(20, CInt(dt.Rows(1)(10)))
        Assert.Equal(0, DbHelper.GetProcedureParameters(c, "nu_exista").Rows.Count)
        c.Close()
    End Sub

    <Fact>
    Public Sub RunsAProcedureWithInputs()
        Dim c As SqlConnection = Open()
        ' Only the inputs are given, in parameter order; the input-output calls further down
        ' instead start their list with a DBNull slot.
        Dim ds As DataSet = DbHelper.ExecuteInputProcedure(c, New ArrayList From {"PV%", #3/2/2020#, 2}, "bonuri_punct")
        ' nrbon comes back as a boxed Long, which does not equal a boxed Integer, hence the L
        ' literals.
        Assert.Equal({2L, 3L}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("nrbon")))
        Assert.Equal(20.25D, ds.Tables(0).Rows(0)("total"))
        c.Close()
    End Sub

    <Fact>
    Public Sub TakesANumericInputWithItsPrecisionAndScale()
        Dim c As SqlConnection = Open()
        ' The fractional threshold 10.5 reaches the procedure intact only if the parameter keeps
        ' its precision and scale.
        Dim ds As DataSet = DbHelper.ExecuteInputProcedure(c, New ArrayList From {"PV%", 10.5D}, "bonuri_peste")
        Assert.Equal({1L, 2L}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("nrbon")))
        c.Close()
    End Sub

    <Fact>
    Public Sub RunsAProcedureWithInputsAndOutputs()
        Dim c As SqlConnection = Open()
        Dim outputs As New ArrayList
        ' DBNull fills the slots the procedure writes. outputs receives only the two output
        ' values, 2 and then 30.75, and nothing for the leading slot.
        Dim ds As DataSet = DbHelper.ExecuteInputOutputProcedure(c, New ArrayList From {DBNull.Value, "PV1", DBNull.Value, DBNull.Value}, "total_bonuri", outputs)
        Assert.Equal({1L, 2L}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("nrbon")))
        Assert.Equal(2, outputs.Count)
        Assert.Equal(2, CInt(outputs(0)))
        Assert.Equal(30.75D, CDec(outputs(1)))
        outputs.Clear()
        ' The output must equal the input exactly, so a value with seven integer digits and two
        ' decimals checks the output's precision and scale.
        DbHelper.ExecuteInputOutputProcedure(c, New ArrayList From {DBNull.Value, 1234567.89D, DBNull.Value}, "suma_exacta", outputs)
        Assert.Equal(1234567.89D, CDec(outputs(0)))
        c.Close()
    End Sub

    <Fact>
    Public Sub ErrorPaths()
        ' Not pooled: a pool that saw a failed login keeps a retry timer, and Mono can hang on such a
        ' timer when it unloads the test domain.
        Dim wrong As New SqlConnectionStringBuilder(DbHelper.s_sql) With {.Password = "gresit", .Pooling = False}
        Assert.Throws(Of SqlException)(Sub() Call New SqlConnection(wrong.ConnectionString).Open())
        Dim c As SqlConnection = Open()
        ' An unknown procedure raises an error here, whereas GetProcedureParameters gives an empty
        ' table for the same name.
        Assert.Throws(Of SqlException)(Function() DbHelper.ExecuteInputProcedure(c, New ArrayList, "nu_exista"))
        ' A box that the call opens is closed, so that the call comes back.
        Assert.Throws(Of SqlException)(Function() Boxes.Answer(Windows.Forms.DialogResult.OK, Function() DbHelper.ExecuteInputOutputProcedure(c, New ArrayList, "nu_exista", New ArrayList), Nothing))
        ' scs_set lets the error through; SqlHelper.sqlset reports the same kind of error on its
        ' label instead.
        Assert.Throws(Of SqlException)(Function() DbHelper.scs_set(c, "SELECT * FROM nu_exista"))
        c.Close()
    End Sub
End Class

Public Class SqlHelperTests
    Private Shared Function Helper() As SqlHelper
        Return New SqlHelper(DbHelper.s_sql)
    End Function

    <Fact>
    Public Sub RunsSqlText()
        Dim h As SqlHelper = Helper()
        Assert.Equal(3, h.sqlset("SELECT * FROM societati").Tables(0).Rows.Count)
        ' Company 1's city is set to the value the DbHelper test reads for it, so the shared rows
        ' stay as the other tests expect.
        Assert.True(h.sqlexe("UPDATE societati SET oras = 'Cluj' WHERE cod = 1"))
        Assert.Equal(3L, h.sqlval("SELECT COUNT(*) FROM societati"))
        Assert.Equal(New ArrayList From {1, 2, 3}, h.sqllist("SELECT cod FROM societati ORDER BY cod"))
        ' The second argument caps the columns read. A NULL stays DBNull, asking for 2 columns on
        ' a one-column query gives one value, and no matching row gives an empty list.
        Assert.Equal(New ArrayList From {2, "Beta SA", DBNull.Value}, h.QueryRowValues("SELECT cod, denumire, oras FROM societati WHERE cod = 2", 3))
        Assert.Equal(New ArrayList From {2}, h.QueryRowValues("SELECT cod FROM societati WHERE cod = 2", 2))
        Assert.Equal(New ArrayList, h.QueryRowValues("SELECT cod FROM societati WHERE cod = 9", 1))
        Dim lists As ArrayList = h.sqllist_id_values("SELECT cod, denumire FROM societati ORDER BY cod")
        Assert.Equal(New ArrayList From {1, 2, 3}, lists(0))
        Assert.Equal(New ArrayList From {"Alfa SRL", "Beta SA", "O'Brien SRL"}, lists(1))
    End Sub

    <Fact>
    Public Sub RunsProceduresFoundByName()
        Dim rows = Function(ds As DataSet) ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("nrbon"))
        Assert.Equal({1L, 2L}, rows(Helper().pioset(New ArrayList From {DBNull.Value, "PV%", 10.5D}, "bonuri_peste", New ArrayList)))
        Dim collected As New ArrayList
        Assert.Equal({2L}, rows(Helper().pioset(New ArrayList From {DBNull.Value, 20D, DBNull.Value, DBNull.Value}, "total_peste", collected)))
        ' With the minimum 20 only receipt 2 qualifies, so the count is 1 and the sum is 20.25,
        ' receipt 2's total in the bonuri_punct test; the list compare needs exactly a Long and a
        ' Decimal.
        Assert.Equal(New ArrayList From {1L, 20.25D}, collected)
        Assert.Equal({1L, 2L}, rows(Helper().ExecuteProcedureWithInputs(New ArrayList From {"PV%", 10.5D}, "bonuri_peste")))
        Dim outputs As New ArrayList
        Assert.Equal({1L, 2L}, rows(Helper().ExecuteProcedureWithOutputs(New ArrayList From {DBNull.Value, 10.5D, DBNull.Value, DBNull.Value}, "total_peste", outputs)))
        Assert.Equal(New ArrayList From {2L, 30.75D}, outputs)
        ' With one connection in the pool, a second call waits for the first call's connection.
        Dim one As String = DbHelper.s_sql & ";Max Pool Size=1"
        For Each minim As Decimal In {10.5D, 20D}
            ' Both passes build helpers on the same string and so share the one-slot pool; the
            ' second pass gets a connection only once the first pass has returned its own.
            Assert.Equal(1, New SqlHelper(one).ExecuteProcedureWithOutputs(New ArrayList From {DBNull.Value, minim, DBNull.Value, DBNull.Value}, "total_peste", New ArrayList).Tables.Count)
        Next
    End Sub

    <Fact>
    Public Sub KeepsAnIdValueListFromAQuery()
        For Each tip As Boolean In {True, False}
            ' Ids come back as text. A missing id gives "" and a missing name gives "-1", and the
            ' flag changes only what Count reports for the same three rows.
            Dim l As New lista("SELECT cod, denumire FROM societati ORDER BY cod", tip)
            Assert.Equal("Beta SA", l.GetValueById(2))
            Assert.Equal("", l.GetValueById(9))
            Assert.Equal("3", l.GetIdByValue("O'Brien SRL"))
            Assert.Equal("-1", l.GetIdByValue("Nimeni"))
            Assert.Equal("1", l.idindex(0))
            Assert.Equal("Beta SA", l.valindex(1))
            Assert.Equal(If(tip, 3L, 2L), l.Count())
        Next
    End Sub

    <Fact>
    Public Sub RunsTheCompanyLookup()
        Dim ds As DataSet = Helper().sqlset(ZoomCallBuilder.GEN_ZoomSocietati(New Hashtable From {{"societatea", "%SRL"}}))
        Assert.Equal({"Alfa SRL", "O'Brien SRL"}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("denumire")))
    End Sub

    <Fact>
    Public Sub ShowsAnSqlErrorOnTheLabel()
        Dim h As SqlHelper = Helper()
        ' With a label set, sqlset catches the error, returns a DataSet with no tables, and shows
        ' the message and the exception type on the label.
        h._errorLabel = New Label With {.Visible = False}
        Dim ds As DataSet = h.sqlset("SELECT * FROM nu_exista")
        Assert.Equal(0, ds.Tables.Count)
        Assert.True(h._errorLabel.Visible)
        Assert.Contains("nu_exista", h._errorLabel.Text)
        Assert.Contains("SqlException", h._errorLabel.Text)
    End Sub

    <Fact>
    Public Sub BadStatementsGiveFalseAndNothing()
        ' Failures come back as False from sqlexe and as Nothing from sqlval, not as exceptions.
        Assert.False(Helper().sqlexe("UPDATE nu_exista SET a = 1"))
        Assert.Null(Helper().sqlval("SELECT a FROM nu_exista"))
    End Sub
End Class
