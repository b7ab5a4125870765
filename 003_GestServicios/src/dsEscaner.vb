' Holds an in-memory DataSet with one table, Escaner, whose five string columns Puerto, Velocidad,
' Bits, Paridad and BitsParada are reached through typed rows. The outer dsEscaner builds the
' table in InitClass and keeps its tableEscaner field pointing at the live table through InitVars.
' That refresh runs after cloning, deserialization, XML reads and table or relation removals.
' EscanerDataTable caches its column objects the same way, and EscanerRow reads and writes cells
' through those cached columns, so both InitVars levels must have run before typed row access
' works. Base row notifications are rewrapped as EscanerRowChangeEvent and raised again as typed
' events.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsEscaner"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsEscaner
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Cached reference to the Escaner table in Tables. It is Nothing whenever the collection holds
    ''' no table of that name, so the Escaner property can return Nothing.
    ''' </summary>
    Private tableEscaner As EscanerDataTable

    ''' <summary>
    ''' Backing store for SchemaSerializationMode. It starts at IncludeSchema, and InitClass sets
    ''' the same value again.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass so the table is added as one initialization. The
    ''' SchemaChanged handler is attached only after InitClass, so adding the Escaner table there
    ''' does not reach it. One handler instance serves both the Tables and the Relations
    ''' collections.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Deserialization constructor. The base is called with constructSchema False, so this method
    ''' builds the schema itself along one of three paths. Binary payloads already carry the tables,
    ''' so only the field cache is refreshed. Otherwise the stored schema string is read back: with
    ''' IncludeSchema it is parsed into a scratch DataSet, and its Escaner table is rebuilt as a
    ''' typed EscanerDataTable before merging; with ExcludeSchema it is read straight into this
    ''' instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = True) Then
            ' Passing False re-reads only the table reference and leaves the table's column fields
            ' untouched here.
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema text is stored under the key XmlSchema and is needed on both non-binary
        ' paths.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Wrapping the plain table in EscanerDataTable keeps it typed. The copy constructor
            ' takes settings but no columns; the Merge below with MissingSchemaAction.Add supplies
            ' the columns and rows.
            If (Not (ds.Tables("Escaner")) Is Nothing) Then
                MyBase.Tables.Add(New EscanerDataTable(ds.Tables("Escaner")))
            End If
            ' These DataSet-level settings come from the parsed schema, so this instance matches
            ' what was serialized instead of keeping base DataSet defaults.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' Runs after Merge so the cached table and column fields point at the columns Merge
            ' added. Before this, the table's column fields are still Nothing.
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the row data from info once the schema is in place. The handlers are attached
        ' last, so none of the schema building above triggers SchemaChanged.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Typed access to the Escaner table through the cached field, so it reflects the last InitVars
    ''' run rather than a fresh lookup in Tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Escaner() As EscanerDataTable
        Get
            Return Me.tableEscaner
        End Get
    End Property

    ''' <summary>
    ''' Kept in a field of this class, which is why Clone copies it onto the new instance
    ''' explicitly.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Tables and Relations shadow the base collections only to hide them from designer
    ''' serialization, and both return the base collection unchanged. ShouldSerializeTables and
    ''' ShouldSerializeRelations below also return False, so neither collection is written.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Overloads ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Overloads ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds the Escaner table the same way as the public constructor, but does not attach the
    ''' SchemaChanged handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' The base Clone produces another dsEscaner carrying the copied schema. InitVars then rebinds
    ''' that instance's cached table and column fields to the Escaner table it actually holds.
    ''' SchemaSerializationMode is not part of what the base copies here, so it is set by hand.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsEscaner = CType(MyBase.Clone, dsEscaner)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reads this DataSet from XML through IXmlSerializable. With IncludeSchema the XML is loaded
    ''' into a scratch DataSet, and its Escaner table is recreated as an EscanerDataTable before
    ''' data and remaining schema are merged in, mirroring the deserialization constructor.
    ''' Otherwise ReadXml fills the existing schema directly. Both branches end with InitVars so the
    ''' cached fields match the result.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the existing tables, so the table added below does not clash with the
            ' name of the one from InitClass. The removal also fires SchemaChanged, which leaves
            ' tableEscaner Nothing until the InitVars call at the end.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Escaner")) Is Nothing) Then
                MyBase.Tables.Add(New EscanerDataTable(ds.Tables("Escaner")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Writes this DataSet's XSD into a memory stream and parses it back into an XmlSchema object.
    ''' Position must return to 0, or XmlSchema.Read would start at the end of what was just written
    ''' and find nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Shorthand for InitVars(True), which also refreshes the table's column cache.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    ''' <summary>
    ''' Re-reads the Escaner table from Tables. The cast throws if a table of that name exists but
    ''' is not an EscanerDataTable. It yields Nothing if no such table exists, and then the column
    ''' refresh is skipped.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableEscaner = CType(MyBase.Tables("Escaner"), EscanerDataTable)
        If (initTable = True) Then
            If (Not (Me.tableEscaner) Is Nothing) Then
                Me.tableEscaner.InitVars()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the DataSet name, prefix, namespace and constraint defaults, then adds a fresh Escaner
    ''' table and caches it. Both callers wrap it in BeginInit and EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "dsEscaner"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsEscaner.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableEscaner = New EscanerDataTable()
        MyBase.Tables.Add(Me.tableEscaner)
    End Sub

    ''' <summary>
    ''' Returning False keeps designer serialization from writing the Escaner property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeEscaner() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only removals matter here. After a table or relation is removed, InitVars reruns, so
    ''' tableEscaner becomes Nothing instead of pointing at a table no longer in the DataSet.
    ''' Additions are ignored, so code that adds a new Escaner table must call InitVars itself, as
    ''' the XML-reading paths do.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' The class's XmlSchemaProvider attribute names this method. It returns a complex type whose
    ''' content is a wildcard in this DataSet's namespace, and it makes sure the DataSet's own
    ''' schema is in xs. If xs already holds schemas under the same target namespace, each is
    ''' serialized and compared byte for byte with this one, and a match means nothing is added.
    ''' Otherwise the schema is added even when other schemas share that namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the namespace and the schema text.
        Dim ds As dsEscaner = New dsEscaner()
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
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' Emptying s2 first means each candidate schema is written into a clean stream
                    ' rather than appended after the previous one.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Only streams of equal length are scanned; for example, 1200 against 1199
                    ' bytes skips the scan. The inner loop advances both streams while their bytes
                    ' agree, so s1 reaching its end means every byte matched, and the type is
                    ' returned without adding anything.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The streams are closed on every exit, including the early Return from inside the
                ' loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when xs has no schema for the namespace, or when none of those schemas matched
        ' byte for byte.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Signature shared by the four typed row events that EscanerDataTable raises.
    ''' </summary>
    Public Delegate Sub EscanerRowChangeEventHandler(ByVal sender As Object, ByVal e As EscanerRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class EscanerDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column objects. InitClass fills them when the table builds its own columns, and
        ''' InitVars fills them by name when the columns come from elsewhere. Row properties read
        ''' through these fields, so they must be set before rows are used.
        ''' </summary>
        Private columnPuerto As Global.System.Data.DataColumn

        Private columnVelocidad As Global.System.Data.DataColumn

        Private columnBits As Global.System.Data.DataColumn

        Private columnParidad As Global.System.Data.DataColumn

        Private columnBitsParada As Global.System.Data.DataColumn

        ''' <summary>
        ''' The table name is set before InitClass adds the five string columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Escaner"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from a plain table. Columns are left for a later Merge,
        ''' and InitVars must run afterwards to cache them. CaseSensitive, Locale and Namespace are
        ''' set only where they differ from the owning DataSet, so matching values keep following
        ''' it. Locale is compared by its string form, so two instances of the same culture count as
        ''' equal. table.DataSet must not be Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        ''' <summary>
        ''' The base restores the columns and rows from info; InitVars then caches the columns by
        ''' name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PuertoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPuerto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VelocidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVelocidad
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBits
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ParidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParidad
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BitsParadaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBitsParada
            End Get
        End Property

        ''' <summary>
        ''' Counts the entries in Rows, which includes rows marked deleted until changes are
        ''' accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at that index in Rows to EscanerRow; an index out of range throws from
        ''' Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EscanerRow
            Get
                Return CType(Me.Rows(index), EscanerRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the base row events, raised from the OnRow overrides below with
        ''' the row cast to EscanerRow.
        ''' </summary>
        Public Event EscanerRowChanging As EscanerRowChangeEventHandler

        Public Event EscanerRowChanged As EscanerRowChangeEventHandler

        Public Event EscanerRowDeleting As EscanerRowChangeEventHandler

        Public Event EscanerRowDeleted As EscanerRowChangeEventHandler

        ''' <summary>
        ''' Rows.Add rejects a row that already belongs to a table, so the row should come from
        ''' NewEscanerRow on this table and not yet be added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddEscanerRow(ByVal row As EscanerRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Fills the new row by position. The five values land in column order, so the array must
        ''' follow the order in which InitClass adds the columns. The row is then added, which
        ''' raises the row change events before it is returned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddEscanerRow(ByVal Puerto As String, ByVal Velocidad As String, ByVal Bits As String, ByVal Paridad As String, ByVal BitsParada As String) As EscanerRow
            Dim rowEscanerRow As EscanerRow = CType(Me.NewRow, EscanerRow)
            Dim columnValuesArray() As Object = New Object() {Puerto, Velocidad, Bits, Paridad, BitsParada}
            rowEscanerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEscanerRow)
            Return rowEscanerRow
        End Function

        ''' <summary>
        ''' Enumerates the Rows collection, so For Each over the table yields its rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' After the base Clone copies the structure, InitVars looks the columns up by name in the
        ''' copy's Columns. Without it, the copy's fields would not refer to its own column objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EscanerDataTable = CType(MyBase.Clone, EscanerDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base class calls this when it needs a new table of this type, as in Clone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EscanerDataTable()
        End Function


        ''' <summary>
        ''' Looks up each column by name. A missing column leaves Nothing in its field, and row
        ''' access through that field then throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnPuerto = MyBase.Columns("Puerto")
            Me.columnVelocidad = MyBase.Columns("Velocidad")
            Me.columnBits = MyBase.Columns("Bits")
            Me.columnParidad = MyBase.Columns("Paridad")
            Me.columnBitsParada = MyBase.Columns("BitsParada")
        End Sub

        ''' <summary>
        ''' Adds five String columns with no expression, mapped as XML elements. They keep the
        ''' default AllowDBNull, which is what lets the SetXxxNull methods store DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnPuerto = New Global.System.Data.DataColumn("Puerto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuerto)
            Me.columnVelocidad = New Global.System.Data.DataColumn("Velocidad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVelocidad)
            Me.columnBits = New Global.System.Data.DataColumn("Bits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBits)
            Me.columnParidad = New Global.System.Data.DataColumn("Paridad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParidad)
            Me.columnBitsParada = New Global.System.Data.DataColumn("BitsParada", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBitsParada)
        End Sub

        ''' <summary>
        ''' NewRow builds rows through NewRowFromBuilder, so the cast holds. The row stays detached
        ''' until it is added to Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewEscanerRow() As EscanerRow
            Return CType(Me.NewRow, EscanerRow)
        End Function

        ''' <summary>
        ''' The base class calls this hook for every new row, which makes every row of this table an
        ''' EscanerRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EscanerRow(builder)
        End Function

        ''' <summary>
        ''' Reports EscanerRow to the base class as this table's row type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EscanerRow)
        End Function

        ''' <summary>
        ''' Each of these overrides calls the base handler first, so the untyped event fires before
        ''' the typed one. The typed event args are built only when the event's backing delegate has
        ''' a subscriber.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EscanerRowChangedEvent) Is Nothing) Then
                RaiseEvent EscanerRowChanged(Me, New EscanerRowChangeEvent(CType(e.Row, EscanerRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Same pattern for the changing stage, which fires before the change is committed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EscanerRowChangingEvent) Is Nothing) Then
                RaiseEvent EscanerRowChanging(Me, New EscanerRowChangeEvent(CType(e.Row, EscanerRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' e.Row is already deleted here, so reading its current values in a handler throws from
        ''' the base row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EscanerRowDeletedEvent) Is Nothing) Then
                RaiseEvent EscanerRowDeleted(Me, New EscanerRowChangeEvent(CType(e.Row, EscanerRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before the delete takes effect, so handlers can still read the row's values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EscanerRowDeletingEvent) Is Nothing) Then
                RaiseEvent EscanerRowDeleting(Me, New EscanerRowChangeEvent(CType(e.Row, EscanerRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove deletes the row and accepts that deletion at once, so no pending change is
        ''' left for AcceptChanges or RejectChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveEscanerRow(ByVal row As EscanerRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' The table's XmlSchemaProvider attribute names this method. It describes the table as
        ''' optional, unbounded XML Schema elements followed by one required diffgram element. Fixed
        ''' namespace and tableTypeName attributes identify the typed table. The DataSet schema is
        ''' then added to xs unless a byte-identical one under the same target namespace is already
        ''' there, using the same comparison as GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsEscaner = New dsEscaner()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs at Decimal.MaxValue makes the first wildcard optional and
            ' unbounded. The second wildcard keeps the default maximum of one, and MinOccurs 1
            ' makes it required.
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
            attribute2.FixedValue = "EscanerDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class EscanerRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Owning table, cast once at construction so each property reaches the cached column
        ''' objects directly.
        ''' </summary>
        Private tableEscaner As EscanerDataTable

        ''' <summary>
        ''' Being Friend, this constructor can't be called from outside the assembly. Rows come from
        ''' the table through NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEscaner = CType(Me.Table, EscanerDataTable)
        End Sub

        ''' <summary>
        ''' Casting a DBNull cell to String throws InvalidCastException, which is rethrown as
        ''' StrongTypingException, so call IsPuertoNull before reading a cell that may be empty.
        ''' Setting the value goes through the base indexer, so it raises the table's row change
        ''' events once the row is in the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Puerto() As String
            Get
                Try
                    Return CType(Me(Me.tableEscaner.PuertoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Puerto' de la tabla 'Escaner' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEscaner.PuertoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull rule as Puerto, applied to VelocidadColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Velocidad() As String
            Get
                Try
                    Return CType(Me(Me.tableEscaner.VelocidadColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Velocidad' de la tabla 'Escaner' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEscaner.VelocidadColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull rule, applied to BitsColumn; the value is a string, not a number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Bits() As String
            Get
                Try
                    Return CType(Me(Me.tableEscaner.BitsColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Bits' de la tabla 'Escaner' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEscaner.BitsColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull rule, applied to ParidadColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Paridad() As String
            Get
                Try
                    Return CType(Me(Me.tableEscaner.ParidadColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Paridad' de la tabla 'Escaner' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEscaner.ParidadColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull rule, applied to BitsParadaColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BitsParada() As String
            Get
                Try
                    Return CType(Me(Me.tableEscaner.BitsParadaColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BitsParada' de la tabla 'Escaner' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEscaner.BitsParadaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' IsNull tests for DBNull without a cast, so it avoids the exception the Puerto getter
        ''' throws on an empty cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPuertoNull() As Boolean
            Return Me.IsNull(Me.tableEscaner.PuertoColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull, the value IsPuertoNull tests for; the getter throws on it afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPuertoNull()
            Me(Me.tableEscaner.PuertoColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for Velocidad, to call before reading that property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVelocidadNull() As Boolean
            Return Me.IsNull(Me.tableEscaner.VelocidadColumn)
        End Function

        ''' <summary>
        ''' Clears Velocidad to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVelocidadNull()
            Me(Me.tableEscaner.VelocidadColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for Bits, to call before reading that property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBitsNull() As Boolean
            Return Me.IsNull(Me.tableEscaner.BitsColumn)
        End Function

        ''' <summary>
        ''' Clears Bits to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBitsNull()
            Me(Me.tableEscaner.BitsColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for Paridad, to call before reading that property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsParidadNull() As Boolean
            Return Me.IsNull(Me.tableEscaner.ParidadColumn)
        End Function

        ''' <summary>
        ''' Clears Paridad to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetParidadNull()
            Me(Me.tableEscaner.ParidadColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for BitsParada, to call before reading that property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBitsParadaNull() As Boolean
            Return Me.IsNull(Me.tableEscaner.BitsParadaColumn)
        End Function

        ''' <summary>
        ''' Clears BitsParada to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBitsParadaNull()
            Me(Me.tableEscaner.BitsParadaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class EscanerRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Row and action are captured once at construction and exposed only through read-only
        ''' properties.
        ''' </summary>
        Private eventRow As EscanerRow

        ''' <summary>
        ''' The DataRowAction the base event reported, such as Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As EscanerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As EscanerRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
