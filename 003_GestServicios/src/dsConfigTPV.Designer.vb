'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsConfigTPV"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsConfigTPV
    Inherits Global.System.Data.DataSet
    
    Private tableCajon As CajonDataTable
    
    Private tableTicket As TicketDataTable
    
    Private tableImpresoras As ImpresorasDataTable
    
    Private tableprecioAuto As precioAutoDataTable
    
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
            If (Not (ds.Tables("Cajon")) Is Nothing) Then
                MyBase.Tables.Add(New CajonDataTable(ds.Tables("Cajon")))
            End If
            If (Not (ds.Tables("Ticket")) Is Nothing) Then
                MyBase.Tables.Add(New TicketDataTable(ds.Tables("Ticket")))
            End If
            If (Not (ds.Tables("Impresoras")) Is Nothing) Then
                MyBase.Tables.Add(New ImpresorasDataTable(ds.Tables("Impresoras")))
            End If
            If (Not (ds.Tables("precioAuto")) Is Nothing) Then
                MyBase.Tables.Add(New precioAutoDataTable(ds.Tables("precioAuto")))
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
    Public ReadOnly Property Cajon() As CajonDataTable
        Get
            Return Me.tableCajon
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Ticket() As TicketDataTable
        Get
            Return Me.tableTicket
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Impresoras() As ImpresorasDataTable
        Get
            Return Me.tableImpresoras
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property precioAuto() As precioAutoDataTable
        Get
            Return Me.tableprecioAuto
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
        Dim cln As dsConfigTPV = CType(MyBase.Clone,dsConfigTPV)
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
            If (Not (ds.Tables("Cajon")) Is Nothing) Then
                MyBase.Tables.Add(New CajonDataTable(ds.Tables("Cajon")))
            End If
            If (Not (ds.Tables("Ticket")) Is Nothing) Then
                MyBase.Tables.Add(New TicketDataTable(ds.Tables("Ticket")))
            End If
            If (Not (ds.Tables("Impresoras")) Is Nothing) Then
                MyBase.Tables.Add(New ImpresorasDataTable(ds.Tables("Impresoras")))
            End If
            If (Not (ds.Tables("precioAuto")) Is Nothing) Then
                MyBase.Tables.Add(New precioAutoDataTable(ds.Tables("precioAuto")))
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
        Me.tableCajon = CType(MyBase.Tables("Cajon"),CajonDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCajon) Is Nothing) Then
                Me.tableCajon.InitVars
            End If
        End If
        Me.tableTicket = CType(MyBase.Tables("Ticket"),TicketDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTicket) Is Nothing) Then
                Me.tableTicket.InitVars
            End If
        End If
        Me.tableImpresoras = CType(MyBase.Tables("Impresoras"),ImpresorasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImpresoras) Is Nothing) Then
                Me.tableImpresoras.InitVars
            End If
        End If
        Me.tableprecioAuto = CType(MyBase.Tables("precioAuto"),precioAutoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableprecioAuto) Is Nothing) Then
                Me.tableprecioAuto.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsConfigTPV"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsConfigTPV.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCajon = New CajonDataTable
        MyBase.Tables.Add(Me.tableCajon)
        Me.tableTicket = New TicketDataTable
        MyBase.Tables.Add(Me.tableTicket)
        Me.tableImpresoras = New ImpresorasDataTable
        MyBase.Tables.Add(Me.tableImpresoras)
        Me.tableprecioAuto = New precioAutoDataTable
        MyBase.Tables.Add(Me.tableprecioAuto)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCajon() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTicket() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeImpresoras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeprecioAuto() As Boolean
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
        Dim ds As dsConfigTPV = New dsConfigTPV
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
    
    Public Delegate Sub CajonRowChangeEventHandler(ByVal sender As Object, ByVal e As CajonRowChangeEvent)
    
    Public Delegate Sub ImpresorasRowChangeEventHandler(ByVal sender As Object, ByVal e As ImpresorasRowChangeEvent)
    
    Public Delegate Sub TicketRowChangeEventHandler(ByVal sender As Object, ByVal e As TicketRowChangeEvent)
    
    Public Delegate Sub precioAutoRowChangeEventHandler(ByVal sender As Object, ByVal e As precioAutoRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CajonDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCodCajon As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Cajon"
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
        Public ReadOnly Property CodCajonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CajonRow
            Get
                Return CType(Me.Rows(index),CajonRow)
            End Get
        End Property
        
        Public Event CajonRowChanging As CajonRowChangeEventHandler
        
        Public Event CajonRowChanged As CajonRowChangeEventHandler
        
        Public Event CajonRowDeleting As CajonRowChangeEventHandler
        
        Public Event CajonRowDeleted As CajonRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCajonRow(ByVal row As CajonRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCajonRow(ByVal CodCajon As String) As CajonRow
            Dim rowCajonRow As CajonRow = CType(Me.NewRow,CajonRow)
            Dim columnValuesArray() As Object = New Object() {CodCajon}
            rowCajonRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCajonRow)
            Return rowCajonRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CajonDataTable = CType(MyBase.Clone,CajonDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CajonDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCodCajon = MyBase.Columns("CodCajon")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCodCajon = New Global.System.Data.DataColumn("CodCajon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCajonRow() As CajonRow
            Return CType(Me.NewRow,CajonRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CajonRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CajonRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CajonRowChangedEvent) Is Nothing) Then
                RaiseEvent CajonRowChanged(Me, New CajonRowChangeEvent(CType(e.Row,CajonRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CajonRowChangingEvent) Is Nothing) Then
                RaiseEvent CajonRowChanging(Me, New CajonRowChangeEvent(CType(e.Row,CajonRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CajonRowDeletedEvent) Is Nothing) Then
                RaiseEvent CajonRowDeleted(Me, New CajonRowChangeEvent(CType(e.Row,CajonRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CajonRowDeletingEvent) Is Nothing) Then
                RaiseEvent CajonRowDeleting(Me, New CajonRowChangeEvent(CType(e.Row,CajonRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCajonRow(ByVal row As CajonRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsConfigTPV = New dsConfigTPV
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
            attribute2.FixedValue = "CajonDataTable"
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
    Public Class CajonRow
        Inherits Global.System.Data.DataRow
        
        Private tableCajon As CajonDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCajon = CType(Me.Table,CajonDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon() As String
            Get
                Try 
                    Return CType(Me(Me.tableCajon.CodCajonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon' de la tabla 'Cajon' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCajon.CodCajonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajonNull() As Boolean
            Return Me.IsNull(Me.tableCajon.CodCajonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajonNull()
            Me(Me.tableCajon.CodCajonColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TicketDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnBorraVisor1 As Global.System.Data.DataColumn
        
        Private columnBorraVisor2 As Global.System.Data.DataColumn
        
        Private columnBorraVisor3 As Global.System.Data.DataColumn
        
        Private columnBorraVisor4 As Global.System.Data.DataColumn
        
        Private columnBorraVisor5 As Global.System.Data.DataColumn
        
        Private columnBorraVisor6 As Global.System.Data.DataColumn
        
        Private columnCajaACeroCierre As Global.System.Data.DataColumn
        
        Private columnCajon As Global.System.Data.DataColumn
        
        Private columnCambioCierre As Global.System.Data.DataColumn
        
        Private columnCodCajon1 As Global.System.Data.DataColumn
        
        Private columnCodCajon2 As Global.System.Data.DataColumn
        
        Private columnCodCajon3 As Global.System.Data.DataColumn
        
        Private columnCodCajon4 As Global.System.Data.DataColumn
        
        Private columnCodCajon5 As Global.System.Data.DataColumn
        
        Private columnCodCajon6 As Global.System.Data.DataColumn
        
        Private columnCodCajon7 As Global.System.Data.DataColumn
        
        Private columnCodCajon8 As Global.System.Data.DataColumn
        
        Private columnCodCajon9 As Global.System.Data.DataColumn
        
        Private columnCodCajon10 As Global.System.Data.DataColumn
        
        Private columnCorta1 As Global.System.Data.DataColumn
        
        Private columnCorta2 As Global.System.Data.DataColumn
        
        Private columnCorta3 As Global.System.Data.DataColumn
        
        Private columnCorta4 As Global.System.Data.DataColumn
        
        Private columnCortador As Global.System.Data.DataColumn
        
        Private columnDemoVisor1 As Global.System.Data.DataColumn
        
        Private columnDemoVisor2 As Global.System.Data.DataColumn
        
        Private columnDemoVisor3 As Global.System.Data.DataColumn
        
        Private columnDemoVisor4 As Global.System.Data.DataColumn
        
        Private columnDemoVisor5 As Global.System.Data.DataColumn
        
        Private columnDemoVisor6 As Global.System.Data.DataColumn
        
        Private columnDespedida As Global.System.Data.DataColumn
        
        Private columnDetallado As Global.System.Data.DataColumn
        
        Private columnFechaHora As Global.System.Data.DataColumn
        
        Private columnLectorPDA As Global.System.Data.DataColumn
        
        Private columnLin1Visor As Global.System.Data.DataColumn
        
        Private columnLin1VisorA As Global.System.Data.DataColumn
        
        Private columnLin1VisorB As Global.System.Data.DataColumn
        
        Private columnLin2Visor As Global.System.Data.DataColumn
        
        Private columnLin2VisorA As Global.System.Data.DataColumn
        
        Private columnLin2VisorB As Global.System.Data.DataColumn
        
        Private columnLinea1 As Global.System.Data.DataColumn
        
        Private columnLinea2 As Global.System.Data.DataColumn
        
        Private columnLinea3 As Global.System.Data.DataColumn
        
        Private columnLinea4 As Global.System.Data.DataColumn
        
        Private columnLinea5 As Global.System.Data.DataColumn
        
        Private columnLinea6 As Global.System.Data.DataColumn
        
        Private columnLinea7 As Global.System.Data.DataColumn
        
        Private columnLinFin As Global.System.Data.DataColumn
        
        Private columnMesasGraficas As Global.System.Data.DataColumn
        
        Private columnMostrarDemoVisor As Global.System.Data.DataColumn
        
        Private columnPantallaCambioCierre As Global.System.Data.DataColumn
        
        Private columnPublicidad As Global.System.Data.DataColumn
        
        Private columnPubliVisor As Global.System.Data.DataColumn
        
        Private columnPuertoPDA As Global.System.Data.DataColumn
        
        Private columnPuertoVisor As Global.System.Data.DataColumn
        
        Private columnPuntosPorCantidad As Global.System.Data.DataColumn
        
        Private columnTicket As Global.System.Data.DataColumn
        
        Private columnVendedor As Global.System.Data.DataColumn
        
        Private columnVentanaVenta As Global.System.Data.DataColumn
        
        Private columnverImagen As Global.System.Data.DataColumn
        
        Private columnVisor As Global.System.Data.DataColumn
        
        Private columnprecioAuto As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Ticket"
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
        Public ReadOnly Property BorraVisor1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBorraVisor1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BorraVisor2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBorraVisor2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BorraVisor3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBorraVisor3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BorraVisor4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBorraVisor4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BorraVisor5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBorraVisor5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BorraVisor6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBorraVisor6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CajaACeroCierreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCajaACeroCierre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CajonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCajon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CambioCierreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCambioCierre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodCajon1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodCajon2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodCajon3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodCajon4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodCajon5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodCajon6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodCajon7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodCajon8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodCajon9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodCajon10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCajon10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Corta1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorta1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Corta2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorta2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Corta3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorta3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Corta4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorta4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CortadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCortador
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DemoVisor1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemoVisor1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DemoVisor2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemoVisor2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DemoVisor3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemoVisor3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DemoVisor4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemoVisor4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DemoVisor5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemoVisor5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DemoVisor6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemoVisor6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DespedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDespedida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DetalladoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetallado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FechaHoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaHora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LectorPDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLectorPDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lin1VisorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLin1Visor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lin1VisorAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLin1VisorA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lin1VisorBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLin1VisorB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lin2VisorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLin2Visor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lin2VisorAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLin2VisorA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lin2VisorBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLin2VisorB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Linea1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinea1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Linea2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinea2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Linea3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinea3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Linea4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinea4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Linea5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinea5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Linea6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinea6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Linea7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinea7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LinFinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinFin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MesasGraficasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMesasGraficas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MostrarDemoVisorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMostrarDemoVisor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PantallaCambioCierreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPantallaCambioCierre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PublicidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPublicidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PubliVisorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPubliVisor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PuertoPDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPuertoPDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PuertoVisorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPuertoVisor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PuntosPorCantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPuntosPorCantidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TicketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTicket
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVendedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VentanaVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVentanaVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property verImagenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnverImagen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VisorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioAutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioAuto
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TicketRow
            Get
                Return CType(Me.Rows(index),TicketRow)
            End Get
        End Property
        
        Public Event TicketRowChanging As TicketRowChangeEventHandler
        
        Public Event TicketRowChanged As TicketRowChangeEventHandler
        
        Public Event TicketRowDeleting As TicketRowChangeEventHandler
        
        Public Event TicketRowDeleted As TicketRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTicketRow(ByVal row As TicketRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTicketRow( _
                    ByVal BorraVisor1 As Integer,  _
                    ByVal BorraVisor2 As Integer,  _
                    ByVal BorraVisor3 As Integer,  _
                    ByVal BorraVisor4 As Integer,  _
                    ByVal BorraVisor5 As Integer,  _
                    ByVal BorraVisor6 As Integer,  _
                    ByVal CajaACeroCierre As Boolean,  _
                    ByVal Cajon As Boolean,  _
                    ByVal CambioCierre As Integer,  _
                    ByVal CodCajon1 As Integer,  _
                    ByVal CodCajon2 As Integer,  _
                    ByVal CodCajon3 As Integer,  _
                    ByVal CodCajon4 As Integer,  _
                    ByVal CodCajon5 As Integer,  _
                    ByVal CodCajon6 As Integer,  _
                    ByVal CodCajon7 As Integer,  _
                    ByVal CodCajon8 As Integer,  _
                    ByVal CodCajon9 As Integer,  _
                    ByVal CodCajon10 As Integer,  _
                    ByVal Corta1 As Integer,  _
                    ByVal Corta2 As Integer,  _
                    ByVal Corta3 As Integer,  _
                    ByVal Corta4 As Integer,  _
                    ByVal Cortador As Boolean,  _
                    ByVal DemoVisor1 As Integer,  _
                    ByVal DemoVisor2 As Integer,  _
                    ByVal DemoVisor3 As Integer,  _
                    ByVal DemoVisor4 As Integer,  _
                    ByVal DemoVisor5 As Integer,  _
                    ByVal DemoVisor6 As Integer,  _
                    ByVal Despedida As String,  _
                    ByVal Detallado As Boolean,  _
                    ByVal FechaHora As Boolean,  _
                    ByVal LectorPDA As Boolean,  _
                    ByVal Lin1Visor As Boolean,  _
                    ByVal Lin1VisorA As String,  _
                    ByVal Lin1VisorB As String,  _
                    ByVal Lin2Visor As Boolean,  _
                    ByVal Lin2VisorA As String,  _
                    ByVal Lin2VisorB As String,  _
                    ByVal Linea1 As String,  _
                    ByVal Linea2 As String,  _
                    ByVal Linea3 As String,  _
                    ByVal Linea4 As String,  _
                    ByVal Linea5 As String,  _
                    ByVal Linea6 As String,  _
                    ByVal Linea7 As String,  _
                    ByVal LinFin As Integer,  _
                    ByVal MesasGraficas As Boolean,  _
                    ByVal MostrarDemoVisor As Boolean,  _
                    ByVal PantallaCambioCierre As Boolean,  _
                    ByVal Publicidad As String,  _
                    ByVal PubliVisor As String,  _
                    ByVal PuertoPDA As String,  _
                    ByVal PuertoVisor As String,  _
                    ByVal PuntosPorCantidad As Boolean,  _
                    ByVal Ticket As Boolean,  _
                    ByVal Vendedor As Boolean,  _
                    ByVal VentanaVenta As Boolean,  _
                    ByVal verImagen As Boolean,  _
                    ByVal Visor As Boolean,  _
                    ByVal precioAuto As Boolean) As TicketRow
            Dim rowTicketRow As TicketRow = CType(Me.NewRow,TicketRow)
            Dim columnValuesArray() As Object = New Object() {BorraVisor1, BorraVisor2, BorraVisor3, BorraVisor4, BorraVisor5, BorraVisor6, CajaACeroCierre, Cajon, CambioCierre, CodCajon1, CodCajon2, CodCajon3, CodCajon4, CodCajon5, CodCajon6, CodCajon7, CodCajon8, CodCajon9, CodCajon10, Corta1, Corta2, Corta3, Corta4, Cortador, DemoVisor1, DemoVisor2, DemoVisor3, DemoVisor4, DemoVisor5, DemoVisor6, Despedida, Detallado, FechaHora, LectorPDA, Lin1Visor, Lin1VisorA, Lin1VisorB, Lin2Visor, Lin2VisorA, Lin2VisorB, Linea1, Linea2, Linea3, Linea4, Linea5, Linea6, Linea7, LinFin, MesasGraficas, MostrarDemoVisor, PantallaCambioCierre, Publicidad, PubliVisor, PuertoPDA, PuertoVisor, PuntosPorCantidad, Ticket, Vendedor, VentanaVenta, verImagen, Visor, precioAuto}
            rowTicketRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTicketRow)
            Return rowTicketRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TicketDataTable = CType(MyBase.Clone,TicketDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TicketDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnBorraVisor1 = MyBase.Columns("BorraVisor1")
            Me.columnBorraVisor2 = MyBase.Columns("BorraVisor2")
            Me.columnBorraVisor3 = MyBase.Columns("BorraVisor3")
            Me.columnBorraVisor4 = MyBase.Columns("BorraVisor4")
            Me.columnBorraVisor5 = MyBase.Columns("BorraVisor5")
            Me.columnBorraVisor6 = MyBase.Columns("BorraVisor6")
            Me.columnCajaACeroCierre = MyBase.Columns("CajaACeroCierre")
            Me.columnCajon = MyBase.Columns("Cajon")
            Me.columnCambioCierre = MyBase.Columns("CambioCierre")
            Me.columnCodCajon1 = MyBase.Columns("CodCajon1")
            Me.columnCodCajon2 = MyBase.Columns("CodCajon2")
            Me.columnCodCajon3 = MyBase.Columns("CodCajon3")
            Me.columnCodCajon4 = MyBase.Columns("CodCajon4")
            Me.columnCodCajon5 = MyBase.Columns("CodCajon5")
            Me.columnCodCajon6 = MyBase.Columns("CodCajon6")
            Me.columnCodCajon7 = MyBase.Columns("CodCajon7")
            Me.columnCodCajon8 = MyBase.Columns("CodCajon8")
            Me.columnCodCajon9 = MyBase.Columns("CodCajon9")
            Me.columnCodCajon10 = MyBase.Columns("CodCajon10")
            Me.columnCorta1 = MyBase.Columns("Corta1")
            Me.columnCorta2 = MyBase.Columns("Corta2")
            Me.columnCorta3 = MyBase.Columns("Corta3")
            Me.columnCorta4 = MyBase.Columns("Corta4")
            Me.columnCortador = MyBase.Columns("Cortador")
            Me.columnDemoVisor1 = MyBase.Columns("DemoVisor1")
            Me.columnDemoVisor2 = MyBase.Columns("DemoVisor2")
            Me.columnDemoVisor3 = MyBase.Columns("DemoVisor3")
            Me.columnDemoVisor4 = MyBase.Columns("DemoVisor4")
            Me.columnDemoVisor5 = MyBase.Columns("DemoVisor5")
            Me.columnDemoVisor6 = MyBase.Columns("DemoVisor6")
            Me.columnDespedida = MyBase.Columns("Despedida")
            Me.columnDetallado = MyBase.Columns("Detallado")
            Me.columnFechaHora = MyBase.Columns("FechaHora")
            Me.columnLectorPDA = MyBase.Columns("LectorPDA")
            Me.columnLin1Visor = MyBase.Columns("Lin1Visor")
            Me.columnLin1VisorA = MyBase.Columns("Lin1VisorA")
            Me.columnLin1VisorB = MyBase.Columns("Lin1VisorB")
            Me.columnLin2Visor = MyBase.Columns("Lin2Visor")
            Me.columnLin2VisorA = MyBase.Columns("Lin2VisorA")
            Me.columnLin2VisorB = MyBase.Columns("Lin2VisorB")
            Me.columnLinea1 = MyBase.Columns("Linea1")
            Me.columnLinea2 = MyBase.Columns("Linea2")
            Me.columnLinea3 = MyBase.Columns("Linea3")
            Me.columnLinea4 = MyBase.Columns("Linea4")
            Me.columnLinea5 = MyBase.Columns("Linea5")
            Me.columnLinea6 = MyBase.Columns("Linea6")
            Me.columnLinea7 = MyBase.Columns("Linea7")
            Me.columnLinFin = MyBase.Columns("LinFin")
            Me.columnMesasGraficas = MyBase.Columns("MesasGraficas")
            Me.columnMostrarDemoVisor = MyBase.Columns("MostrarDemoVisor")
            Me.columnPantallaCambioCierre = MyBase.Columns("PantallaCambioCierre")
            Me.columnPublicidad = MyBase.Columns("Publicidad")
            Me.columnPubliVisor = MyBase.Columns("PubliVisor")
            Me.columnPuertoPDA = MyBase.Columns("PuertoPDA")
            Me.columnPuertoVisor = MyBase.Columns("PuertoVisor")
            Me.columnPuntosPorCantidad = MyBase.Columns("PuntosPorCantidad")
            Me.columnTicket = MyBase.Columns("Ticket")
            Me.columnVendedor = MyBase.Columns("Vendedor")
            Me.columnVentanaVenta = MyBase.Columns("VentanaVenta")
            Me.columnverImagen = MyBase.Columns("verImagen")
            Me.columnVisor = MyBase.Columns("Visor")
            Me.columnprecioAuto = MyBase.Columns("precioAuto")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnBorraVisor1 = New Global.System.Data.DataColumn("BorraVisor1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBorraVisor1)
            Me.columnBorraVisor2 = New Global.System.Data.DataColumn("BorraVisor2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBorraVisor2)
            Me.columnBorraVisor3 = New Global.System.Data.DataColumn("BorraVisor3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBorraVisor3)
            Me.columnBorraVisor4 = New Global.System.Data.DataColumn("BorraVisor4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBorraVisor4)
            Me.columnBorraVisor5 = New Global.System.Data.DataColumn("BorraVisor5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBorraVisor5)
            Me.columnBorraVisor6 = New Global.System.Data.DataColumn("BorraVisor6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBorraVisor6)
            Me.columnCajaACeroCierre = New Global.System.Data.DataColumn("CajaACeroCierre", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCajaACeroCierre)
            Me.columnCajon = New Global.System.Data.DataColumn("Cajon", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCajon)
            Me.columnCambioCierre = New Global.System.Data.DataColumn("CambioCierre", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCambioCierre)
            Me.columnCodCajon1 = New Global.System.Data.DataColumn("CodCajon1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon1)
            Me.columnCodCajon2 = New Global.System.Data.DataColumn("CodCajon2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon2)
            Me.columnCodCajon3 = New Global.System.Data.DataColumn("CodCajon3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon3)
            Me.columnCodCajon4 = New Global.System.Data.DataColumn("CodCajon4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon4)
            Me.columnCodCajon5 = New Global.System.Data.DataColumn("CodCajon5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon5)
            Me.columnCodCajon6 = New Global.System.Data.DataColumn("CodCajon6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon6)
            Me.columnCodCajon7 = New Global.System.Data.DataColumn("CodCajon7", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon7)
            Me.columnCodCajon8 = New Global.System.Data.DataColumn("CodCajon8", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon8)
            Me.columnCodCajon9 = New Global.System.Data.DataColumn("CodCajon9", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon9)
            Me.columnCodCajon10 = New Global.System.Data.DataColumn("CodCajon10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCajon10)
            Me.columnCorta1 = New Global.System.Data.DataColumn("Corta1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorta1)
            Me.columnCorta2 = New Global.System.Data.DataColumn("Corta2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorta2)
            Me.columnCorta3 = New Global.System.Data.DataColumn("Corta3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorta3)
            Me.columnCorta4 = New Global.System.Data.DataColumn("Corta4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorta4)
            Me.columnCortador = New Global.System.Data.DataColumn("Cortador", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCortador)
            Me.columnDemoVisor1 = New Global.System.Data.DataColumn("DemoVisor1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemoVisor1)
            Me.columnDemoVisor2 = New Global.System.Data.DataColumn("DemoVisor2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemoVisor2)
            Me.columnDemoVisor3 = New Global.System.Data.DataColumn("DemoVisor3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemoVisor3)
            Me.columnDemoVisor4 = New Global.System.Data.DataColumn("DemoVisor4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemoVisor4)
            Me.columnDemoVisor5 = New Global.System.Data.DataColumn("DemoVisor5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemoVisor5)
            Me.columnDemoVisor6 = New Global.System.Data.DataColumn("DemoVisor6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemoVisor6)
            Me.columnDespedida = New Global.System.Data.DataColumn("Despedida", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDespedida)
            Me.columnDetallado = New Global.System.Data.DataColumn("Detallado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetallado)
            Me.columnFechaHora = New Global.System.Data.DataColumn("FechaHora", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaHora)
            Me.columnLectorPDA = New Global.System.Data.DataColumn("LectorPDA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLectorPDA)
            Me.columnLin1Visor = New Global.System.Data.DataColumn("Lin1Visor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLin1Visor)
            Me.columnLin1VisorA = New Global.System.Data.DataColumn("Lin1VisorA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLin1VisorA)
            Me.columnLin1VisorB = New Global.System.Data.DataColumn("Lin1VisorB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLin1VisorB)
            Me.columnLin2Visor = New Global.System.Data.DataColumn("Lin2Visor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLin2Visor)
            Me.columnLin2VisorA = New Global.System.Data.DataColumn("Lin2VisorA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLin2VisorA)
            Me.columnLin2VisorB = New Global.System.Data.DataColumn("Lin2VisorB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLin2VisorB)
            Me.columnLinea1 = New Global.System.Data.DataColumn("Linea1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea1)
            Me.columnLinea2 = New Global.System.Data.DataColumn("Linea2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea2)
            Me.columnLinea3 = New Global.System.Data.DataColumn("Linea3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea3)
            Me.columnLinea4 = New Global.System.Data.DataColumn("Linea4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea4)
            Me.columnLinea5 = New Global.System.Data.DataColumn("Linea5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea5)
            Me.columnLinea6 = New Global.System.Data.DataColumn("Linea6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea6)
            Me.columnLinea7 = New Global.System.Data.DataColumn("Linea7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea7)
            Me.columnLinFin = New Global.System.Data.DataColumn("LinFin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinFin)
            Me.columnMesasGraficas = New Global.System.Data.DataColumn("MesasGraficas", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMesasGraficas)
            Me.columnMostrarDemoVisor = New Global.System.Data.DataColumn("MostrarDemoVisor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostrarDemoVisor)
            Me.columnPantallaCambioCierre = New Global.System.Data.DataColumn("PantallaCambioCierre", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPantallaCambioCierre)
            Me.columnPublicidad = New Global.System.Data.DataColumn("Publicidad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPublicidad)
            Me.columnPubliVisor = New Global.System.Data.DataColumn("PubliVisor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPubliVisor)
            Me.columnPuertoPDA = New Global.System.Data.DataColumn("PuertoPDA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuertoPDA)
            Me.columnPuertoVisor = New Global.System.Data.DataColumn("PuertoVisor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuertoVisor)
            Me.columnPuntosPorCantidad = New Global.System.Data.DataColumn("PuntosPorCantidad", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuntosPorCantidad)
            Me.columnTicket = New Global.System.Data.DataColumn("Ticket", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTicket)
            Me.columnVendedor = New Global.System.Data.DataColumn("Vendedor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendedor)
            Me.columnVentanaVenta = New Global.System.Data.DataColumn("VentanaVenta", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVentanaVenta)
            Me.columnverImagen = New Global.System.Data.DataColumn("verImagen", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnverImagen)
            Me.columnVisor = New Global.System.Data.DataColumn("Visor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisor)
            Me.columnprecioAuto = New Global.System.Data.DataColumn("precioAuto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioAuto)
            Me.columnBorraVisor1.Caption = "Column1"
            Me.columnBorraVisor2.Caption = "Column1"
            Me.columnBorraVisor3.Caption = "Column1"
            Me.columnBorraVisor4.Caption = "Column1"
            Me.columnBorraVisor5.Caption = "Column1"
            Me.columnBorraVisor6.Caption = "Column1"
            Me.columnCajaACeroCierre.Caption = "Column1"
            Me.columnCajon.Caption = "Column1"
            Me.columnCambioCierre.Caption = "Column1"
            Me.columnCodCajon1.Caption = "Column1"
            Me.columnCodCajon2.Caption = "Column1"
            Me.columnCodCajon3.Caption = "Column1"
            Me.columnCodCajon4.Caption = "Column1"
            Me.columnCodCajon5.Caption = "Column1"
            Me.columnCodCajon6.Caption = "Column1"
            Me.columnCodCajon7.Caption = "Column1"
            Me.columnCodCajon8.Caption = "Column1"
            Me.columnCodCajon9.Caption = "Column1"
            Me.columnCodCajon10.Caption = "Column1"
            Me.columnCorta1.Caption = "Column1"
            Me.columnCorta2.Caption = "Column1"
            Me.columnCorta3.Caption = "Column1"
            Me.columnCorta4.Caption = "Column1"
            Me.columnCortador.Caption = "Column1"
            Me.columnDemoVisor1.Caption = "Column1"
            Me.columnDemoVisor2.Caption = "Column1"
            Me.columnDemoVisor3.Caption = "Column1"
            Me.columnDemoVisor4.Caption = "Column1"
            Me.columnDemoVisor5.Caption = "Column1"
            Me.columnDemoVisor6.Caption = "Column1"
            Me.columnDespedida.Caption = "Column1"
            Me.columnDetallado.Caption = "Column1"
            Me.columnFechaHora.Caption = "Column1"
            Me.columnLectorPDA.Caption = "Column1"
            Me.columnLin1Visor.Caption = "Column1"
            Me.columnLin1VisorA.Caption = "Column1"
            Me.columnLin1VisorB.Caption = "Column1"
            Me.columnLin2Visor.Caption = "Column1"
            Me.columnLin2VisorA.Caption = "Column1"
            Me.columnLin2VisorB.Caption = "Column1"
            Me.columnLinea1.Caption = "Column1"
            Me.columnLinea2.Caption = "Column1"
            Me.columnLinea3.Caption = "Column1"
            Me.columnLinea4.Caption = "Column1"
            Me.columnLinea5.Caption = "Column1"
            Me.columnLinea6.Caption = "Column1"
            Me.columnLinFin.Caption = "Column1"
            Me.columnMesasGraficas.Caption = "Column1"
            Me.columnMostrarDemoVisor.Caption = "Column1"
            Me.columnPantallaCambioCierre.Caption = "Column1"
            Me.columnPublicidad.Caption = "Column1"
            Me.columnPubliVisor.Caption = "Column1"
            Me.columnPuertoPDA.Caption = "Column1"
            Me.columnPuertoVisor.Caption = "Column1"
            Me.columnPuntosPorCantidad.Caption = "Column1"
            Me.columnTicket.Caption = "Column1"
            Me.columnVendedor.Caption = "Column1"
            Me.columnVentanaVenta.Caption = "Column1"
            Me.columnverImagen.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTicketRow() As TicketRow
            Return CType(Me.NewRow,TicketRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TicketRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TicketRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TicketRowChangedEvent) Is Nothing) Then
                RaiseEvent TicketRowChanged(Me, New TicketRowChangeEvent(CType(e.Row,TicketRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TicketRowChangingEvent) Is Nothing) Then
                RaiseEvent TicketRowChanging(Me, New TicketRowChangeEvent(CType(e.Row,TicketRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TicketRowDeletedEvent) Is Nothing) Then
                RaiseEvent TicketRowDeleted(Me, New TicketRowChangeEvent(CType(e.Row,TicketRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TicketRowDeletingEvent) Is Nothing) Then
                RaiseEvent TicketRowDeleting(Me, New TicketRowChangeEvent(CType(e.Row,TicketRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTicketRow(ByVal row As TicketRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsConfigTPV = New dsConfigTPV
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
            attribute2.FixedValue = "TicketDataTable"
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
    Public Class TicketRow
        Inherits Global.System.Data.DataRow
        
        Private tableTicket As TicketDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTicket = CType(Me.Table,TicketDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BorraVisor1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.BorraVisor1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BorraVisor1' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.BorraVisor1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BorraVisor2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.BorraVisor2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BorraVisor2' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.BorraVisor2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BorraVisor3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.BorraVisor3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BorraVisor3' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.BorraVisor3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BorraVisor4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.BorraVisor4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BorraVisor4' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.BorraVisor4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BorraVisor5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.BorraVisor5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BorraVisor5' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.BorraVisor5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BorraVisor6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.BorraVisor6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BorraVisor6' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.BorraVisor6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CajaACeroCierre() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CajaACeroCierreColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CajaACeroCierre' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CajaACeroCierreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cajon() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CajonColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cajon' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CajonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CambioCierre() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CambioCierreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CambioCierre' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CambioCierreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CodCajon1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon1' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CodCajon1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CodCajon2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon2' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CodCajon2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CodCajon3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon3' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CodCajon3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CodCajon4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon4' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CodCajon4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CodCajon5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon5' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CodCajon5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CodCajon6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon6' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CodCajon6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon7() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CodCajon7Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon7' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CodCajon7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon8() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CodCajon8Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon8' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CodCajon8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon9() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CodCajon9Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon9' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CodCajon9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCajon10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CodCajon10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodCajon10' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CodCajon10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Corta1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Corta1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Corta1' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Corta1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Corta2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Corta2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Corta2' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Corta2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Corta3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Corta3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Corta3' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Corta3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Corta4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Corta4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Corta4' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Corta4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cortador() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.CortadorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cortador' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.CortadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DemoVisor1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.DemoVisor1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DemoVisor1' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.DemoVisor1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DemoVisor2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.DemoVisor2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DemoVisor2' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.DemoVisor2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DemoVisor3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.DemoVisor3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DemoVisor3' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.DemoVisor3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DemoVisor4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.DemoVisor4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DemoVisor4' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.DemoVisor4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DemoVisor5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.DemoVisor5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DemoVisor5' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.DemoVisor5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DemoVisor6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.DemoVisor6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DemoVisor6' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.DemoVisor6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Despedida() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.DespedidaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Despedida' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.DespedidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Detallado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.DetalladoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Detallado' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.DetalladoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaHora() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.FechaHoraColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FechaHora' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.FechaHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LectorPDA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.LectorPDAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'LectorPDA' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.LectorPDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lin1Visor() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Lin1VisorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Lin1Visor' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Lin1VisorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lin1VisorA() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Lin1VisorAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Lin1VisorA' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Lin1VisorAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lin1VisorB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Lin1VisorBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Lin1VisorB' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Lin1VisorBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lin2Visor() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Lin2VisorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Lin2Visor' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Lin2VisorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lin2VisorA() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Lin2VisorAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Lin2VisorA' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Lin2VisorAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lin2VisorB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Lin2VisorBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Lin2VisorB' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Lin2VisorBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Linea1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea1' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Linea1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Linea2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea2' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Linea2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea3() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Linea3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea3' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Linea3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea4() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Linea4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea4' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Linea4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea5() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Linea5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea5' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Linea5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea6() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Linea6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea6' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Linea6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea7() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.Linea7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea7' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.Linea7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LinFin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTicket.LinFinColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'LinFin' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.LinFinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MesasGraficas() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.MesasGraficasColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MesasGraficas' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.MesasGraficasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MostrarDemoVisor() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.MostrarDemoVisorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MostrarDemoVisor' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.MostrarDemoVisorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PantallaCambioCierre() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.PantallaCambioCierreColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PantallaCambioCierre' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.PantallaCambioCierreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Publicidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.PublicidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Publicidad' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.PublicidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PubliVisor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.PubliVisorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PubliVisor' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.PubliVisorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PuertoPDA() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.PuertoPDAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PuertoPDA' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.PuertoPDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PuertoVisor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTicket.PuertoVisorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PuertoVisor' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.PuertoVisorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PuntosPorCantidad() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.PuntosPorCantidadColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PuntosPorCantidad' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.PuntosPorCantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ticket() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.TicketColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ticket' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.TicketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vendedor() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.VendedorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Vendedor' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.VendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VentanaVenta() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.VentanaVentaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VentanaVenta' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.VentanaVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property verImagen() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.verImagenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'verImagen' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.verImagenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Visor() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.VisorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Visor' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.VisorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioAuto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTicket.precioAutoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'precioAuto' de la tabla 'Ticket' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTicket.precioAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBorraVisor1Null() As Boolean
            Return Me.IsNull(Me.tableTicket.BorraVisor1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBorraVisor1Null()
            Me(Me.tableTicket.BorraVisor1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBorraVisor2Null() As Boolean
            Return Me.IsNull(Me.tableTicket.BorraVisor2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBorraVisor2Null()
            Me(Me.tableTicket.BorraVisor2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBorraVisor3Null() As Boolean
            Return Me.IsNull(Me.tableTicket.BorraVisor3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBorraVisor3Null()
            Me(Me.tableTicket.BorraVisor3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBorraVisor4Null() As Boolean
            Return Me.IsNull(Me.tableTicket.BorraVisor4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBorraVisor4Null()
            Me(Me.tableTicket.BorraVisor4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBorraVisor5Null() As Boolean
            Return Me.IsNull(Me.tableTicket.BorraVisor5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBorraVisor5Null()
            Me(Me.tableTicket.BorraVisor5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBorraVisor6Null() As Boolean
            Return Me.IsNull(Me.tableTicket.BorraVisor6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBorraVisor6Null()
            Me(Me.tableTicket.BorraVisor6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCajaACeroCierreNull() As Boolean
            Return Me.IsNull(Me.tableTicket.CajaACeroCierreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCajaACeroCierreNull()
            Me(Me.tableTicket.CajaACeroCierreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCajonNull() As Boolean
            Return Me.IsNull(Me.tableTicket.CajonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCajonNull()
            Me(Me.tableTicket.CajonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCambioCierreNull() As Boolean
            Return Me.IsNull(Me.tableTicket.CambioCierreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCambioCierreNull()
            Me(Me.tableTicket.CambioCierreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajon1Null() As Boolean
            Return Me.IsNull(Me.tableTicket.CodCajon1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajon1Null()
            Me(Me.tableTicket.CodCajon1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajon2Null() As Boolean
            Return Me.IsNull(Me.tableTicket.CodCajon2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajon2Null()
            Me(Me.tableTicket.CodCajon2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajon3Null() As Boolean
            Return Me.IsNull(Me.tableTicket.CodCajon3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajon3Null()
            Me(Me.tableTicket.CodCajon3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajon4Null() As Boolean
            Return Me.IsNull(Me.tableTicket.CodCajon4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajon4Null()
            Me(Me.tableTicket.CodCajon4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajon5Null() As Boolean
            Return Me.IsNull(Me.tableTicket.CodCajon5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajon5Null()
            Me(Me.tableTicket.CodCajon5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajon6Null() As Boolean
            Return Me.IsNull(Me.tableTicket.CodCajon6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajon6Null()
            Me(Me.tableTicket.CodCajon6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajon7Null() As Boolean
            Return Me.IsNull(Me.tableTicket.CodCajon7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajon7Null()
            Me(Me.tableTicket.CodCajon7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajon8Null() As Boolean
            Return Me.IsNull(Me.tableTicket.CodCajon8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajon8Null()
            Me(Me.tableTicket.CodCajon8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajon9Null() As Boolean
            Return Me.IsNull(Me.tableTicket.CodCajon9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajon9Null()
            Me(Me.tableTicket.CodCajon9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCajon10Null() As Boolean
            Return Me.IsNull(Me.tableTicket.CodCajon10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCajon10Null()
            Me(Me.tableTicket.CodCajon10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorta1Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Corta1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorta1Null()
            Me(Me.tableTicket.Corta1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorta2Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Corta2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorta2Null()
            Me(Me.tableTicket.Corta2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorta3Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Corta3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorta3Null()
            Me(Me.tableTicket.Corta3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorta4Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Corta4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorta4Null()
            Me(Me.tableTicket.Corta4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCortadorNull() As Boolean
            Return Me.IsNull(Me.tableTicket.CortadorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCortadorNull()
            Me(Me.tableTicket.CortadorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDemoVisor1Null() As Boolean
            Return Me.IsNull(Me.tableTicket.DemoVisor1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDemoVisor1Null()
            Me(Me.tableTicket.DemoVisor1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDemoVisor2Null() As Boolean
            Return Me.IsNull(Me.tableTicket.DemoVisor2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDemoVisor2Null()
            Me(Me.tableTicket.DemoVisor2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDemoVisor3Null() As Boolean
            Return Me.IsNull(Me.tableTicket.DemoVisor3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDemoVisor3Null()
            Me(Me.tableTicket.DemoVisor3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDemoVisor4Null() As Boolean
            Return Me.IsNull(Me.tableTicket.DemoVisor4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDemoVisor4Null()
            Me(Me.tableTicket.DemoVisor4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDemoVisor5Null() As Boolean
            Return Me.IsNull(Me.tableTicket.DemoVisor5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDemoVisor5Null()
            Me(Me.tableTicket.DemoVisor5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDemoVisor6Null() As Boolean
            Return Me.IsNull(Me.tableTicket.DemoVisor6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDemoVisor6Null()
            Me(Me.tableTicket.DemoVisor6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDespedidaNull() As Boolean
            Return Me.IsNull(Me.tableTicket.DespedidaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDespedidaNull()
            Me(Me.tableTicket.DespedidaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDetalladoNull() As Boolean
            Return Me.IsNull(Me.tableTicket.DetalladoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDetalladoNull()
            Me(Me.tableTicket.DetalladoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaHoraNull() As Boolean
            Return Me.IsNull(Me.tableTicket.FechaHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaHoraNull()
            Me(Me.tableTicket.FechaHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLectorPDANull() As Boolean
            Return Me.IsNull(Me.tableTicket.LectorPDAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLectorPDANull()
            Me(Me.tableTicket.LectorPDAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLin1VisorNull() As Boolean
            Return Me.IsNull(Me.tableTicket.Lin1VisorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLin1VisorNull()
            Me(Me.tableTicket.Lin1VisorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLin1VisorANull() As Boolean
            Return Me.IsNull(Me.tableTicket.Lin1VisorAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLin1VisorANull()
            Me(Me.tableTicket.Lin1VisorAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLin1VisorBNull() As Boolean
            Return Me.IsNull(Me.tableTicket.Lin1VisorBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLin1VisorBNull()
            Me(Me.tableTicket.Lin1VisorBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLin2VisorNull() As Boolean
            Return Me.IsNull(Me.tableTicket.Lin2VisorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLin2VisorNull()
            Me(Me.tableTicket.Lin2VisorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLin2VisorANull() As Boolean
            Return Me.IsNull(Me.tableTicket.Lin2VisorAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLin2VisorANull()
            Me(Me.tableTicket.Lin2VisorAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLin2VisorBNull() As Boolean
            Return Me.IsNull(Me.tableTicket.Lin2VisorBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLin2VisorBNull()
            Me(Me.tableTicket.Lin2VisorBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea1Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Linea1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea1Null()
            Me(Me.tableTicket.Linea1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea2Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Linea2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea2Null()
            Me(Me.tableTicket.Linea2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea3Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Linea3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea3Null()
            Me(Me.tableTicket.Linea3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea4Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Linea4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea4Null()
            Me(Me.tableTicket.Linea4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea5Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Linea5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea5Null()
            Me(Me.tableTicket.Linea5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea6Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Linea6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea6Null()
            Me(Me.tableTicket.Linea6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea7Null() As Boolean
            Return Me.IsNull(Me.tableTicket.Linea7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea7Null()
            Me(Me.tableTicket.Linea7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinFinNull() As Boolean
            Return Me.IsNull(Me.tableTicket.LinFinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinFinNull()
            Me(Me.tableTicket.LinFinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMesasGraficasNull() As Boolean
            Return Me.IsNull(Me.tableTicket.MesasGraficasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMesasGraficasNull()
            Me(Me.tableTicket.MesasGraficasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMostrarDemoVisorNull() As Boolean
            Return Me.IsNull(Me.tableTicket.MostrarDemoVisorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMostrarDemoVisorNull()
            Me(Me.tableTicket.MostrarDemoVisorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPantallaCambioCierreNull() As Boolean
            Return Me.IsNull(Me.tableTicket.PantallaCambioCierreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPantallaCambioCierreNull()
            Me(Me.tableTicket.PantallaCambioCierreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPublicidadNull() As Boolean
            Return Me.IsNull(Me.tableTicket.PublicidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPublicidadNull()
            Me(Me.tableTicket.PublicidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPubliVisorNull() As Boolean
            Return Me.IsNull(Me.tableTicket.PubliVisorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPubliVisorNull()
            Me(Me.tableTicket.PubliVisorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPuertoPDANull() As Boolean
            Return Me.IsNull(Me.tableTicket.PuertoPDAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPuertoPDANull()
            Me(Me.tableTicket.PuertoPDAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPuertoVisorNull() As Boolean
            Return Me.IsNull(Me.tableTicket.PuertoVisorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPuertoVisorNull()
            Me(Me.tableTicket.PuertoVisorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPuntosPorCantidadNull() As Boolean
            Return Me.IsNull(Me.tableTicket.PuntosPorCantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPuntosPorCantidadNull()
            Me(Me.tableTicket.PuntosPorCantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTicketNull() As Boolean
            Return Me.IsNull(Me.tableTicket.TicketColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTicketNull()
            Me(Me.tableTicket.TicketColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVendedorNull() As Boolean
            Return Me.IsNull(Me.tableTicket.VendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVendedorNull()
            Me(Me.tableTicket.VendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVentanaVentaNull() As Boolean
            Return Me.IsNull(Me.tableTicket.VentanaVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVentanaVentaNull()
            Me(Me.tableTicket.VentanaVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsverImagenNull() As Boolean
            Return Me.IsNull(Me.tableTicket.verImagenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetverImagenNull()
            Me(Me.tableTicket.verImagenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVisorNull() As Boolean
            Return Me.IsNull(Me.tableTicket.VisorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVisorNull()
            Me(Me.tableTicket.VisorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioAutoNull() As Boolean
            Return Me.IsNull(Me.tableTicket.precioAutoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioAutoNull()
            Me(Me.tableTicket.precioAutoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ImpresorasDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTickets As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Impresoras"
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
        Public ReadOnly Property TicketsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTickets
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ImpresorasRow
            Get
                Return CType(Me.Rows(index),ImpresorasRow)
            End Get
        End Property
        
        Public Event ImpresorasRowChanging As ImpresorasRowChangeEventHandler
        
        Public Event ImpresorasRowChanged As ImpresorasRowChangeEventHandler
        
        Public Event ImpresorasRowDeleting As ImpresorasRowChangeEventHandler
        
        Public Event ImpresorasRowDeleted As ImpresorasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddImpresorasRow(ByVal row As ImpresorasRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddImpresorasRow(ByVal Tickets As String) As ImpresorasRow
            Dim rowImpresorasRow As ImpresorasRow = CType(Me.NewRow,ImpresorasRow)
            Dim columnValuesArray() As Object = New Object() {Tickets}
            rowImpresorasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowImpresorasRow)
            Return rowImpresorasRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ImpresorasDataTable = CType(MyBase.Clone,ImpresorasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ImpresorasDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTickets = MyBase.Columns("Tickets")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTickets = New Global.System.Data.DataColumn("Tickets", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTickets)
            Me.columnTickets.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewImpresorasRow() As ImpresorasRow
            Return CType(Me.NewRow,ImpresorasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ImpresorasRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ImpresorasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ImpresorasRowChangedEvent) Is Nothing) Then
                RaiseEvent ImpresorasRowChanged(Me, New ImpresorasRowChangeEvent(CType(e.Row,ImpresorasRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ImpresorasRowChangingEvent) Is Nothing) Then
                RaiseEvent ImpresorasRowChanging(Me, New ImpresorasRowChangeEvent(CType(e.Row,ImpresorasRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ImpresorasRowDeletedEvent) Is Nothing) Then
                RaiseEvent ImpresorasRowDeleted(Me, New ImpresorasRowChangeEvent(CType(e.Row,ImpresorasRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ImpresorasRowDeletingEvent) Is Nothing) Then
                RaiseEvent ImpresorasRowDeleting(Me, New ImpresorasRowChangeEvent(CType(e.Row,ImpresorasRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveImpresorasRow(ByVal row As ImpresorasRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsConfigTPV = New dsConfigTPV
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
            attribute2.FixedValue = "ImpresorasDataTable"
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
    Public Class ImpresorasRow
        Inherits Global.System.Data.DataRow
        
        Private tableImpresoras As ImpresorasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableImpresoras = CType(Me.Table,ImpresorasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tickets() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpresoras.TicketsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Tickets' de la tabla 'Impresoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresoras.TicketsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTicketsNull() As Boolean
            Return Me.IsNull(Me.tableImpresoras.TicketsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTicketsNull()
            Me(Me.tableImpresoras.TicketsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class precioAutoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnprecioAuto As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "precioAuto"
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
        Public ReadOnly Property precioAutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioAuto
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As precioAutoRow
            Get
                Return CType(Me.Rows(index),precioAutoRow)
            End Get
        End Property
        
        Public Event precioAutoRowChanging As precioAutoRowChangeEventHandler
        
        Public Event precioAutoRowChanged As precioAutoRowChangeEventHandler
        
        Public Event precioAutoRowDeleting As precioAutoRowChangeEventHandler
        
        Public Event precioAutoRowDeleted As precioAutoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddprecioAutoRow(ByVal row As precioAutoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddprecioAutoRow(ByVal precioAuto As Boolean) As precioAutoRow
            Dim rowprecioAutoRow As precioAutoRow = CType(Me.NewRow,precioAutoRow)
            Dim columnValuesArray() As Object = New Object() {precioAuto}
            rowprecioAutoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowprecioAutoRow)
            Return rowprecioAutoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As precioAutoDataTable = CType(MyBase.Clone,precioAutoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New precioAutoDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnprecioAuto = MyBase.Columns("precioAuto")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnprecioAuto = New Global.System.Data.DataColumn("precioAuto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioAuto)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewprecioAutoRow() As precioAutoRow
            Return CType(Me.NewRow,precioAutoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New precioAutoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(precioAutoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.precioAutoRowChangedEvent) Is Nothing) Then
                RaiseEvent precioAutoRowChanged(Me, New precioAutoRowChangeEvent(CType(e.Row,precioAutoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.precioAutoRowChangingEvent) Is Nothing) Then
                RaiseEvent precioAutoRowChanging(Me, New precioAutoRowChangeEvent(CType(e.Row,precioAutoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.precioAutoRowDeletedEvent) Is Nothing) Then
                RaiseEvent precioAutoRowDeleted(Me, New precioAutoRowChangeEvent(CType(e.Row,precioAutoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.precioAutoRowDeletingEvent) Is Nothing) Then
                RaiseEvent precioAutoRowDeleting(Me, New precioAutoRowChangeEvent(CType(e.Row,precioAutoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveprecioAutoRow(ByVal row As precioAutoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsConfigTPV = New dsConfigTPV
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
            attribute2.FixedValue = "precioAutoDataTable"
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
    Public Class precioAutoRow
        Inherits Global.System.Data.DataRow
        
        Private tableprecioAuto As precioAutoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableprecioAuto = CType(Me.Table,precioAutoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioAuto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableprecioAuto.precioAutoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'precioAuto' de la tabla 'precioAuto' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableprecioAuto.precioAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioAutoNull() As Boolean
            Return Me.IsNull(Me.tableprecioAuto.precioAutoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioAutoNull()
            Me(Me.tableprecioAuto.precioAutoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CajonRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CajonRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CajonRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CajonRow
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
    Public Class TicketRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TicketRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TicketRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TicketRow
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
    Public Class ImpresorasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ImpresorasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ImpresorasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ImpresorasRow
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
    Public Class precioAutoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As precioAutoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As precioAutoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As precioAutoRow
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
