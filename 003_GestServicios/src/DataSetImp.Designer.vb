Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSetImp"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class DataSetImp
    Inherits Global.System.Data.DataSet

    Private tableFactura As FacturaDataTable

    Private tableDetalleFactura As DetalleFacturaDataTable

    Private tableVencimientos As VencimientosDataTable

    Private tableCabecera As CabeceraDataTable

    Private tableFichaCliente As FichaClienteDataTable

    Private tableStock As StockDataTable

    Private tableListado As ListadoDataTable

    Private tableCondicionesListado As CondicionesListadoDataTable

    Private tableRemesa As RemesaDataTable

    Private tableResumenMensual As ResumenMensualDataTable

    Private tableCondiciones2 As Condiciones2DataTable

    Private tableOperarios As OperariosDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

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

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Factura")) Is Nothing) Then
                MyBase.Tables.Add(New FacturaDataTable(ds.Tables("Factura")))
            End If
            If (Not (ds.Tables("DetalleFactura")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleFacturaDataTable(ds.Tables("DetalleFactura")))
            End If
            If (Not (ds.Tables("Vencimientos")) Is Nothing) Then
                MyBase.Tables.Add(New VencimientosDataTable(ds.Tables("Vencimientos")))
            End If
            If (Not (ds.Tables("Cabecera")) Is Nothing) Then
                MyBase.Tables.Add(New CabeceraDataTable(ds.Tables("Cabecera")))
            End If
            If (Not (ds.Tables("FichaCliente")) Is Nothing) Then
                MyBase.Tables.Add(New FichaClienteDataTable(ds.Tables("FichaCliente")))
            End If
            If (Not (ds.Tables("Stock")) Is Nothing) Then
                MyBase.Tables.Add(New StockDataTable(ds.Tables("Stock")))
            End If
            If (Not (ds.Tables("Listado")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoDataTable(ds.Tables("Listado")))
            End If
            If (Not (ds.Tables("CondicionesListado")) Is Nothing) Then
                MyBase.Tables.Add(New CondicionesListadoDataTable(ds.Tables("CondicionesListado")))
            End If
            If (Not (ds.Tables("Remesa")) Is Nothing) Then
                MyBase.Tables.Add(New RemesaDataTable(ds.Tables("Remesa")))
            End If
            If (Not (ds.Tables("ResumenMensual")) Is Nothing) Then
                MyBase.Tables.Add(New ResumenMensualDataTable(ds.Tables("ResumenMensual")))
            End If
            If (Not (ds.Tables("Condiciones2")) Is Nothing) Then
                MyBase.Tables.Add(New Condiciones2DataTable(ds.Tables("Condiciones2")))
            End If
            If (Not (ds.Tables("Operarios")) Is Nothing) Then
                MyBase.Tables.Add(New OperariosDataTable(ds.Tables("Operarios")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub


    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Factura() As FacturaDataTable
        Get
            Return Me.tableFactura
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DetalleFactura() As DetalleFacturaDataTable
        Get
            Return Me.tableDetalleFactura
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Vencimientos() As VencimientosDataTable
        Get
            Return Me.tableVencimientos
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Cabecera() As CabeceraDataTable
        Get
            Return Me.tableCabecera
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property FichaCliente() As FichaClienteDataTable
        Get
            Return Me.tableFichaCliente
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Stock() As StockDataTable
        Get
            Return Me.tableStock
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Listado() As ListadoDataTable
        Get
            Return Me.tableListado
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CondicionesListado() As CondicionesListadoDataTable
        Get
            Return Me.tableCondicionesListado
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Remesa() As RemesaDataTable
        Get
            Return Me.tableRemesa
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ResumenMensual() As ResumenMensualDataTable
        Get
            Return Me.tableResumenMensual
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Condiciones2() As Condiciones2DataTable
        Get
            Return Me.tableCondiciones2
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Operarios() As OperariosDataTable
        Get
            Return Me.tableOperarios
        End Get
    End Property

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


    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSetImp = CType(MyBase.Clone, DataSetImp)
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

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Factura")) Is Nothing) Then
                MyBase.Tables.Add(New FacturaDataTable(ds.Tables("Factura")))
            End If
            If (Not (ds.Tables("DetalleFactura")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleFacturaDataTable(ds.Tables("DetalleFactura")))
            End If
            If (Not (ds.Tables("Vencimientos")) Is Nothing) Then
                MyBase.Tables.Add(New VencimientosDataTable(ds.Tables("Vencimientos")))
            End If
            If (Not (ds.Tables("Cabecera")) Is Nothing) Then
                MyBase.Tables.Add(New CabeceraDataTable(ds.Tables("Cabecera")))
            End If
            If (Not (ds.Tables("FichaCliente")) Is Nothing) Then
                MyBase.Tables.Add(New FichaClienteDataTable(ds.Tables("FichaCliente")))
            End If
            If (Not (ds.Tables("Stock")) Is Nothing) Then
                MyBase.Tables.Add(New StockDataTable(ds.Tables("Stock")))
            End If
            If (Not (ds.Tables("Listado")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoDataTable(ds.Tables("Listado")))
            End If
            If (Not (ds.Tables("CondicionesListado")) Is Nothing) Then
                MyBase.Tables.Add(New CondicionesListadoDataTable(ds.Tables("CondicionesListado")))
            End If
            If (Not (ds.Tables("Remesa")) Is Nothing) Then
                MyBase.Tables.Add(New RemesaDataTable(ds.Tables("Remesa")))
            End If
            If (Not (ds.Tables("ResumenMensual")) Is Nothing) Then
                MyBase.Tables.Add(New ResumenMensualDataTable(ds.Tables("ResumenMensual")))
            End If
            If (Not (ds.Tables("Condiciones2")) Is Nothing) Then
                MyBase.Tables.Add(New Condiciones2DataTable(ds.Tables("Condiciones2")))
            End If
            If (Not (ds.Tables("Operarios")) Is Nothing) Then
                MyBase.Tables.Add(New OperariosDataTable(ds.Tables("Operarios")))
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

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
   Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableFactura = CType(MyBase.Tables("Factura"), FacturaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFactura) Is Nothing) Then
                Me.tableFactura.InitVars()
            End If
        End If
        Me.tableDetalleFactura = CType(MyBase.Tables("DetalleFactura"), DetalleFacturaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDetalleFactura) Is Nothing) Then
                Me.tableDetalleFactura.InitVars()
            End If
        End If
        Me.tableVencimientos = CType(MyBase.Tables("Vencimientos"), VencimientosDataTable)
        If (initTable = True) Then
            If (Not (Me.tableVencimientos) Is Nothing) Then
                Me.tableVencimientos.InitVars()
            End If
        End If
        Me.tableCabecera = CType(MyBase.Tables("Cabecera"), CabeceraDataTable)
        If (initTable = True) Then
            If (Not (Me.tableCabecera) Is Nothing) Then
                Me.tableCabecera.InitVars()
            End If
        End If
        Me.tableFichaCliente = CType(MyBase.Tables("FichaCliente"), FichaClienteDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFichaCliente) Is Nothing) Then
                Me.tableFichaCliente.InitVars()
            End If
        End If
        Me.tableStock = CType(MyBase.Tables("Stock"), StockDataTable)
        If (initTable = True) Then
            If (Not (Me.tableStock) Is Nothing) Then
                Me.tableStock.InitVars()
            End If
        End If
        Me.tableListado = CType(MyBase.Tables("Listado"), ListadoDataTable)
        If (initTable = True) Then
            If (Not (Me.tableListado) Is Nothing) Then
                Me.tableListado.InitVars()
            End If
        End If
        Me.tableCondicionesListado = CType(MyBase.Tables("CondicionesListado"), CondicionesListadoDataTable)
        If (initTable = True) Then
            If (Not (Me.tableCondicionesListado) Is Nothing) Then
                Me.tableCondicionesListado.InitVars()
            End If
        End If
        Me.tableRemesa = CType(MyBase.Tables("Remesa"), RemesaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableRemesa) Is Nothing) Then
                Me.tableRemesa.InitVars()
            End If
        End If
        Me.tableResumenMensual = CType(MyBase.Tables("ResumenMensual"), ResumenMensualDataTable)
        If (initTable = True) Then
            If (Not (Me.tableResumenMensual) Is Nothing) Then
                Me.tableResumenMensual.InitVars()
            End If
        End If
        Me.tableCondiciones2 = CType(MyBase.Tables("Condiciones2"), Condiciones2DataTable)
        If (initTable = True) Then
            If (Not (Me.tableCondiciones2) Is Nothing) Then
                Me.tableCondiciones2.InitVars()
            End If
        End If
        Me.tableOperarios = CType(MyBase.Tables("Operarios"), OperariosDataTable)
        If (initTable = True) Then
            If (Not (Me.tableOperarios) Is Nothing) Then
                Me.tableOperarios.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "DataSetImp"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSetImp.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFactura = New FacturaDataTable()
        MyBase.Tables.Add(Me.tableFactura)
        Me.tableDetalleFactura = New DetalleFacturaDataTable()
        MyBase.Tables.Add(Me.tableDetalleFactura)
        Me.tableVencimientos = New VencimientosDataTable()
        MyBase.Tables.Add(Me.tableVencimientos)
        Me.tableCabecera = New CabeceraDataTable()
        MyBase.Tables.Add(Me.tableCabecera)
        Me.tableFichaCliente = New FichaClienteDataTable()
        MyBase.Tables.Add(Me.tableFichaCliente)
        Me.tableStock = New StockDataTable()
        MyBase.Tables.Add(Me.tableStock)
        Me.tableListado = New ListadoDataTable()
        MyBase.Tables.Add(Me.tableListado)
        Me.tableCondicionesListado = New CondicionesListadoDataTable()
        MyBase.Tables.Add(Me.tableCondicionesListado)
        Me.tableRemesa = New RemesaDataTable()
        MyBase.Tables.Add(Me.tableRemesa)
        Me.tableResumenMensual = New ResumenMensualDataTable()
        MyBase.Tables.Add(Me.tableResumenMensual)
        Me.tableCondiciones2 = New Condiciones2DataTable()
        MyBase.Tables.Add(Me.tableCondiciones2)
        Me.tableOperarios = New OperariosDataTable()
        MyBase.Tables.Add(Me.tableOperarios)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeFactura() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeDetalleFactura() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeVencimientos() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCabecera() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeFichaCliente() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeStock() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeListado() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCondicionesListado() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeRemesa() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeResumenMensual() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCondiciones2() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeOperarios() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSetImp = New DataSetImp()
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

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class FacturaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnCodigo As Global.System.Data.DataColumn

        Private columnCliente As Global.System.Data.DataColumn

        Private columnNomCli As Global.System.Data.DataColumn

        Private columnCIF As Global.System.Data.DataColumn

        Private columnDireccion As Global.System.Data.DataColumn

        Private columnCP As Global.System.Data.DataColumn

        Private columnPoblacion As Global.System.Data.DataColumn

        Private columnProvincia As Global.System.Data.DataColumn

        Private columnPais As Global.System.Data.DataColumn

        Private columnFecha As Global.System.Data.DataColumn

        Private columnBaseImponible As Global.System.Data.DataColumn

        Private columnIVA As Global.System.Data.DataColumn

        Private columnCuotaiva As Global.System.Data.DataColumn

        Private columnTotal As Global.System.Data.DataColumn

        Private columnFpago As Global.System.Data.DataColumn

        Private columnCPago As Global.System.Data.DataColumn

        Private columnDPago As Global.System.Data.DataColumn

        Private columnEntidad As Global.System.Data.DataColumn

        Private columnOficina As Global.System.Data.DataColumn

        Private columnDC As Global.System.Data.DataColumn

        Private columnCuenta As Global.System.Data.DataColumn

        Private columnObservaciones As Global.System.Data.DataColumn

        Private columnDescuento As Global.System.Data.DataColumn

        Private columnDescuento2 As Global.System.Data.DataColumn

        Private columnNombreDto1 As Global.System.Data.DataColumn

        Private columnNombreDto2 As Global.System.Data.DataColumn

        Private columnRetencion As Global.System.Data.DataColumn

        Private columnCuotaRetencion As Global.System.Data.DataColumn

        Private columnValorRecargo As Global.System.Data.DataColumn

        Private columnRecargo As Global.System.Data.DataColumn

        Private columnCodigoCliente As Global.System.Data.DataColumn

        Private columnProforma As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Factura"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CodigoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCliente
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NomCliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomCli
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CIFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCIF
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DireccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDireccion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCP
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PoblacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoblacion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ProvinciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProvincia
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPais
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BaseImponibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseImponible
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIVA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CuotaivaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuotaiva
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FpagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFpago
            End Get
        End Property

        Public Event FacturaRowChanging As FacturaRowChangeEventHandler

        Public Event FacturaRowChanged As FacturaRowChangeEventHandler

        Public Event FacturaRowDeleting As FacturaRowChangeEventHandler

        Public Event FacturaRowDeleted As FacturaRowChangeEventHandler

    End Class

End Class
