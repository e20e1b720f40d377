<Global.System.Serializable(),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("raport_tranzactii_articole"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class raport_tranzactii_articole
    Inherits Global.System.Data.DataSet
    
    Private tablefront_vizualizare_bonuri_articole As front_vizualizare_bonuri_articoleDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("front_vizualizare_bonuri_articole")) Is Nothing) Then
                MyBase.Tables.Add(New front_vizualizare_bonuri_articoleDataTable(ds.Tables("front_vizualizare_bonuri_articole")))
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
    Public ReadOnly Property front_vizualizare_bonuri_articole() As front_vizualizare_bonuri_articoleDataTable
        Get
            Return Me.tablefront_vizualizare_bonuri_articole
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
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
        Dim cln As raport_tranzactii_articole = CType(MyBase.Clone,raport_tranzactii_articole)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("front_vizualizare_bonuri_articole")) Is Nothing) Then
                MyBase.Tables.Add(New front_vizualizare_bonuri_articoleDataTable(ds.Tables("front_vizualizare_bonuri_articole")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
        Me.tablefront_vizualizare_bonuri_articole = CType(MyBase.Tables("front_vizualizare_bonuri_articole"),front_vizualizare_bonuri_articoleDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefront_vizualizare_bonuri_articole) Is Nothing) Then
                Me.tablefront_vizualizare_bonuri_articole.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "raport_tranzactii_articole"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/raport_tranzactii_articole.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablefront_vizualizare_bonuri_articole = New front_vizualizare_bonuri_articoleDataTable()
        MyBase.Tables.Add(Me.tablefront_vizualizare_bonuri_articole)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializefront_vizualizare_bonuri_articole() As Boolean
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
        Dim ds As raport_tranzactii_articole = New raport_tranzactii_articole()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    
    Public Delegate Sub front_vizualizare_bonuri_articoleRowChangeEventHandler(ByVal sender As Object, ByVal e As front_vizualizare_bonuri_articoleRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class front_vizualizare_bonuri_articoleDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columndata As Global.System.Data.DataColumn
        
        Private columnora As Global.System.Data.DataColumn
        
        Private columnpct As Global.System.Data.DataColumn
        
        Private columnpunctvanzare As Global.System.Data.DataColumn
        
        Private columncodsoc As Global.System.Data.DataColumn
        
        Private columnsocietate As Global.System.Data.DataColumn
        
        Private columncodart As Global.System.Data.DataColumn
        
        Private columndenumireart As Global.System.Data.DataColumn
        
        Private columncantitate As Global.System.Data.DataColumn
        
        Private columnpretcutva As Global.System.Data.DataColumn
        
        Private columnvalcutva As Global.System.Data.DataColumn
        
        Private columnnrintchitf As Global.System.Data.DataColumn
        
        Private columnnrintfact As Global.System.Data.DataColumn
        
        Private columnnrintbon As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "front_vizualizare_bonuri_articole"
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
        Public ReadOnly Property dataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pctColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpct
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property punctvanzareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpunctvanzare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codsocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodsoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property societateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsocietate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property denumireartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndenumireart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantitateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantitate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pretcutvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpretcutva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property valcutvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalcutva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nrintchitfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrintchitf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nrintfactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrintfact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nrintbonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrintbon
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As front_vizualizare_bonuri_articoleRow
            Get
                Return CType(Me.Rows(index),front_vizualizare_bonuri_articoleRow)
            End Get
        End Property
        
        Public Event front_vizualizare_bonuri_articoleRowChanging As front_vizualizare_bonuri_articoleRowChangeEventHandler
        
        Public Event front_vizualizare_bonuri_articoleRowChanged As front_vizualizare_bonuri_articoleRowChangeEventHandler
        
        Public Event front_vizualizare_bonuri_articoleRowDeleting As front_vizualizare_bonuri_articoleRowChangeEventHandler
        
        Public Event front_vizualizare_bonuri_articoleRowDeleted As front_vizualizare_bonuri_articoleRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addfront_vizualizare_bonuri_articoleRow(ByVal row As front_vizualizare_bonuri_articoleRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addfront_vizualizare_bonuri_articoleRow(ByVal data As Date, ByVal ora As String, ByVal pct As Integer, ByVal punctvanzare As String, ByVal codsoc As Integer, ByVal societate As String, ByVal codart As String, ByVal denumireart As String, ByVal cantitate As Decimal, ByVal pretcutva As Decimal, ByVal valcutva As Decimal, ByVal nrintchitf As Integer, ByVal nrintfact As Integer, ByVal nrintbon As Long) As front_vizualizare_bonuri_articoleRow
            Dim rowfront_vizualizare_bonuri_articoleRow As front_vizualizare_bonuri_articoleRow = CType(Me.NewRow,front_vizualizare_bonuri_articoleRow)
            Dim columnValuesArray() As Object = New Object() {data, ora, pct, punctvanzare, codsoc, societate, codart, denumireart, cantitate, pretcutva, valcutva, nrintchitf, nrintfact, nrintbon}
            rowfront_vizualizare_bonuri_articoleRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowfront_vizualizare_bonuri_articoleRow)
            Return rowfront_vizualizare_bonuri_articoleRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As front_vizualizare_bonuri_articoleDataTable = CType(MyBase.Clone,front_vizualizare_bonuri_articoleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New front_vizualizare_bonuri_articoleDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columndata = MyBase.Columns("data")
            Me.columnora = MyBase.Columns("ora")
            Me.columnpct = MyBase.Columns("pct")
            Me.columnpunctvanzare = MyBase.Columns("punctvanzare")
            Me.columncodsoc = MyBase.Columns("codsoc")
            Me.columnsocietate = MyBase.Columns("societate")
            Me.columncodart = MyBase.Columns("codart")
            Me.columndenumireart = MyBase.Columns("denumireart")
            Me.columncantitate = MyBase.Columns("cantitate")
            Me.columnpretcutva = MyBase.Columns("pretcutva")
            Me.columnvalcutva = MyBase.Columns("valcutva")
            Me.columnnrintchitf = MyBase.Columns("nrintchitf")
            Me.columnnrintfact = MyBase.Columns("nrintfact")
            Me.columnnrintbon = MyBase.Columns("nrintbon")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columndata = New Global.System.Data.DataColumn("data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata)
            Me.columnora = New Global.System.Data.DataColumn("ora", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnora)
            Me.columnpct = New Global.System.Data.DataColumn("pct", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpct)
            Me.columnpunctvanzare = New Global.System.Data.DataColumn("punctvanzare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpunctvanzare)
            Me.columncodsoc = New Global.System.Data.DataColumn("codsoc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodsoc)
            Me.columnsocietate = New Global.System.Data.DataColumn("societate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsocietate)
            Me.columncodart = New Global.System.Data.DataColumn("codart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodart)
            Me.columndenumireart = New Global.System.Data.DataColumn("denumireart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenumireart)
            Me.columncantitate = New Global.System.Data.DataColumn("cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantitate)
            Me.columnpretcutva = New Global.System.Data.DataColumn("pretcutva", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpretcutva)
            Me.columnvalcutva = New Global.System.Data.DataColumn("valcutva", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalcutva)
            Me.columnnrintchitf = New Global.System.Data.DataColumn("nrintchitf", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrintchitf)
            Me.columnnrintfact = New Global.System.Data.DataColumn("nrintfact", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrintfact)
            Me.columnnrintbon = New Global.System.Data.DataColumn("nrintbon", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrintbon)
            Me.columndata.AllowDBNull = false
            Me.columncodart.AllowDBNull = false
            Me.columndenumireart.AllowDBNull = false
            Me.columnnrintfact.AllowDBNull = false
            Me.columnnrintbon.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newfront_vizualizare_bonuri_articoleRow() As front_vizualizare_bonuri_articoleRow
            Return CType(Me.NewRow,front_vizualizare_bonuri_articoleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New front_vizualizare_bonuri_articoleRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(front_vizualizare_bonuri_articoleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent front_vizualizare_bonuri_articoleRowChanged(Me, New front_vizualizare_bonuri_articoleRowChangeEvent(CType(e.Row,front_vizualizare_bonuri_articoleRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent front_vizualizare_bonuri_articoleRowChanging(Me, New front_vizualizare_bonuri_articoleRowChangeEvent(CType(e.Row,front_vizualizare_bonuri_articoleRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent front_vizualizare_bonuri_articoleRowDeleted(Me, New front_vizualizare_bonuri_articoleRowChangeEvent(CType(e.Row,front_vizualizare_bonuri_articoleRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent front_vizualizare_bonuri_articoleRowDeleting(Me, New front_vizualizare_bonuri_articoleRowChangeEvent(CType(e.Row,front_vizualizare_bonuri_articoleRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removefront_vizualizare_bonuri_articoleRow(ByVal row As front_vizualizare_bonuri_articoleRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As raport_tranzactii_articole = New raport_tranzactii_articole()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "front_vizualizare_bonuri_articoleDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    Public Class front_vizualizare_bonuri_articoleRow
        Inherits Global.System.Data.DataRow
        
        Private tablefront_vizualizare_bonuri_articole As front_vizualizare_bonuri_articoleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablefront_vizualizare_bonuri_articole = CType(Me.Table,front_vizualizare_bonuri_articoleDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data() As Date
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.dataColumn),Date)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.dataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ora() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.oraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ora' in table 'front_vizualizare_bonuri_articole' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.oraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pct() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.pctColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pct' in table 'front_vizualizare_bonuri_articole' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.pctColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property punctvanzare() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.punctvanzareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'punctvanzare' in table 'front_vizualizare_bonuri_articole'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.punctvanzareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codsoc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.codsocColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codsoc' in table 'front_vizualizare_bonuri_articole' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.codsocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property societate() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.societateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'societate' in table 'front_vizualizare_bonuri_articole' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.societateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codart() As String
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.codartColumn),String)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.codartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property denumireart() As String
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.denumireartColumn),String)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.denumireartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantitate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.cantitateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantitate' in table 'front_vizualizare_bonuri_articole' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.cantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pretcutva() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.pretcutvaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pretcutva' in table 'front_vizualizare_bonuri_articole' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.pretcutvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property valcutva() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.valcutvaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'valcutva' in table 'front_vizualizare_bonuri_articole' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.valcutvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nrintchitf() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.nrintchitfColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrintchitf' in table 'front_vizualizare_bonuri_articole' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.nrintchitfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nrintfact() As Integer
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.nrintfactColumn),Integer)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.nrintfactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nrintbon() As Long
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri_articole.nrintbonColumn),Long)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri_articole.nrintbonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoraNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri_articole.oraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoraNull()
            Me(Me.tablefront_vizualizare_bonuri_articole.oraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspctNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri_articole.pctColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpctNull()
            Me(Me.tablefront_vizualizare_bonuri_articole.pctColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspunctvanzareNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri_articole.punctvanzareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpunctvanzareNull()
            Me(Me.tablefront_vizualizare_bonuri_articole.punctvanzareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodsocNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri_articole.codsocColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodsocNull()
            Me(Me.tablefront_vizualizare_bonuri_articole.codsocColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssocietateNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri_articole.societateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsocietateNull()
            Me(Me.tablefront_vizualizare_bonuri_articole.societateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantitateNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri_articole.cantitateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantitateNull()
            Me(Me.tablefront_vizualizare_bonuri_articole.cantitateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspretcutvaNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri_articole.pretcutvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpretcutvaNull()
            Me(Me.tablefront_vizualizare_bonuri_articole.pretcutvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvalcutvaNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri_articole.valcutvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvalcutvaNull()
            Me(Me.tablefront_vizualizare_bonuri_articole.valcutvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnrintchitfNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri_articole.nrintchitfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnrintchitfNull()
            Me(Me.tablefront_vizualizare_bonuri_articole.nrintchitfColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class front_vizualizare_bonuri_articoleRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As front_vizualizare_bonuri_articoleRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As front_vizualizare_bonuri_articoleRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As front_vizualizare_bonuri_articoleRow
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
