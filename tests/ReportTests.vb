Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization
Imports CrystalDecisions.CrystalReports.Engine
Imports Xunit

Public Class ApplyCRLoginTests
    ''' <summary>
    ''' Builds a report whose tables have only a Location, one table per argument and in that order.
    ''' </summary>
    Private Shared Function Report(ParamArray locations() As String) As ReportDocument
        Dim r As New ReportDocument
        For Each l As String In locations
            r.Database.Tables.Add(New Table With {.Location = l})
        Next
        Return r
    End Function

    <Fact>
    Public Sub LogsEveryTableOnAndRepointsIt()
        Dim r As ReportDocument = Report("Proc(front_bonuri;1)", "Proc(crm_rapoarte;1)")
        Dim login As New ApplyCRLogin With {._dbName = "apptest", ._serverName = "srv", ._userID = "u", ._passWord = "p"}
        login.ApplyInfo(r)
        ' Each location of the form Proc(name;1) is rewritten as the database name, then dbo, then
        ' the bare procedure name.
        Assert.Equal({"apptest.dbo.front_bonuri", "apptest.dbo.crm_rapoarte"}, r.Database.Tables.Select(Function(t) t.Location))
        For Each t As Table In r.Database.Tables
            Assert.Equal("apptest", t.LogOnInfo.ConnectionInfo.DatabaseName)
            Assert.Equal("srv", t.LogOnInfo.ConnectionInfo.ServerName)
            Assert.Equal("u", t.LogOnInfo.ConnectionInfo.UserID)
            Assert.Equal("p", t.LogOnInfo.ConnectionInfo.Password)
        Next
        ' numeprocedura gets a fresh report because ApplyInfo has already rewritten the locations
        ' of the first one.
        Assert.Equal(New Object() {"front_bonuri", "crm_rapoarte"}, login.numeprocedura(Report("Proc(front_bonuri;1)", "Proc(crm_rapoarte;1)")).ToArray())
    End Sub

    <Fact>
    Public Sub NoTablesOrNoParenthesis()
        Dim login As New ApplyCRLogin With {._dbName = "apptest"}
        ' A report with no tables gives Nothing, not an empty list.
        Assert.Null(login.numeprocedura(Report()))
        Dim r As ReportDocument = Report("front_bonuri", "Proc(crm_rapoarte;1)")
        login.ApplyInfo(r)
        ' A location without parentheses is taken whole as the procedure name and rewritten the
        ' same way.
        Assert.Equal({"apptest.dbo.front_bonuri", "apptest.dbo.crm_rapoarte"}, r.Database.Tables.Select(Function(t) t.Location))
        Assert.Equal(New Object() {"front_bonuri"}, login.numeprocedura(Report("front_bonuri")).ToArray())
    End Sub
End Class

Public Class ReportDataSetTests
    ''' <summary>
    ''' WriteSchema puts the typed column definitions into the XML, so ReadXml into a new, empty
    ''' instance of the same typed DataSet rebuilds the columns with their types.
    ''' </summary>
    Private Shared Function XmlCarry(Of T As {DataSet, New})(ByVal ds As T) As T
        Dim w As New StringWriter
        ds.WriteXml(w, XmlWriteMode.WriteSchema)
        Dim back As New T
        back.ReadXml(New StringReader(w.ToString()))
        Return back
    End Function

    ''' <summary>
    ''' RemotingFormat picks whether the DataSet writes its content as binary or as XML inside the
    ''' BinaryFormatter stream; the stream is rewound before Deserialize reads it back.
    ''' </summary>
    Private Shared Function BinaryCarry(Of T As DataSet)(ByVal ds As T, ByVal format As SerializationFormat) As T
        ds.RemotingFormat = format
        Dim m As New MemoryStream
        Dim f As New BinaryFormatter
        f.Serialize(m, ds)
        m.Position = 0
        Return CType(f.Deserialize(m), T)
    End Function

    <Fact>
    Public Sub ReceiptRowsAreHeldAndCarried()
        Dim ds As New raport_tranzactii
        ' The Add method takes the values in column order. Each of the three copies must give back
        ' the same typed values, including Long columns such as nrbon and a Boolean flag.
        ds.front_vizualizare_bonuri.Addfront_vizualizare_bonuriRow(7, #3/5/2020#, "10:15", 119D, 19D, 0D, "CH", "numerar", "12", "C1", "Client", "PV1", "G1", "Gestiune", "Soc", "ion", 3, 0, "F", "1", "B", 70, "ag", 1, 2, False, True, "V")
        For Each back As raport_tranzactii In {XmlCarry(ds), BinaryCarry(ds, SerializationFormat.Binary), BinaryCarry(ds, SerializationFormat.Xml)}
            Dim r As raport_tranzactii.front_vizualizare_bonuriRow = back.front_vizualizare_bonuri(0)
            Assert.Equal(7L, r.nrbon)
            Assert.Equal(#3/5/2020#, r.data)
            Assert.Equal(119D, r.total)
            Assert.Equal("numerar", r.denmodplata)
            Assert.Equal(70L, r.nrintbon)
            Assert.True(r.transformat)
            Assert.Equal("V", r.tiptr)
        Next
    End Sub

    <Fact>
    Public Sub ReceiptLineRowsAreHeldAndCarried()
        Dim ds As New raport_tranzactii_articole
        ' Same check for the receipt line table, with decimal quantities and amounts.
        ds.front_vizualizare_bonuri_articole.Addfront_vizualizare_bonuri_articoleRow(#3/5/2020#, "10:15", 1, "PV1", 2, "Soc", "A1", "Paine", 2.5D, 4D, 10D, 3, 0, 70)
        For Each back As raport_tranzactii_articole In {XmlCarry(ds), BinaryCarry(ds, SerializationFormat.Binary), BinaryCarry(ds, SerializationFormat.Xml)}
            Dim r As raport_tranzactii_articole.front_vizualizare_bonuri_articoleRow = back.front_vizualizare_bonuri_articole(0)
            Assert.Equal("A1", r.codart)
            Assert.Equal("Paine", r.denumireart)
            Assert.Equal(2.5D, r.cantitate)
            Assert.Equal(10D, r.valcutva)
            Assert.Equal(70L, r.nrintbon)
        Next
    End Sub

    <Fact>
    Public Sub CrmRowsAreHeldAndCarried()
        Dim ds As New rapoartec_1
        ' Same check for the CRM grouping table.
        ds.crm_rpt_rapoartec_grupare_clienti_departamente_useri.Addcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow(1, "Client", 2, "Vanzari", 3, "ion", "Ion", 4, "deschis", 50, "Imprimanta")
        For Each back As rapoartec_1 In {XmlCarry(ds), BinaryCarry(ds, SerializationFormat.Binary), BinaryCarry(ds, SerializationFormat.Xml)}
            Dim r As rapoartec_1.crm_rpt_rapoartec_grupare_clienti_departamente_useriRow = back.crm_rpt_rapoartec_grupare_clienti_departamente_useri(0)
            Assert.Equal(1, r.idclient)
            Assert.Equal("Vanzari", r.denumire)
            Assert.Equal("deschis", r.status)
            Assert.Equal(50L, r.idproblema)
            Assert.Equal("Imprimanta", r.titlu)
        Next
    End Sub

    <Fact>
    Public Sub RequiredColumnsRefuseDbNullAndNullableOnesReportIt()
        Dim ds As New rapoartec_1
        Dim t As rapoartec_1.crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable = ds.crm_rpt_rapoartec_grupare_clienti_departamente_useri
        Dim r As rapoartec_1.crm_rpt_rapoartec_grupare_clienti_departamente_useriRow = t.Newcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow()
        r.idclient = 1 : r.iduser = 2 : r.idstatus = 3 : r.idproblema = 4
        ' The row is added without titlu, a column that refuses DBNull, so Add throws; once titlu
        ' is set, the row is accepted.
        Assert.Throws(Of NoNullAllowedException)(Sub() t.Addcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow(r))
        r.titlu = "t"
        t.Addcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow(r)
        ' client allows DBNull, so the row reports it as null, and reading the typed property then
        ' throws StrongTypingException instead of returning a value.
        Assert.True(r.IsclientNull())
        Assert.Throws(Of StrongTypingException)(Function() r.client)
    End Sub

    <Fact>
    Public Sub CarriedThroughXmlSerializer()
        Dim ds As New raport_tranzactii_articole
        ds.front_vizualizare_bonuri_articole.Addfront_vizualizare_bonuri_articoleRow(#3/5/2020#, "10:15", 1, "PV1", 2, "Soc", "A1", "Paine", 2.5D, 4D, 10D, 3, 0, 70)
        ' The typed DataSet also goes through XmlSerializer, a separate path from WriteXml and
        ' BinaryFormatter.
        Dim s As New XmlSerializer(GetType(raport_tranzactii_articole))
        Dim w As New StringWriter
        s.Serialize(w, ds)
        Dim back As raport_tranzactii_articole = CType(s.Deserialize(New StringReader(w.ToString())), raport_tranzactii_articole)
        Assert.Equal("Paine", back.front_vizualizare_bonuri_articole(0).denumireart)
    End Sub
End Class
