'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("rapoartec_1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class rapoartec_1
    Inherits Global.System.Data.DataSet
    
    Private tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri As crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("crm_rpt_rapoartec_grupare_clienti_departamente_useri")) Is Nothing) Then
                MyBase.Tables.Add(New crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable(ds.Tables("crm_rpt_rapoartec_grupare_clienti_departamente_useri")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property crm_rpt_rapoartec_grupare_clienti_departamente_useri() As crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable
        Get
            Return Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As rapoartec_1 = CType(MyBase.Clone,rapoartec_1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("crm_rpt_rapoartec_grupare_clienti_departamente_useri")) Is Nothing) Then
                MyBase.Tables.Add(New crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable(ds.Tables("crm_rpt_rapoartec_grupare_clienti_departamente_useri")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri = CType(MyBase.Tables("crm_rpt_rapoartec_grupare_clienti_departamente_useri"),crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri) Is Nothing) Then
                Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "rapoartec_1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/rapoartec_1.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri = New crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable
        MyBase.Tables.Add(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializecrm_rpt_rapoartec_grupare_clienti_departamente_useri() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As rapoartec_1 = New rapoartec_1
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEventHandler(ByVal sender As Object, ByVal e As crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnidclient As Global.System.Data.DataColumn
        
        Private columnclient As Global.System.Data.DataColumn
        
        Private columniddepartament As Global.System.Data.DataColumn
        
        Private columndenumire As Global.System.Data.DataColumn
        
        Private columniduser As Global.System.Data.DataColumn
        
        Private columnutilizator As Global.System.Data.DataColumn
        
        Private columnnume As Global.System.Data.DataColumn
        
        Private columnidstatus As Global.System.Data.DataColumn
        
        Private columnstatus As Global.System.Data.DataColumn
        
        Private columnidproblema As Global.System.Data.DataColumn
        
        Private columntitlu As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "crm_rpt_rapoartec_grupare_clienti_departamente_useri"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idclientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidclient
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property clientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnclient
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iddepartamentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniddepartament
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property denumireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndenumire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iduserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniduser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property utilizatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnutilizator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property numeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnume
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idstatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidstatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idproblemaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidproblema
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property titluColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitlu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As crm_rpt_rapoartec_grupare_clienti_departamente_useriRow
            Get
                Return CType(Me.Rows(index),crm_rpt_rapoartec_grupare_clienti_departamente_useriRow)
            End Get
        End Property
        
        Public Event crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChanging As crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEventHandler
        
        Public Event crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChanged As crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEventHandler
        
        Public Event crm_rpt_rapoartec_grupare_clienti_departamente_useriRowDeleting As crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEventHandler
        
        Public Event crm_rpt_rapoartec_grupare_clienti_departamente_useriRowDeleted As crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow(ByVal row As crm_rpt_rapoartec_grupare_clienti_departamente_useriRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow(ByVal idclient As Integer, ByVal client As String, ByVal iddepartament As Integer, ByVal denumire As String, ByVal iduser As Integer, ByVal utilizator As String, ByVal nume As String, ByVal idstatus As Integer, ByVal status As String, ByVal idproblema As Long, ByVal titlu As String) As crm_rpt_rapoartec_grupare_clienti_departamente_useriRow
            Dim rowcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow As crm_rpt_rapoartec_grupare_clienti_departamente_useriRow = CType(Me.NewRow,crm_rpt_rapoartec_grupare_clienti_departamente_useriRow)
            Dim columnValuesArray() As Object = New Object() {idclient, client, iddepartament, denumire, iduser, utilizator, nume, idstatus, status, idproblema, titlu}
            rowcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow)
            Return rowcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable = CType(MyBase.Clone,crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnidclient = MyBase.Columns("idclient")
            Me.columnclient = MyBase.Columns("client")
            Me.columniddepartament = MyBase.Columns("iddepartament")
            Me.columndenumire = MyBase.Columns("denumire")
            Me.columniduser = MyBase.Columns("iduser")
            Me.columnutilizator = MyBase.Columns("utilizator")
            Me.columnnume = MyBase.Columns("nume")
            Me.columnidstatus = MyBase.Columns("idstatus")
            Me.columnstatus = MyBase.Columns("status")
            Me.columnidproblema = MyBase.Columns("idproblema")
            Me.columntitlu = MyBase.Columns("titlu")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnidclient = New Global.System.Data.DataColumn("idclient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidclient)
            Me.columnclient = New Global.System.Data.DataColumn("client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclient)
            Me.columniddepartament = New Global.System.Data.DataColumn("iddepartament", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniddepartament)
            Me.columndenumire = New Global.System.Data.DataColumn("denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenumire)
            Me.columniduser = New Global.System.Data.DataColumn("iduser", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniduser)
            Me.columnutilizator = New Global.System.Data.DataColumn("utilizator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnutilizator)
            Me.columnnume = New Global.System.Data.DataColumn("nume", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnume)
            Me.columnidstatus = New Global.System.Data.DataColumn("idstatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidstatus)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columnidproblema = New Global.System.Data.DataColumn("idproblema", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidproblema)
            Me.columntitlu = New Global.System.Data.DataColumn("titlu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitlu)
            Me.columnidclient.AllowDBNull = false
            Me.columniduser.AllowDBNull = false
            Me.columnidstatus.AllowDBNull = false
            Me.columnidproblema.AllowDBNull = false
            Me.columntitlu.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newcrm_rpt_rapoartec_grupare_clienti_departamente_useriRow() As crm_rpt_rapoartec_grupare_clienti_departamente_useriRow
            Return CType(Me.NewRow,crm_rpt_rapoartec_grupare_clienti_departamente_useriRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New crm_rpt_rapoartec_grupare_clienti_departamente_useriRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(crm_rpt_rapoartec_grupare_clienti_departamente_useriRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChanged(Me, New crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEvent(CType(e.Row,crm_rpt_rapoartec_grupare_clienti_departamente_useriRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChanging(Me, New crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEvent(CType(e.Row,crm_rpt_rapoartec_grupare_clienti_departamente_useriRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent crm_rpt_rapoartec_grupare_clienti_departamente_useriRowDeleted(Me, New crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEvent(CType(e.Row,crm_rpt_rapoartec_grupare_clienti_departamente_useriRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent crm_rpt_rapoartec_grupare_clienti_departamente_useriRowDeleting(Me, New crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEvent(CType(e.Row,crm_rpt_rapoartec_grupare_clienti_departamente_useriRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removecrm_rpt_rapoartec_grupare_clienti_departamente_useriRow(ByVal row As crm_rpt_rapoartec_grupare_clienti_departamente_useriRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As rapoartec_1 = New rapoartec_1
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class crm_rpt_rapoartec_grupare_clienti_departamente_useriRow
        Inherits Global.System.Data.DataRow
        
        Private tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri As crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri = CType(Me.Table,crm_rpt_rapoartec_grupare_clienti_departamente_useriDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idclient() As Integer
            Get
                Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.idclientColumn),Integer)
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.idclientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property client() As String
            Get
                Try 
                    Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.clientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'client' in table 'crm_rpt_rapoartec_grupare_clienti_dep"& _ 
                            "artamente_useri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.clientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property iddepartament() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.iddepartamentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iddepartament' in table 'crm_rpt_rapoartec_grupare_clien"& _ 
                            "ti_departamente_useri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.iddepartamentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.denumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'denumire' in table 'crm_rpt_rapoartec_grupare_clienti_de"& _ 
                            "partamente_useri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.denumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property iduser() As Integer
            Get
                Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.iduserColumn),Integer)
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.iduserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property utilizator() As String
            Get
                Try 
                    Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.utilizatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'utilizator' in table 'crm_rpt_rapoartec_grupare_clienti_d"& _ 
                            "epartamente_useri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.utilizatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nume() As String
            Get
                Try 
                    Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.numeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nume' in table 'crm_rpt_rapoartec_grupare_clienti_depart"& _ 
                            "amente_useri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.numeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idstatus() As Integer
            Get
                Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.idstatusColumn),Integer)
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.idstatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property status() As String
            Get
                Try 
                    Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.statusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'status' in table 'crm_rpt_rapoartec_grupare_clienti_depa"& _ 
                            "rtamente_useri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idproblema() As Long
            Get
                Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.idproblemaColumn),Long)
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.idproblemaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property titlu() As String
            Get
                Return CType(Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.titluColumn),String)
            End Get
            Set
                Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.titluColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsclientNull() As Boolean
            Return Me.IsNull(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.clientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetclientNull()
            Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.clientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsiddepartamentNull() As Boolean
            Return Me.IsNull(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.iddepartamentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetiddepartamentNull()
            Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.iddepartamentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdenumireNull() As Boolean
            Return Me.IsNull(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.denumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdenumireNull()
            Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.denumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsutilizatorNull() As Boolean
            Return Me.IsNull(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.utilizatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetutilizatorNull()
            Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.utilizatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeNull() As Boolean
            Return Me.IsNull(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.numeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeNull()
            Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.numeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstatusNull() As Boolean
            Return Me.IsNull(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.statusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstatusNull()
            Me(Me.tablecrm_rpt_rapoartec_grupare_clienti_departamente_useri.statusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class crm_rpt_rapoartec_grupare_clienti_departamente_useriRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As crm_rpt_rapoartec_grupare_clienti_departamente_useriRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As crm_rpt_rapoartec_grupare_clienti_departamente_useriRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As crm_rpt_rapoartec_grupare_clienti_departamente_useriRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
