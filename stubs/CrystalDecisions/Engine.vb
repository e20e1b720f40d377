' Stand-in for the SAP Crystal Reports runtime (CrystalDecisions.CrystalReports.Engine), a report
' engine that can't be had here: it holds only the report's tables and their logon values, and
' renders nothing.
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Public ReadOnly Property Database As New Database
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class Tables
        Inherits System.Collections.ObjectModel.Collection(Of Table)
    End Class

    Public Class Table
        Public Property Location As String
        Public ReadOnly Property LogOnInfo As New TableLogOnInfo

        Public Sub ApplyLogOnInfo(ByVal info As TableLogOnInfo)
            _LogOnInfo = info
        End Sub
    End Class

End Namespace
