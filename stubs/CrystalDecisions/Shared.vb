' Stand-in for the SAP Crystal Reports runtime (CrystalDecisions.Shared): the logon values that a
' report table is given.
Namespace CrystalDecisions.Shared

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class ConnectionInfo
        Public Property DatabaseName As String
        Public Property ServerName As String
        Public Property UserID As String
        Public Property Password As String
    End Class

End Namespace
