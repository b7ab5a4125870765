' Holds connection settings in memory as a typed DataSet with two string-only tables: ConexionSQL
' (server, base, user, password, BasePrincipal) and ConexionSQLTpv (the same without
' BasePrincipal). Each has typed row classes, row-change event arguments and XML schema provider
' hooks. The public constructor builds both tables through InitClass and caches table and column
' references in fields. InitVars rebinds those fields by name whenever the tables are rebuilt:
' after deserialization, Clone, XML reads or a table removal. Rows are created only through each
' table's NewRowFromBuilder, so every row is typed and keeps a reference to its table for column
' access.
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
 Global.System.Xml.Serialization.XmlRootAttribute("dsConexion"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsConexion
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the table named "ConexionSQL". InitClass sets it on construction and
    ''' InitVars re-reads it from Tables by name. It is Nothing when no table of that name is
    ''' present, for example after a table removal or a deserialized schema that lacks the table.
    ''' </summary>
    Private tableConexionSQL As ConexionSQLDataTable
    
    ''' <summary>
    ''' Cached reference to the "ConexionSQLTpv" table, kept in step with Tables by InitClass and
    ''' InitVars in the same way as tableConexionSQL.
    ''' </summary>
    Private tableConexionSQLTpv As ConexionSQLTpvDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode. It starts as IncludeSchema, so
    ''' serialized output carries the schema unless a caller changes it. Clone copies it across
    ''' explicitly because the base class does not hold this field.
    ''' </summary>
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
        ' The schema travels as a string stored under the "XmlSchema" key. It is read here before
        ' the mode check because both branches below need it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is first loaded into a plain DataSet. Each known table is
        ' then recreated as its typed class through the Friend copy constructor, which copies
        ' table settings but no columns. Merge with MissingSchemaAction.Add then supplies the
        ' columns and any extra tables from the plain DataSet, and InitVars binds the fields to
        ' the finished tables.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' A typed table is added only when the incoming schema names it. A schema without
            ' "ConexionSQL" leaves the field Nothing after InitVars, so the ConexionSQL property
            ' then returns Nothing.
            If (Not (ds.Tables("ConexionSQL")) Is Nothing) Then
                MyBase.Tables.Add(New ConexionSQLDataTable(ds.Tables("ConexionSQL")))
            End If
            If (Not (ds.Tables("ConexionSQLTpv")) Is Nothing) Then
                MyBase.Tables.Add(New ConexionSQLTpvDataTable(ds.Tables("ConexionSQLTpv")))
            End If
            ' Dataset-level settings are copied from the loaded schema before the merge so this
            ' instance matches the source. The typed tables' copy constructors left CaseSensitive,
            ' Locale and Namespace unset wherever they equalled the source DataSet's values, so
            ' those tables take these values from this DataSet.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' preserveChanges False with MissingSchemaAction.Add copies schema elements missing
            ' from this instance, here the columns of the typed tables, which were empty until
            ' now.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Rebinds table and column fields now that the merged columns exist. Called before the
            ' merge, the column fields would all be Nothing.
            Me.InitVars
        Else
            ' Without an embedded schema mode, the schema string is read straight into this
            ' instance instead of through the typed-table wrapping above.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded from the serialization info only after the schema is in place,
        ' because rows need their columns to exist first.
        Me.GetSerializationData(info, context)
        ' Handlers are attached last, so the table additions made during this rebuild go
        ' unobserved. Only later removals trigger InitVars.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the cached typed table, which may be Nothing as described for the field. It is
    ''' hidden from the property browser while its content stays visible to designer serialization.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConexionSQL() As ConexionSQLDataTable
        Get
            Return Me.tableConexionSQL
        End Get
    End Property
    
    ''' <summary>
    ''' Typed access to the ConexionSQLTpv table, returning the cached field with the same Nothing
    ''' cases as ConexionSQL.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConexionSQLTpv() As ConexionSQLTpvDataTable
        Get
            Return Me.tableConexionSQLTpv
        End Get
    End Property
    
    ''' <summary>
    ''' Overrides the base property with a field of this class so the chosen mode survives Clone and
    ''' is read back by the serialization paths above.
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
    ''' Returns the base collection unchanged. The Hidden attribute keeps designer serialization
    ''' from writing the collection out, since the tables are defined by InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Returns the base relation collection unchanged and is hidden from designer serialization.
    ''' This DataSet defines no relations of its own.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Builds the same two-table schema as the public constructor. Unlike that constructor, it does
    ''' not attach the SchemaChanged handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base Clone copies the schema into a new instance of this type. InitVars then points the
    ''' clone's table and column fields at the clone's own tables rather than leaving them unset or
    ''' stale. The serialization mode is copied by hand because it lives in a field of this class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsConexion = CType(MyBase.Clone,dsConexion)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False stops designer serialization from writing Tables. The tables are recreated
    ''' by InitClass instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Returning False stops designer serialization from writing Relations, matching
    ''' ShouldSerializeTables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Read side of XML serialization, following the same two paths as the deserialization
    ''' constructor. With an embedded schema, the incoming XML goes into a plain DataSet and is
    ''' rebuilt as typed tables plus a merge. Otherwise the XML is read into the existing typed
    ''' tables and the fields are rebound.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the current tables first. Without it, adding the new typed
            ' "ConexionSQL" table beside the one from InitClass would fail because a table name
            ' can appear only once in a collection.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Reads both schema and data from the reader, so the merge below brings rows as well
            ' as columns.
            ds.ReadXml(reader)
            If (Not (ds.Tables("ConexionSQL")) Is Nothing) Then
                MyBase.Tables.Add(New ConexionSQLDataTable(ds.Tables("ConexionSQL")))
            End If
            If (Not (ds.Tables("ConexionSQLTpv")) Is Nothing) Then
                MyBase.Tables.Add(New ConexionSQLTpvDataTable(ds.Tables("ConexionSQLTpv")))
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
            ' Reads into the tables this instance already has. InitVars then rebinds in case the
            ' read added or replaced tables.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces this DataSet's schema as an XmlSchema object by writing it to memory and parsing it
    ''' back.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream after writing. Otherwise XmlSchema.Read would start at the end of the
        ' stream and find no content.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Shorthand for rebinding the table fields together with each table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableConexionSQL = CType(MyBase.Tables("ConexionSQL"),ConexionSQLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConexionSQL) Is Nothing) Then
                Me.tableConexionSQL.InitVars
            End If
        End If
        Me.tableConexionSQLTpv = CType(MyBase.Tables("ConexionSQLTpv"),ConexionSQLTpvDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConexionSQLTpv) Is Nothing) Then
                Me.tableConexionSQLTpv.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the DataSet's name, namespace and constraint enforcement, then creates and registers
    ''' both typed tables. The namespace set here becomes the target namespace of the schema that
    ''' GetTypedDataSetSchema compares and adds.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsConexion"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsConexion.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableConexionSQL = New ConexionSQLDataTable()
        MyBase.Tables.Add(Me.tableConexionSQL)
        Me.tableConexionSQLTpv = New ConexionSQLTpvDataTable()
        MyBase.Tables.Add(Me.tableConexionSQLTpv)
    End Sub
    
    ''' <summary>
    ''' Private ShouldSerialize method found by name through the component model. Returning False
    ''' keeps designers from serializing the ConexionSQL property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeConexionSQL() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same as ShouldSerializeConexionSQL, for the ConexionSQLTpv property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeConexionSQLTpv() As Boolean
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
        ' A throwaway instance is built only to read its namespace and its serialized schema.
        Dim ds As dsConexion = New dsConexion()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' The comparison runs only when xs already holds schemas for the same target namespace;
        ' otherwise the schema is added directly below.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' Our schema is written once into s1. Each candidate schema is written into s2
                ' after truncating it with SetLength(0), so leftover bytes from a longer earlier
                ' candidate cannot affect the comparison.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Differing lengths skip the byte comparison entirely. For example, a
                    ' 1,200-byte schema against a 1,180-byte candidate moves straight to the next
                    ' candidate.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Both streams advance one byte per step. The loop stops either when s1 is
                        ' exhausted or when a pair differs. For example, a difference at byte
                        ' index 40 leaves s1.Position at 41, below the length, so that candidate
                        ' is not taken.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' An exhausted s1 is treated as a match. The type is then returned without
                        ' adding a second copy of the schema to xs.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both memory streams whether the method returns early on
                ' a match or falls through to add the schema.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when the namespace was absent or no candidate matched. The schema is added and
        ' the same complex type is returned.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Handler signature for the typed events of ConexionSQLDataTable, carrying the typed row and
    ''' its action.
    ''' </summary>
    Public Delegate Sub ConexionSQLRowChangeEventHandler(ByVal sender As Object, ByVal e As ConexionSQLRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the typed events of ConexionSQLTpvDataTable.
    ''' </summary>
    Public Delegate Sub ConexionSQLTpvRowChangeEventHandler(ByVal sender As Object, ByVal e As ConexionSQLTpvRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ConexionSQLDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields of ConexionSQLDataTable. InitClass sets them when the table is built, and
        ''' InitVars re-reads them by column name, leaving Nothing for any name that is absent. The
        ''' typed row properties reach their values only through these fields, so the fields must be
        ''' bound before rows are read or written.
        ''' </summary>
        Private columnServidor As Global.System.Data.DataColumn
        
        Private columnBase As Global.System.Data.DataColumn
        
        Private columnUsuario As Global.System.Data.DataColumn
        
        Private columnContraseña As Global.System.Data.DataColumn
        
        Private columnBasePrincipal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ConexionSQL"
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
        Public ReadOnly Property ServidorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServidor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBase
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsuario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContraseñaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContraseña
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BasePrincipalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasePrincipal
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows. This includes rows marked Deleted that have not yet been
        ''' accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at the given position to the typed row. An index outside 0 to Count − 1
        ''' fails in the Rows indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ConexionSQLRow
            Get
                Return CType(Me.Rows(index),ConexionSQLRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row events, raised from the OnRow overrides below after the base handlers have
        ''' run.
        ''' </summary>
        Public Event ConexionSQLRowChanging As ConexionSQLRowChangeEventHandler
        
        Public Event ConexionSQLRowChanged As ConexionSQLRowChangeEventHandler
        
        Public Event ConexionSQLRowDeleting As ConexionSQLRowChangeEventHandler
        
        Public Event ConexionSQLRowDeleted As ConexionSQLRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that was created by this table. A row already belonging to a table cannot be
        ''' added again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddConexionSQLRow(ByVal row As ConexionSQLRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' The values are placed by position through ItemArray, so their order must match the
        ''' column order set in InitClass. For example, ("srv", "db", "usr", "pwd", "main") gives
        ''' Servidor "srv" and BasePrincipal "main". Reordering columns in InitClass would shift
        ''' every value into the wrong column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddConexionSQLRow(ByVal Servidor As String, ByVal Base As String, ByVal Usuario As String, ByVal Contraseña As String, ByVal BasePrincipal As String) As ConexionSQLRow
            Dim rowConexionSQLRow As ConexionSQLRow = CType(Me.NewRow,ConexionSQLRow)
            Dim columnValuesArray() As Object = New Object() {Servidor, Base, Usuario, Contraseña, BasePrincipal}
            rowConexionSQLRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowConexionSQLRow)
            Return rowConexionSQLRow
        End Function
        
        ''' <summary>
        ''' Enumerates Rows directly, so each item is a ConexionSQLRow because of NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone creates the copy through CreateInstance. InitVars then rebinds the
        ''' clone's column fields to its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ConexionSQLDataTable = CType(MyBase.Clone,ConexionSQLDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Returns a fully built typed table. The base class uses this when it needs a fresh
        ''' instance of this type, as in Clone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ConexionSQLDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds each column field by name. A missing column leaves its field Nothing, and the
        ''' matching row property then fails when used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnServidor = MyBase.Columns("Servidor")
            Me.columnBase = MyBase.Columns("Base")
            Me.columnUsuario = MyBase.Columns("Usuario")
            Me.columnContraseña = MyBase.Columns("Contraseña")
            Me.columnBasePrincipal = MyBase.Columns("BasePrincipal")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnServidor = New Global.System.Data.DataColumn("Servidor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServidor)
            Me.columnBase = New Global.System.Data.DataColumn("Base", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBase)
            Me.columnUsuario = New Global.System.Data.DataColumn("Usuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsuario)
            Me.columnContraseña = New Global.System.Data.DataColumn("Contraseña", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContraseña)
            Me.columnBasePrincipal = New Global.System.Data.DataColumn("BasePrincipal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasePrincipal)
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row. It joins the table only after AddConexionSQLRow or
        ''' Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewConexionSQLRow() As ConexionSQLRow
            Return CType(Me.NewRow,ConexionSQLRow)
        End Function
        
        ''' <summary>
        ''' The base class calls this for every row it creates. This guarantees that the casts to
        ''' ConexionSQLRow in this class and its callers succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ConexionSQLRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class the row type to use when it builds typed row arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ConexionSQLRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ConexionSQLRowChangedEvent) Is Nothing) Then
                RaiseEvent ConexionSQLRowChanged(Me, New ConexionSQLRowChangeEvent(CType(e.Row,ConexionSQLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ConexionSQLRowChangingEvent) Is Nothing) Then
                RaiseEvent ConexionSQLRowChanging(Me, New ConexionSQLRowChangeEvent(CType(e.Row,ConexionSQLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ConexionSQLRowDeletedEvent) Is Nothing) Then
                RaiseEvent ConexionSQLRowDeleted(Me, New ConexionSQLRowChangeEvent(CType(e.Row,ConexionSQLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ConexionSQLRowDeletingEvent) Is Nothing) Then
                RaiseEvent ConexionSQLRowDeleting(Me, New ConexionSQLRowChangeEvent(CType(e.Row,ConexionSQLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveConexionSQLRow(ByVal row As ConexionSQLRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsConexion = New dsConexion()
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
            attribute2.FixedValue = "ConexionSQLDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The candidate comparison follows GetTypedDataSetSchema: the length check first, then
            ' a byte-by-byte loop, with an exhausted s1 counting as already present.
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
            ' No matching schema was found under the namespace, so the DataSet schema is added
            ' before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ConexionSQLTpvDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields of ConexionSQLTpvDataTable, bound the same way as in ConexionSQLDataTable.
        ''' This table has four columns and no BasePrincipal.
        ''' </summary>
        Private columnServidor As Global.System.Data.DataColumn
        
        Private columnBase As Global.System.Data.DataColumn
        
        Private columnUsuario As Global.System.Data.DataColumn
        
        Private columnContraseña As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ConexionSQLTpv"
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
        Public ReadOnly Property ServidorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServidor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBase
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsuario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContraseñaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContraseña
            End Get
        End Property
        
        ''' <summary>
        ''' Includes rows marked Deleted that have not yet been accepted, as in
        ''' ConexionSQLDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ConexionSQLTpvRow
            Get
                Return CType(Me.Rows(index),ConexionSQLTpvRow)
            End Get
        End Property
        
        Public Event ConexionSQLTpvRowChanging As ConexionSQLTpvRowChangeEventHandler
        
        Public Event ConexionSQLTpvRowChanged As ConexionSQLTpvRowChangeEventHandler
        
        Public Event ConexionSQLTpvRowDeleting As ConexionSQLTpvRowChangeEventHandler
        
        Public Event ConexionSQLTpvRowDeleted As ConexionSQLTpvRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddConexionSQLTpvRow(ByVal row As ConexionSQLTpvRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' The four values are placed by position and must follow InitClass order: Servidor, Base,
        ''' Usuario, Contraseña.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddConexionSQLTpvRow(ByVal Servidor As String, ByVal Base As String, ByVal Usuario As String, ByVal Contraseña As String) As ConexionSQLTpvRow
            Dim rowConexionSQLTpvRow As ConexionSQLTpvRow = CType(Me.NewRow,ConexionSQLTpvRow)
            Dim columnValuesArray() As Object = New Object() {Servidor, Base, Usuario, Contraseña}
            rowConexionSQLTpvRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowConexionSQLTpvRow)
            Return rowConexionSQLTpvRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Rebinds the clone's column fields after the base Clone builds it through CreateInstance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ConexionSQLTpvDataTable = CType(MyBase.Clone,ConexionSQLTpvDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ConexionSQLTpvDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnServidor = MyBase.Columns("Servidor")
            Me.columnBase = MyBase.Columns("Base")
            Me.columnUsuario = MyBase.Columns("Usuario")
            Me.columnContraseña = MyBase.Columns("Contraseña")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnServidor = New Global.System.Data.DataColumn("Servidor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServidor)
            Me.columnBase = New Global.System.Data.DataColumn("Base", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBase)
            Me.columnUsuario = New Global.System.Data.DataColumn("Usuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsuario)
            Me.columnContraseña = New Global.System.Data.DataColumn("Contraseña", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContraseña)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewConexionSQLTpvRow() As ConexionSQLTpvRow
            Return CType(Me.NewRow,ConexionSQLTpvRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ConexionSQLTpvRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ConexionSQLTpvRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ConexionSQLTpvRowChangedEvent) Is Nothing) Then
                RaiseEvent ConexionSQLTpvRowChanged(Me, New ConexionSQLTpvRowChangeEvent(CType(e.Row,ConexionSQLTpvRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ConexionSQLTpvRowChangingEvent) Is Nothing) Then
                RaiseEvent ConexionSQLTpvRowChanging(Me, New ConexionSQLTpvRowChangeEvent(CType(e.Row,ConexionSQLTpvRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ConexionSQLTpvRowDeletedEvent) Is Nothing) Then
                RaiseEvent ConexionSQLTpvRowDeleted(Me, New ConexionSQLTpvRowChangeEvent(CType(e.Row,ConexionSQLTpvRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ConexionSQLTpvRowDeletingEvent) Is Nothing) Then
                RaiseEvent ConexionSQLTpvRowDeleting(Me, New ConexionSQLTpvRowChangeEvent(CType(e.Row,ConexionSQLTpvRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveConexionSQLTpvRow(ByVal row As ConexionSQLTpvRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsConexion = New dsConexion()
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
            attribute2.FixedValue = "ConexionSQLTpvDataTable"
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
    Public Class ConexionSQLRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table, captured once at construction so each property can reach its column object
        ''' directly. The row's column access depends on that table's column fields being bound.
        ''' </summary>
        Private tableConexionSQL As ConexionSQLDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConexionSQL = CType(Me.Table,ConexionSQLDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Servidor() As String
            Get
                ' DBNull cannot convert to String, so reading a null value raises
                ' InvalidCastException. It is rethrown as StrongTypingException with a message
                ' saying the column is DBNull. Callers check IsServidorNull first when the value
                ' may be missing. The properties below follow the same pattern.
                Try 
                    Return CType(Me(Me.tableConexionSQL.ServidorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Servidor' de la tabla 'ConexionSQL' es DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the row indexer outside an edit raises the table's changing and
                ' changed notifications, and with them the typed events.
                Me(Me.tableConexionSQL.ServidorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Base() As String
            Get
                Try 
                    Return CType(Me(Me.tableConexionSQL.BaseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Base' de la tabla 'ConexionSQL' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConexionSQL.BaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Usuario() As String
            Get
                Try 
                    Return CType(Me(Me.tableConexionSQL.UsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Usuario' de la tabla 'ConexionSQL' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConexionSQL.UsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Contraseña() As String
            Get
                Try 
                    Return CType(Me(Me.tableConexionSQL.ContraseñaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Contraseña' de la tabla 'ConexionSQL' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConexionSQL.ContraseñaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BasePrincipal() As String
            Get
                Try 
                    Return CType(Me(Me.tableConexionSQL.BasePrincipalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BasePrincipal' de la tabla 'ConexionSQL' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConexionSQL.BasePrincipalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True when Servidor holds DBNull. This is the safe test before reading the Servidor
        ''' property, whose getter throws in that case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsServidorNull() As Boolean
            Return Me.IsNull(Me.tableConexionSQL.ServidorColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in Servidor. From then on, IsServidorNull returns True and the getter
        ''' throws until a value is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetServidorNull()
            Me(Me.tableConexionSQL.ServidorColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The null test and setter that follow mirror the Servidor pair for each remaining column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaseNull() As Boolean
            Return Me.IsNull(Me.tableConexionSQL.BaseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseNull()
            Me(Me.tableConexionSQL.BaseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableConexionSQL.UsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsuarioNull()
            Me(Me.tableConexionSQL.UsuarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContraseñaNull() As Boolean
            Return Me.IsNull(Me.tableConexionSQL.ContraseñaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContraseñaNull()
            Me(Me.tableConexionSQL.ContraseñaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBasePrincipalNull() As Boolean
            Return Me.IsNull(Me.tableConexionSQL.BasePrincipalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBasePrincipalNull()
            Me(Me.tableConexionSQL.BasePrincipalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ConexionSQLTpvRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning ConexionSQLTpvDataTable, captured at construction for column access.
        ''' </summary>
        Private tableConexionSQLTpv As ConexionSQLTpvDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConexionSQLTpv = CType(Me.Table,ConexionSQLTpvDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Servidor() As String
            Get
                ' Raises StrongTypingException when the column holds DBNull, as in ConexionSQLRow.
                ' Check IsServidorNull before reading.
                Try 
                    Return CType(Me(Me.tableConexionSQLTpv.ServidorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Servidor' de la tabla 'ConexionSQLTpv' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConexionSQLTpv.ServidorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Base() As String
            Get
                Try 
                    Return CType(Me(Me.tableConexionSQLTpv.BaseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Base' de la tabla 'ConexionSQLTpv' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConexionSQLTpv.BaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Usuario() As String
            Get
                Try 
                    Return CType(Me(Me.tableConexionSQLTpv.UsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Usuario' de la tabla 'ConexionSQLTpv' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConexionSQLTpv.UsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Contraseña() As String
            Get
                ' Reading a DBNull value raises StrongTypingException. IsContraseñaNull is the
                ' check to use first.
                Try 
                    Return CType(Me(Me.tableConexionSQLTpv.ContraseñaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Contraseña' de la tabla 'ConexionSQLTpv' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConexionSQLTpv.ContraseñaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Is…Null and Set…Null pairs below test for and store DBNull in each of the four
        ''' columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsServidorNull() As Boolean
            Return Me.IsNull(Me.tableConexionSQLTpv.ServidorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetServidorNull()
            Me(Me.tableConexionSQLTpv.ServidorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaseNull() As Boolean
            Return Me.IsNull(Me.tableConexionSQLTpv.BaseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseNull()
            Me(Me.tableConexionSQLTpv.BaseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableConexionSQLTpv.UsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsuarioNull()
            Me(Me.tableConexionSQLTpv.UsuarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContraseñaNull() As Boolean
            Return Me.IsNull(Me.tableConexionSQLTpv.ContraseñaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContraseñaNull()
            Me(Me.tableConexionSQLTpv.ContraseñaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ConexionSQLRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Event arguments fixed at construction: the typed row and the action reported by the base
        ''' event. Neither can be changed afterwards.
        ''' </summary>
        Private eventRow As ConexionSQLRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ConexionSQLRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ConexionSQLRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ConexionSQLTpvRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Same immutable pair as ConexionSQLRowChangeEvent, typed for ConexionSQLTpvRow.
        ''' </summary>
        Private eventRow As ConexionSQLTpvRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ConexionSQLTpvRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ConexionSQLTpvRow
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
