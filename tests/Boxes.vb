Imports System.Windows.Forms

''' <summary>
''' Answers the message box that a call opens: a timer on the calling thread finds the open forms,
''' keeps their titles and closes them with the given result.
''' </summary>
Public Module Boxes
    Public Function Answer(ByVal result As DialogResult, ByVal show As Func(Of Object), ByRef title As String) As Object
        Dim seen As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim open As New List(Of Form)
                                   For Each f As Form In Application.OpenForms
                                       open.Add(f)
                                   Next
                                   For Each f As Form In open
                                       seen = f.Text
                                       f.DialogResult = result
                                   Next
                               End Sub
        timer.Start()
        Try
            Return show()
        Finally
            timer.Stop()
            timer.Dispose()
            title = seen
        End Try
    End Function
End Module
