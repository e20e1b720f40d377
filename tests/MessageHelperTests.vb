Imports System.Windows.Forms
Imports Xunit

Public Class MessageHelperTests
    <Fact>
    Public Sub BoxesAreTitledAndReturnTheChoice()
        Dim title As String = Nothing
        ' Answer closes each box with the given result and returns the title it saw, so one assert
        ' checks the helper's return value and the next checks its fixed caption.
        Assert.Equal(MsgBoxResult.Ok, CType(Boxes.Answer(DialogResult.OK, Function() MessageHelper.ShowWarningBox("atentie"), title), MsgBoxResult))
        Assert.Equal("SW WEBSERVICES", title)
        Assert.Equal(MsgBoxResult.Ok, CType(Boxes.Answer(DialogResult.OK, Function() MessageHelper.ShowInfoBox("info"), title), MsgBoxResult))
        Assert.Equal("SW WEBSERVICES", title)
        ' ShowOkCancelBox returns a Short: 1 for OK and 2 for Cancel, the same numbers as
        ' MsgBoxResult.Ok and Cancel.
        Assert.Equal(1S, Boxes.Answer(DialogResult.OK, Function() MessageHelper.ShowOkCancelBox("sigur?"), title))
        Assert.Equal("SW WEBSERVICES", title)
    End Sub

    <Fact>
    Public Sub OkCancelBoxReturnsTwoOnCancel()
        Dim title As String = Nothing
        Assert.Equal(2S, Boxes.Answer(DialogResult.Cancel, Function() MessageHelper.ShowOkCancelBox("sigur?"), title))
    End Sub
End Class
