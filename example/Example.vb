Imports System.Data.SqlClient

' Uses the library as a caller would, against the connection in App.config.
Module Example
    Sub Main()
        Console.WriteLine("1250 = " & NumberToWords.TrillionsToWords("1250"))

        Dim lookup As String = ZoomCallBuilder.GEN_ZoomSocietati(New Hashtable From {{"societatea", "%SRL"}})
        Console.WriteLine(lookup)
        ' The generated SQL is run as written, and each row is read by its cod and denumire
        ' columns.
        For Each row As DataRow In New SqlHelper(DbHelper.s_sql).sqlset(lookup).Tables(0).Rows
            Console.WriteLine("  " & row("cod") & " " & row("denumire"))
        Next

        ' This connection is opened here and handed to ExecuteInputProcedure, then given to
        ' inchide once the rows are printed.
        Dim c As New SqlConnection(DbHelper.s_sql)
        c.Open()
        Console.WriteLine("bonuri_punct PV1 from 01/03/2020:")
        ' The arguments go to bonuri_punct in list order, and the date string passes through
        ' fdatamin first.
        Dim ds As DataSet = DbHelper.ExecuteInputProcedure(c, New ArrayList From {"PV1", DbHelper.fdatamin("01/03/2020")}, "bonuri_punct")
        For Each row As DataRow In ds.Tables(0).Rows
            Console.WriteLine("  " & row("nrbon") & " " & CDate(row("data")).ToString("yyyy-MM-dd HH:mm") & " " & row("total"))
        Next
        DbHelper.inchide(c)
    End Sub
End Module
