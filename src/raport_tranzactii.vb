' Holds rows in memory as a DataSet subclass with one fixed table, front_vizualizare_bonuri, which
' has 28 typed columns, and exposes each column through typed row properties, null checks and
' typed row-change events. The set builds its table in InitClass. InitVars caches the table and
' column objects in fields that every typed accessor reads, so InitVars must run again whenever
' the underlying collections are rebuilt: after deserialization, cloning, XML reading or removal
' of a table. The XML-based paths first read into a plain DataSet, wrap its table in the typed
' table class, merge, and then rebind those fields. Two shared schema-provider methods give XML
' serialization a wildcard type and add the set's full schema to the caller's schema set unless
' their comparison loop finds it already there.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("raport_tranzactii"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class raport_tranzactii
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the single typed table; the typed property returns it, and InitVars
    ''' re-reads it from Tables by name, so it becomes Nothing once that table has been removed from
    ''' the set.
    ''' </summary>
    Private tablefront_vizualizare_bonuri As front_vizualizare_bonuriDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode. It starts as IncludeSchema, and
    ''' InitClass assigns the same value, so a new set carries its schema with its data unless a
    ''' caller changes the mode.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds the fixed schema between BeginInit and EndInit so the table and its columns are added
    ''' as one initialization step. The handler is attached only after InitClass, so adding the
    ''' table here never reaches SchemaChanged; from then on any removal from Tables or Relations
    ''' rebinds the cached fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        ' One delegate instance serves both collections; SchemaChanged ignores every action except
        ' Remove.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Serialization constructor with two routes. For the binary remoting format, the base call has
    ''' already restored the tables, so only the cached table field is rebound. Otherwise, the
    ''' stored XML schema string decides how the schema is rebuilt, and GetSerializationData then
    ''' loads the rows into it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The third argument False tells the base constructor not to build the schema itself; this
        ' constructor builds it below from the stored schema string.
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' False skips rebinding the column fields because the typed table's own serialization
            ' constructor already calls its InitVars.
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema is stored as a string under the key XmlSchema; GetValue throws if that key is
        ' absent, so the stream must come from a DataSet serialization.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is first parsed into a throwaway plain DataSet so that
        ' the known table can be recreated as the typed class instead of a plain DataTable; any
        ' other mode reads the schema straight into this set.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Only the known table name is wrapped. The wrapper constructor copies naming, locale
            ' and capacity settings but no columns, so the table starts empty and the Merge below
            ' gives it its columns.
            If (Not (ds.Tables("front_vizualizare_bonuri")) Is Nothing) Then
                MyBase.Tables.Add(New front_vizualizare_bonuriDataTable(ds.Tables("front_vizualizare_bonuri")))
            End If
            ' Set-level settings are copied from the parsed schema so this set carries the
            ' serialized name, prefix, namespace, locale, case rule and constraint setting rather
            ' than the values InitClass would give.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with preserveChanges False and MissingSchemaAction.Add copies columns and any
            ' other tables from the parsed schema. Because a table of the same name already
            ' exists, its columns are added into the typed wrapper instead of creating a plain
            ' table.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Rebinds the table field and, through the default argument True, every column field;
            ' the column fields stay Nothing until the merge above has created the columns.
            Me.InitVars
        Else
            ' The schema is read directly into this set on this route; the typed table created by
            ' the constructor is not involved.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Rows are read only after a schema exists on either route, so each value lands in a
        ' column of the expected type.
        Me.GetSerializationData(info, context)
        ' As in the public constructor, the removal handler is attached after the schema is
        ' complete.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed access to the single table, read from the cached field. It therefore reflects the last
    ''' InitVars call and returns Nothing after the table has been removed. It is hidden from the
    ''' property grid, and the designer serializes its content.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property front_vizualizare_bonuri() As front_vizualizare_bonuriDataTable
        Get
            Return Me.tablefront_vizualizare_bonuri
        End Get
    End Property
    
    ''' <summary>
    ''' Overridden so that the mode lives in this class's own field, which is why Clone copies it
    ''' explicitly. Unlike Tables and Relations, it stays visible in the designer.
    ''' </summary>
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
    
    ''' <summary>
    ''' Shadows the base collection only to hide it from designer serialization. It returns the same
    ''' collection, so removals made through it still reach SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Same as Tables: the base relation collection, hidden from designer serialization; removals
    ''' through it also trigger SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Repeats the public constructor's BeginInit, InitClass and EndInit sequence, letting the base
    ''' class rebuild the fixed table and columns. Unlike the constructor, it attaches no
    ''' SchemaChanged handler.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base Clone copies the schema into a new instance of this type. InitVars then points the
    ''' clone's cached table and column fields at the objects in the clone's own collections. The
    ''' mode is copied by hand because it is kept in a field of this class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As raport_tranzactii = CType(MyBase.Clone,raport_tranzactii)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps the designer from writing Tables out as code; InitClass already builds
    ''' the table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same rule for Relations, which InitClass never populates.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Called when the set is read through XML serialization. When the incoming document carries
    ''' its schema, the set is Reset and rebuilt from a plain DataSet so that the table comes back
    ''' as the typed class; otherwise the XML is read straight into the existing schema. Both routes
    ''' end with InitVars because Reset or ReadXml can replace the objects that the cached fields
    ''' point to.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the current tables and relations, so the cached fields stay stale until
            ' InitVars runs at the end of this branch.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' Schema and data are read together into the plain set; the typed wrapper below
            ' receives both through Merge.
            ds.ReadXml(reader)
            If (Not (ds.Tables("front_vizualizare_bonuri")) Is Nothing) Then
                MyBase.Tables.Add(New front_vizualizare_bonuriDataTable(ds.Tables("front_vizualizare_bonuri")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Here the merge also carries the rows read above, unlike the serialization
            ' constructor, where only a schema was parsed at this point.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' No schema arrives with the stream, so the rows are read into the schema this set
            ' already has.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces this set's schema as an XmlSchema object by writing it with WriteXmlSchema into
    ''' memory and parsing it back. Both schema-provider methods use it to obtain the schema they
    ''' register.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding is required; without it, XmlSchema.Read would start at the end of the stream
        ' and find nothing to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Convenience overload that rebinds both the table field and every column field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks the table up by name rather than by position, so other tables in the set do not affect
    ''' the lookup. With initTable True, the table's own column fields are rebound too; the binary
    ''' deserialization route passes False. If the table is missing, the field becomes Nothing and
    ''' the column step is skipped.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablefront_vizualizare_bonuri = CType(MyBase.Tables("front_vizualizare_bonuri"),front_vizualizare_bonuriDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefront_vizualizare_bonuri) Is Nothing) Then
                Me.tablefront_vizualizare_bonuri.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Defines the fixed schema of a new set: set name, empty prefix, namespace, invariant culture,
    ''' enforced constraints, and the single typed table, whose own constructor has already created
    ''' its columns. It is called only between BeginInit and EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "raport_tranzactii"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/raport_tranzactii.xsd"
        ' A CultureInfo with an empty name is the invariant culture, so sorting and string
        ' comparison in the set do not depend on the machine's regional settings.
        Me.Locale = New Global.System.Globalization.CultureInfo("")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablefront_vizualizare_bonuri = New front_vizualizare_bonuriDataTable
        ' The field is assigned before the table is added, so the typed property is usable as soon
        ' as the constructor returns.
        MyBase.Tables.Add(Me.tablefront_vizualizare_bonuri)
    End Sub
    
    ''' <summary>
    ''' Private and found by name through the component model's ShouldSerialize convention;
    ''' returning False keeps the designer from writing the table property as code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializefront_vizualizare_bonuri() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Handler for changes to Tables and Relations. After a removal, the cached table field may
    ''' refer to an object no longer in the set, so InitVars re-reads it; for example, removing
    ''' front_vizualizare_bonuri leaves the typed property returning Nothing. Additions are ignored,
    ''' so code that adds a replacement table has to call InitVars itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named in the class's XmlSchemaProvider attribute. It returns a complex type
    ''' whose content is a single wildcard element in the set's namespace, and it makes sure the
    ''' set's full schema is present in xs. A fresh instance is created only to obtain the namespace
    ''' and the schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As raport_tranzactii = New raport_tranzactii
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' When xs already holds schemas for the target namespace, each one is written out and
        ' compared with this set's schema byte by byte, so a matching copy is not added a second
        ' time.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                ' xs.Schemas returns every schema registered for the namespace, so several
                ' candidates can be compared in turn.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2 so each candidate is written from the start and
                    ' measured on its own, not appended to the previous candidate.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Streams of different lengths are skipped without reading. For equal lengths,
                    ' both streams are rewound first because Write left them at their ends.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' The loop stops at the first unequal byte or at the end of s1. For two
                        ' 1200-byte streams that first differ at index 299, ReadByte has moved s1
                        ' to position 300, which is not 1200, so the next candidate is tried.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the full length of s1 is treated as a match, and the type is
                        ' returned without adding the schema.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both memory streams on every exit, including the early
                ' Return on a match.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when xs had nothing for the namespace or no candidate matched; the schema is
        ' added and the same wildcard type is returned.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events; e carries the typed row and the DataRowAction
    ''' taken from the base event.
    ''' </summary>
    Public Delegate Sub front_vizualizare_bonuriRowChangeEventHandler(ByVal sender As Object, ByVal e As front_vizualizare_bonuriRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class front_vizualizare_bonuriDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column references are set by InitClass for a new table and by InitVars afterwards. The
        ''' typed column properties and every row accessor read them, so they must be rebound
        ''' whenever the column collection is rebuilt, for example after deserialization or Clone.
        ''' </summary>
        Private columnnrbon As Global.System.Data.DataColumn
        
        Private columndata As Global.System.Data.DataColumn
        
        Private columnora As Global.System.Data.DataColumn
        
        Private columntotal As Global.System.Data.DataColumn
        
        Private columntva As Global.System.Data.DataColumn
        
        Private columnvaloarediscount As Global.System.Data.DataColumn
        
        Private columnseriechitf As Global.System.Data.DataColumn
        
        Private columndenmodplata As Global.System.Data.DataColumn
        
        Private columnnrchitf As Global.System.Data.DataColumn
        
        Private columncodclient As Global.System.Data.DataColumn
        
        Private columndenumire As Global.System.Data.DataColumn
        
        Private columnpctvanzare As Global.System.Data.DataColumn
        
        Private columncodgest As Global.System.Data.DataColumn
        
        Private columngestiune As Global.System.Data.DataColumn
        
        Private columnsocietate As Global.System.Data.DataColumn
        
        Private columndenumireuser As Global.System.Data.DataColumn
        
        Private columnnrintchitf As Global.System.Data.DataColumn
        
        Private columnnrintfact As Global.System.Data.DataColumn
        
        Private columnseriefact As Global.System.Data.DataColumn
        
        Private columnnrfact As Global.System.Data.DataColumn
        
        Private columntip As Global.System.Data.DataColumn
        
        Private columnnrintbon As Global.System.Data.DataColumn
        
        Private columnagent As Global.System.Data.DataColumn
        
        Private columntiparit As Global.System.Data.DataColumn
        
        Private columnnrtipariri As Global.System.Data.DataColumn
        
        Private columnoffline As Global.System.Data.DataColumn
        
        Private columntransformat As Global.System.Data.DataColumn
        
        Private columntiptr As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates the table with its fixed name and builds all 28 columns in InitClass, between
        ''' BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The name is set before InitClass runs; the set's InitVars finds the table by this
            ' exact name.
            Me.TableName = "front_vizualizare_bonuri"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wrapper constructor used when rebuilding from a parsed schema. It copies name, prefix
        ''' and minimum capacity, and copies case sensitivity, locale and namespace only when they
        ''' differ from the parent set's values, so matching values keep following the set. No
        ''' columns are copied; the caller's Merge supplies them. The table must belong to a
        ''' DataSet, because its DataSet properties are read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names, so two CultureInfo objects for the same
            ' culture count as equal and the locale is not copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Serialization constructor. The base restores the columns, and InitVars then binds the
        ''' cached column fields to them; the set's binary route relies on this when it calls
        ''' InitVars with False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each column property returns its cached field, so it reflects the last InitClass or
        ''' InitVars call. A column that was missing from the collection when InitVars ran makes its
        ''' property return Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nrbonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrbon
            End Get
        End Property
        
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
        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property valoarediscountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvaloarediscount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property seriechitfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnseriechitf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property denmodplataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndenmodplata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nrchitfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrchitf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codclientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodclient
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property denumireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndenumire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pctvanzareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpctvanzare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codgestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodgest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gestiuneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngestiune
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property societateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsocietate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property denumireuserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndenumireuser
            End Get
        End Property
        
        ''' <summary>
        ''' nrintchitf is an Integer column that InitClass marks as not allowing DBNull, unlike
        ''' nrintfact below, which may hold DBNull.
        ''' </summary>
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
        Public ReadOnly Property seriefactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnseriefact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nrfactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrfact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntip
            End Get
        End Property
        
        ''' <summary>
        ''' nrintbon is a Long column like nrbon, and both are marked as not allowing DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nrintbonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrintbon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tiparitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntiparit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nrtipaririColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrtipariri
            End Get
        End Property
        
        ''' <summary>
        ''' offline and transformat are both Boolean, but only offline is required; transformat may
        ''' hold DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property offlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property transformatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntransformat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tiptrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntiptr
            End Get
        End Property
        
        ''' <summary>
        ''' Returns Rows.Count, so rows marked Deleted but not yet accepted are included. Hidden
        ''' from the property grid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Default property, so table(0) gives the first row already typed. The cast succeeds
        ''' because NewRowFromBuilder creates every row of this table as a
        ''' front_vizualizare_bonuriRow; an index outside 0 to Count - 1 throws from Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As front_vizualizare_bonuriRow
            Get
                Return CType(Me.Rows(index),front_vizualizare_bonuriRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of RowChanging, RowChanged, RowDeleting and RowDeleted. The On
        ''' overrides below raise them after the corresponding base events.
        ''' </summary>
        Public Event front_vizualizare_bonuriRowChanging As front_vizualizare_bonuriRowChangeEventHandler
        
        Public Event front_vizualizare_bonuriRowChanged As front_vizualizare_bonuriRowChangeEventHandler
        
        Public Event front_vizualizare_bonuriRowDeleting As front_vizualizare_bonuriRowChangeEventHandler
        
        Public Event front_vizualizare_bonuriRowDeleted As front_vizualizare_bonuriRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that has already been created; Rows.Add rejects a row that belongs to another
        ''' table, so it must come from this table's NewRow or Newfront_vizualizare_bonuriRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addfront_vizualizare_bonuriRow(ByVal row As front_vizualizare_bonuriRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and adds a row in one call. Values are placed by position through
        ''' ItemArray, so the argument order must match the column order in InitClass; for example,
        ''' the seventeenth argument, nrintchitf, lands at column index 16. Value-type arguments
        ''' cannot carry DBNull, so a nullable column such as tva is cleared afterwards with its Set
        ''' Null method.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addfront_vizualizare_bonuriRow(ByVal nrbon As Long, ByVal data As Date, ByVal ora As String, ByVal total As Decimal, ByVal tva As Decimal, ByVal valoarediscount As Decimal, ByVal seriechitf As String, ByVal denmodplata As String, ByVal nrchitf As String, ByVal codclient As String, ByVal denumire As String, ByVal pctvanzare As String, ByVal codgest As String, ByVal gestiune As String, ByVal societate As String, ByVal denumireuser As String, ByVal nrintchitf As Integer, ByVal nrintfact As Integer, ByVal seriefact As String, ByVal nrfact As String, ByVal tip As String, ByVal nrintbon As Long, ByVal agent As String, ByVal tiparit As Integer, ByVal nrtipariri As Integer, ByVal offline As Boolean, ByVal transformat As Boolean, ByVal tiptr As String) As front_vizualizare_bonuriRow
            Dim rowfront_vizualizare_bonuriRow As front_vizualizare_bonuriRow = CType(Me.NewRow,front_vizualizare_bonuriRow)
            Dim columnValuesArray() As Object = New Object() {nrbon, data, ora, total, tva, valoarediscount, seriechitf, denmodplata, nrchitf, codclient, denumire, pctvanzare, codgest, gestiune, societate, denumireuser, nrintchitf, nrintfact, seriefact, nrfact, tip, nrintbon, agent, tiparit, nrtipariri, offline, transformat, tiptr}
            ' Assigning ItemArray converts each value to its column type, so a mismatch throws
            ' here, before Rows.Add; the required-column rules are then checked as the row is
            ' added.
            rowfront_vizualizare_bonuriRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowfront_vizualizare_bonuriRow)
            Return rowfront_vizualizare_bonuriRow
        End Function
        
        ''' <summary>
        ''' Enumerates Rows, so For Each over the table yields the typed rows as Object, including
        ''' rows marked Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' InitVars rebinds the clone's cached column fields by name to the columns in the clone's
        ''' own collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As front_vizualizare_bonuriDataTable = CType(MyBase.Clone,front_vizualizare_bonuriDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets the base Clone and Copy create this typed class instead of a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New front_vizualizare_bonuriDataTable
        End Function
        
        ''' <summary>
        ''' Rebinds every column field by name. A name that is not present yields Nothing for that
        ''' field, and any row accessor that uses it then fails. Runs after deserialization, after
        ''' Clone, and from the set's InitVars after its schema merges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnnrbon = MyBase.Columns("nrbon")
            Me.columndata = MyBase.Columns("data")
            Me.columnora = MyBase.Columns("ora")
            Me.columntotal = MyBase.Columns("total")
            Me.columntva = MyBase.Columns("tva")
            Me.columnvaloarediscount = MyBase.Columns("valoarediscount")
            Me.columnseriechitf = MyBase.Columns("seriechitf")
            Me.columndenmodplata = MyBase.Columns("denmodplata")
            Me.columnnrchitf = MyBase.Columns("nrchitf")
            Me.columncodclient = MyBase.Columns("codclient")
            Me.columndenumire = MyBase.Columns("denumire")
            Me.columnpctvanzare = MyBase.Columns("pctvanzare")
            Me.columncodgest = MyBase.Columns("codgest")
            Me.columngestiune = MyBase.Columns("gestiune")
            Me.columnsocietate = MyBase.Columns("societate")
            Me.columndenumireuser = MyBase.Columns("denumireuser")
            Me.columnnrintchitf = MyBase.Columns("nrintchitf")
            Me.columnnrintfact = MyBase.Columns("nrintfact")
            Me.columnseriefact = MyBase.Columns("seriefact")
            Me.columnnrfact = MyBase.Columns("nrfact")
            Me.columntip = MyBase.Columns("tip")
            Me.columnnrintbon = MyBase.Columns("nrintbon")
            Me.columnagent = MyBase.Columns("agent")
            Me.columntiparit = MyBase.Columns("tiparit")
            Me.columnnrtipariri = MyBase.Columns("nrtipariri")
            Me.columnoffline = MyBase.Columns("offline")
            Me.columntransformat = MyBase.Columns("transformat")
            Me.columntiptr = MyBase.Columns("tiptr")
        End Sub
        
        ''' <summary>
        ''' Creates all 28 columns in the order that the ItemArray in Addfront_vizualizare_bonuriRow
        ''' relies on, each mapped as an XML element and with no expression. It then marks seven of
        ''' them as not allowing DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnnrbon = New Global.System.Data.DataColumn("nrbon", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrbon)
            Me.columndata = New Global.System.Data.DataColumn("data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata)
            Me.columnora = New Global.System.Data.DataColumn("ora", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnora)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columntva = New Global.System.Data.DataColumn("tva", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntva)
            Me.columnvaloarediscount = New Global.System.Data.DataColumn("valoarediscount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvaloarediscount)
            Me.columnseriechitf = New Global.System.Data.DataColumn("seriechitf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnseriechitf)
            Me.columndenmodplata = New Global.System.Data.DataColumn("denmodplata", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenmodplata)
            Me.columnnrchitf = New Global.System.Data.DataColumn("nrchitf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrchitf)
            Me.columncodclient = New Global.System.Data.DataColumn("codclient", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodclient)
            Me.columndenumire = New Global.System.Data.DataColumn("denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenumire)
            Me.columnpctvanzare = New Global.System.Data.DataColumn("pctvanzare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpctvanzare)
            Me.columncodgest = New Global.System.Data.DataColumn("codgest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodgest)
            Me.columngestiune = New Global.System.Data.DataColumn("gestiune", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngestiune)
            Me.columnsocietate = New Global.System.Data.DataColumn("societate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsocietate)
            Me.columndenumireuser = New Global.System.Data.DataColumn("denumireuser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenumireuser)
            Me.columnnrintchitf = New Global.System.Data.DataColumn("nrintchitf", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrintchitf)
            Me.columnnrintfact = New Global.System.Data.DataColumn("nrintfact", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrintfact)
            Me.columnseriefact = New Global.System.Data.DataColumn("seriefact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnseriefact)
            Me.columnnrfact = New Global.System.Data.DataColumn("nrfact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrfact)
            Me.columntip = New Global.System.Data.DataColumn("tip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntip)
            Me.columnnrintbon = New Global.System.Data.DataColumn("nrintbon", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrintbon)
            Me.columnagent = New Global.System.Data.DataColumn("agent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagent)
            Me.columntiparit = New Global.System.Data.DataColumn("tiparit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntiparit)
            Me.columnnrtipariri = New Global.System.Data.DataColumn("nrtipariri", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrtipariri)
            Me.columnoffline = New Global.System.Data.DataColumn("offline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffline)
            Me.columntransformat = New Global.System.Data.DataColumn("transformat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntransformat)
            Me.columntiptr = New Global.System.Data.DataColumn("tiptr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntiptr)
            ' These seven columns (nrbon, data, ora, total, nrintchitf, nrintbon, offline) reject
            ' DBNull; their row getters have no DBNull handling, and they have no Is Null or Set
            ' Null pair. The other 21 columns accept DBNull.
            Me.columnnrbon.AllowDBNull = false
            Me.columndata.AllowDBNull = false
            Me.columnora.AllowDBNull = false
            Me.columntotal.AllowDBNull = false
            Me.columnnrintchitf.AllowDBNull = false
            Me.columnnrintbon.AllowDBNull = false
            Me.columnoffline.AllowDBNull = false
        End Sub
        
        ''' <summary>
        ''' Creates a detached row with this table's schema; it is not part of Rows until it is
        ''' passed to Addfront_vizualizare_bonuriRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newfront_vizualizare_bonuriRow() As front_vizualizare_bonuriRow
            Return CType(Me.NewRow,front_vizualizare_bonuriRow)
        End Function
        
        ''' <summary>
        ''' The base calls this whenever a row is created, which is what allows NewRow results and
        ''' members of Rows to be cast to front_vizualizare_bonuriRow throughout the class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New front_vizualizare_bonuriRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base which row type to use when it builds typed row arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(front_vizualizare_bonuriRow)
        End Function
        
        ''' <summary>
        ''' The base event is raised first, then the typed event with the same row and action, so
        ''' plain RowChanged handlers run before typed ones.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent front_vizualizare_bonuriRowChanged(Me, New front_vizualizare_bonuriRowChangeEvent(CType(e.Row,front_vizualizare_bonuriRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Same order as OnRowChanged: base RowChanging handlers run first, then the typed event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent front_vizualizare_bonuriRowChanging(Me, New front_vizualizare_bonuriRowChangeEvent(CType(e.Row,front_vizualizare_bonuriRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Base RowDeleted handlers run first, then the typed event, which carries the deleted row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent front_vizualizare_bonuriRowDeleted(Me, New front_vizualizare_bonuriRowChangeEvent(CType(e.Row,front_vizualizare_bonuriRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Base RowDeleting handlers run first, then the typed event, while the row is still
        ''' present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent front_vizualizare_bonuriRowDeleting(Me, New front_vizualizare_bonuriRowChangeEvent(CType(e.Row,front_vizualizare_bonuriRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove is equivalent to Delete followed by AcceptChanges on that row, so no pending
        ''' deletion remains for a later update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removefront_vizualizare_bonuriRow(ByVal row As front_vizualizare_bonuriRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for the table on its own. The returned type allows any number of
        ''' elements from the XML Schema namespace followed by at least one diffgram element, both
        ''' validated laxly, and it fixes two attributes that name the set's namespace and the
        ''' table's type name. Like the set's provider, it then adds the set's schema to xs unless
        ''' the comparison below finds it already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A fresh set is created only to supply the namespace and the full schema.
            Dim ds As raport_tranzactii = New raport_tranzactii
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 and MaxOccurs Decimal.MaxValue make the schema wildcard optional and
            ' unbounded; the diffgram wildcard keeps the default maximum of one and requires one.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' This matches an inline schema followed by a diffgram, the shape in which a DataTable
            ' is written when serialized through XML.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' The fixed namespace comes from the fresh set, so it is the value InitClass assigns,
            ' not the namespace of any particular instance.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "front_vizualizare_bonuriDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same byte comparison as in GetTypedDataSetSchema: each candidate of equal length is
            ' read alongside this schema, and reaching the end of s1 returns the type without
            ' adding the schema.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Emptying s2 keeps each candidate's bytes separate from the previous one.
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
                    ' The Finally block closes both memory streams, including on the early Return.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' The whole set's schema is added, because the table's columns are described only
            ' inside it.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class front_vizualizare_bonuriRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed table this row belongs to, captured once at construction; every accessor reaches
        ''' its column fields through it.
        ''' </summary>
        Private tablefront_vizualizare_bonuri As front_vizualizare_bonuriDataTable
        
        ''' <summary>
        ''' Reached through the table's NewRowFromBuilder, so Me.Table is the typed table and the
        ''' cast matches.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablefront_vizualizare_bonuri = CType(Me.Table,front_vizualizare_bonuriDataTable)
        End Sub
        
        ''' <summary>
        ''' Required columns such as nrbon cast the stored value directly. Reading one while it
        ''' still holds DBNull, as in a fresh row before a value is assigned, raises
        ''' InvalidCastException rather than StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nrbon() As Long
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri.nrbonColumn),Long)
            End Get
            Set
                ' Writes through the base indexer keyed by the cached column, so the base applies
                ' its type conversion and null rules.
                Me(Me.tablefront_vizualizare_bonuri.nrbonColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' data is a Date column, and the getter returns the stored value unchanged, time part
        ''' included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data() As Date
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri.dataColumn),Date)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.dataColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ora is a required String column, kept separately from data.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ora() As String
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri.oraColumn),String)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.oraColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' total is a required Decimal column, read without any DBNull handling.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property total() As Decimal
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri.totalColumn),Decimal)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.totalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable columns wrap the cast. DBNull cannot be cast to Decimal, so the resulting
        ''' InvalidCastException is rethrown as a StrongTypingException that names the column, with
        ''' the original exception as inner exception. Checking IstvaNull first avoids it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tva() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.tvaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tva' in table 'front_vizualizare_bonuri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.tvaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' valoarediscount follows the same rule as tva: DBNull makes the getter throw instead of
        ''' returning zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property valoarediscount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.valoarediscountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'valoarediscount' in table 'front_vizualizare_bonuri' is " & _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.valoarediscountColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String columns follow the same rule: converting DBNull to String fails, so a null
        ''' seriechitf throws rather than returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seriechitf() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.seriechitfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seriechitf' in table 'front_vizualizare_bonuri' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.seriechitfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property denmodplata() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.denmodplataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'denmodplata' in table 'front_vizualizare_bonuri' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.denmodplataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nrchitf() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.nrchitfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrchitf' in table 'front_vizualizare_bonuri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.nrchitfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codclient() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.codclientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codclient' in table 'front_vizualizare_bonuri' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.codclientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.denumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'denumire' in table 'front_vizualizare_bonuri' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.denumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pctvanzare() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.pctvanzareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pctvanzare' in table 'front_vizualizare_bonuri' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.pctvanzareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codgest() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.codgestColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codgest' in table 'front_vizualizare_bonuri' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.codgestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gestiune() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.gestiuneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gestiune' in table 'front_vizualizare_bonuri' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.gestiuneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property societate() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.societateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'societate' in table 'front_vizualizare_bonuri' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.societateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property denumireuser() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.denumireuserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'denumireuser' in table 'front_vizualizare_bonuri' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.denumireuserColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer and required, so there is no Try wrapper; compare nrintfact below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nrintchitf() As Integer
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri.nrintchitfColumn),Integer)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.nrintchitfColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' nrintfact is the nullable Integer counterpart; DBNull here is reported as a
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nrintfact() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.nrintfactColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrintfact' in table 'front_vizualizare_bonuri' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.nrintfactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seriefact() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.seriefactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seriefact' in table 'front_vizualizare_bonuri' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.seriefactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nrfact() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.nrfactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrfact' in table 'front_vizualizare_bonuri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.nrfactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tip() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.tipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tip' in table 'front_vizualizare_bonuri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.tipColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Required Long column, read like nrbon without DBNull handling.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nrintbon() As Long
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri.nrintbonColumn),Long)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.nrintbonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agent() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.agentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'agent' in table 'front_vizualizare_bonuri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.agentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' tiparit and nrtipariri are separate nullable Integer columns, and each needs its own
        ''' null check before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tiparit() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.tiparitColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tiparit' in table 'front_vizualizare_bonuri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.tiparitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nrtipariri() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.nrtipaririColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrtipariri' in table 'front_vizualizare_bonuri' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.nrtipaririColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean and required; unlike transformat, it has no null check method.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property offline() As Boolean
            Get
                Return CType(Me(Me.tablefront_vizualizare_bonuri.offlineColumn),Boolean)
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.offlineColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A transformat left as DBNull is neither True nor False; the getter throws, so test
        ''' IstransformatNull before using it in a condition.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property transformat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.transformatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'transformat' in table 'front_vizualizare_bonuri' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.transformatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tiptr() As String
            Get
                Try 
                    Return CType(Me(Me.tablefront_vizualizare_bonuri.tiptrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tiptr' in table 'front_vizualizare_bonuri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefront_vizualizare_bonuri.tiptrColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNull compares the stored value with DBNull without casting, so it does not trigger the
        ''' StrongTypingException raised by the tva getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstvaNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.tvaColumn)
        End Function
        
        ''' <summary>
        ''' Stores Convert.DBNull, the same value as DBNull.Value, so a later IstvaNull returns True
        ''' and the tva getter throws. Only the 21 nullable columns have such a pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettvaNull()
            Me(Me.tablefront_vizualizare_bonuri.tvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvaloarediscountNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.valoarediscountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvaloarediscountNull()
            Me(Me.tablefront_vizualizare_bonuri.valoarediscountColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Same pattern as IstvaNull, for the seriechitf String column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseriechitfNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.seriechitfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseriechitfNull()
            Me(Me.tablefront_vizualizare_bonuri.seriechitfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdenmodplataNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.denmodplataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdenmodplataNull()
            Me(Me.tablefront_vizualizare_bonuri.denmodplataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnrchitfNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.nrchitfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnrchitfNull()
            Me(Me.tablefront_vizualizare_bonuri.nrchitfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodclientNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.codclientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodclientNull()
            Me(Me.tablefront_vizualizare_bonuri.codclientColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdenumireNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.denumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdenumireNull()
            Me(Me.tablefront_vizualizare_bonuri.denumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspctvanzareNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.pctvanzareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpctvanzareNull()
            Me(Me.tablefront_vizualizare_bonuri.pctvanzareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodgestNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.codgestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodgestNull()
            Me(Me.tablefront_vizualizare_bonuri.codgestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgestiuneNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.gestiuneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgestiuneNull()
            Me(Me.tablefront_vizualizare_bonuri.gestiuneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssocietateNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.societateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsocietateNull()
            Me(Me.tablefront_vizualizare_bonuri.societateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdenumireuserNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.denumireuserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdenumireuserNull()
            Me(Me.tablefront_vizualizare_bonuri.denumireuserColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After SetnrintfactNull, IsnrintfactNull returns True until a new Integer is assigned
        ''' through nrintfact.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnrintfactNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.nrintfactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnrintfactNull()
            Me(Me.tablefront_vizualizare_bonuri.nrintfactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseriefactNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.seriefactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseriefactNull()
            Me(Me.tablefront_vizualizare_bonuri.seriefactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnrfactNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.nrfactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnrfactNull()
            Me(Me.tablefront_vizualizare_bonuri.nrfactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.tipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipNull()
            Me(Me.tablefront_vizualizare_bonuri.tipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsagentNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.agentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetagentNull()
            Me(Me.tablefront_vizualizare_bonuri.agentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstiparitNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.tiparitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettiparitNull()
            Me(Me.tablefront_vizualizare_bonuri.tiparitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnrtipaririNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.nrtipaririColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnrtipaririNull()
            Me(Me.tablefront_vizualizare_bonuri.nrtipaririColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Use before reading transformat in a condition, because the getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstransformatNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.transformatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettransformatNull()
            Me(Me.tablefront_vizualizare_bonuri.transformatColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' tiptr is the last of the 21 nullable columns and the last value in the ItemArray order
        ''' used by Addfront_vizualizare_bonuriRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstiptrNull() As Boolean
            Return Me.IsNull(Me.tablefront_vizualizare_bonuri.tiptrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettiptrNull()
            Me(Me.tablefront_vizualizare_bonuri.tiptrColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class front_vizualizare_bonuriRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row and action are set once in the constructor and exposed read-only, so handlers
        ''' cannot change what the event reports.
        ''' </summary>
        Private eventRow As front_vizualizare_bonuriRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by the table's On overrides from the typed row and the action copied from the base
        ''' event arguments; for a deletion, the row is the one being deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As front_vizualizare_bonuriRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As front_vizualizare_bonuriRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The DataRowAction from the base event, for example Add when a row enters Rows or Delete
        ''' for a deletion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
