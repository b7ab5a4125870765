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
 Global.System.Xml.Serialization.XmlRootAttribute("DatosImp"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DatosImp
    Inherits Global.System.Data.DataSet
    
    Private tableDetallePedido As DetallePedidoDataTable
    
    Private tablePedido As PedidoDataTable
    
    Private tableAlbaran As AlbaranDataTable
    
    Private tableDetalleAlbaran As DetalleAlbaranDataTable
    
    Private tableFactura As FacturaDataTable
    
    Private tableDetalleFactura As DetalleFacturaDataTable
    
    Private tableVencimientos As VencimientosDataTable
    
    Private tableOrdenes As OrdenesDataTable
    
    Private tableResumenOrden As ResumenOrdenDataTable
    
    Private tablePresupuesto As PresupuestoDataTable
    
    Private tableDetallePresupuesto As DetallePresupuestoDataTable
    
    Private tableVencimientos3 As Vencimientos3DataTable
    
    Private tableTotalVencim As TotalVencimDataTable
    
    Private tableRecibo As ReciboDataTable
    
    Private tableRemesa As RemesaDataTable
    
    Private tableResumenHoras As ResumenHorasDataTable
    
    Private tableDesgloseHoras As DesgloseHorasDataTable
    
    Private tableResumenSuplementos As ResumenSuplementosDataTable
    
    Private tableListadoFacturasClientes As ListadoFacturasClientesDataTable
    
    Private tableListadoArticulos As ListadoArticulosDataTable
    
    Private tableListadoClientes As ListadoClientesDataTable
    
    Private tableFichaClientes As FichaClientesDataTable
    
    Private tableContactos As ContactosDataTable
    
    Private tableDatosFinancieros As DatosFinancierosDataTable
    
    Private tableFichaProveedor As FichaProveedorDataTable
    
    Private tableContactosProveedor As ContactosProveedorDataTable
    
    Private tableListadoProveedores As ListadoProveedoresDataTable
    
    Private tableCabecera As CabeceraDataTable
    
    Private tableTotalesOrden As TotalesOrdenDataTable
    
    Private tableListadoReferencias As ListadoReferenciasDataTable
    
    Private tableNumerosSerie As NumerosSerieDataTable
    
    Private tableCondiciones As CondicionesDataTable
    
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
            If (Not (ds.Tables("DetallePedido")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePedidoDataTable(ds.Tables("DetallePedido")))
            End If
            If (Not (ds.Tables("Pedido")) Is Nothing) Then
                MyBase.Tables.Add(New PedidoDataTable(ds.Tables("Pedido")))
            End If
            If (Not (ds.Tables("Albaran")) Is Nothing) Then
                MyBase.Tables.Add(New AlbaranDataTable(ds.Tables("Albaran")))
            End If
            If (Not (ds.Tables("DetalleAlbaran")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleAlbaranDataTable(ds.Tables("DetalleAlbaran")))
            End If
            If (Not (ds.Tables("Factura")) Is Nothing) Then
                MyBase.Tables.Add(New FacturaDataTable(ds.Tables("Factura")))
            End If
            If (Not (ds.Tables("DetalleFactura")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleFacturaDataTable(ds.Tables("DetalleFactura")))
            End If
            If (Not (ds.Tables("Vencimientos")) Is Nothing) Then
                MyBase.Tables.Add(New VencimientosDataTable(ds.Tables("Vencimientos")))
            End If
            If (Not (ds.Tables("Ordenes")) Is Nothing) Then
                MyBase.Tables.Add(New OrdenesDataTable(ds.Tables("Ordenes")))
            End If
            If (Not (ds.Tables("ResumenOrden")) Is Nothing) Then
                MyBase.Tables.Add(New ResumenOrdenDataTable(ds.Tables("ResumenOrden")))
            End If
            If (Not (ds.Tables("Presupuesto")) Is Nothing) Then
                MyBase.Tables.Add(New PresupuestoDataTable(ds.Tables("Presupuesto")))
            End If
            If (Not (ds.Tables("DetallePresupuesto")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePresupuestoDataTable(ds.Tables("DetallePresupuesto")))
            End If
            If (Not (ds.Tables("Vencimientos3")) Is Nothing) Then
                MyBase.Tables.Add(New Vencimientos3DataTable(ds.Tables("Vencimientos3")))
            End If
            If (Not (ds.Tables("TotalVencim")) Is Nothing) Then
                MyBase.Tables.Add(New TotalVencimDataTable(ds.Tables("TotalVencim")))
            End If
            If (Not (ds.Tables("Recibo")) Is Nothing) Then
                MyBase.Tables.Add(New ReciboDataTable(ds.Tables("Recibo")))
            End If
            If (Not (ds.Tables("Remesa")) Is Nothing) Then
                MyBase.Tables.Add(New RemesaDataTable(ds.Tables("Remesa")))
            End If
            If (Not (ds.Tables("ResumenHoras")) Is Nothing) Then
                MyBase.Tables.Add(New ResumenHorasDataTable(ds.Tables("ResumenHoras")))
            End If
            If (Not (ds.Tables("DesgloseHoras")) Is Nothing) Then
                MyBase.Tables.Add(New DesgloseHorasDataTable(ds.Tables("DesgloseHoras")))
            End If
            If (Not (ds.Tables("ResumenSuplementos")) Is Nothing) Then
                MyBase.Tables.Add(New ResumenSuplementosDataTable(ds.Tables("ResumenSuplementos")))
            End If
            If (Not (ds.Tables("ListadoFacturasClientes")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoFacturasClientesDataTable(ds.Tables("ListadoFacturasClientes")))
            End If
            If (Not (ds.Tables("ListadoArticulos")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoArticulosDataTable(ds.Tables("ListadoArticulos")))
            End If
            If (Not (ds.Tables("ListadoClientes")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoClientesDataTable(ds.Tables("ListadoClientes")))
            End If
            If (Not (ds.Tables("FichaClientes")) Is Nothing) Then
                MyBase.Tables.Add(New FichaClientesDataTable(ds.Tables("FichaClientes")))
            End If
            If (Not (ds.Tables("Contactos")) Is Nothing) Then
                MyBase.Tables.Add(New ContactosDataTable(ds.Tables("Contactos")))
            End If
            If (Not (ds.Tables("DatosFinancieros")) Is Nothing) Then
                MyBase.Tables.Add(New DatosFinancierosDataTable(ds.Tables("DatosFinancieros")))
            End If
            If (Not (ds.Tables("FichaProveedor")) Is Nothing) Then
                MyBase.Tables.Add(New FichaProveedorDataTable(ds.Tables("FichaProveedor")))
            End If
            If (Not (ds.Tables("ContactosProveedor")) Is Nothing) Then
                MyBase.Tables.Add(New ContactosProveedorDataTable(ds.Tables("ContactosProveedor")))
            End If
            If (Not (ds.Tables("ListadoProveedores")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoProveedoresDataTable(ds.Tables("ListadoProveedores")))
            End If
            If (Not (ds.Tables("Cabecera")) Is Nothing) Then
                MyBase.Tables.Add(New CabeceraDataTable(ds.Tables("Cabecera")))
            End If
            If (Not (ds.Tables("TotalesOrden")) Is Nothing) Then
                MyBase.Tables.Add(New TotalesOrdenDataTable(ds.Tables("TotalesOrden")))
            End If
            If (Not (ds.Tables("ListadoReferencias")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoReferenciasDataTable(ds.Tables("ListadoReferencias")))
            End If
            If (Not (ds.Tables("NumerosSerie")) Is Nothing) Then
                MyBase.Tables.Add(New NumerosSerieDataTable(ds.Tables("NumerosSerie")))
            End If
            If (Not (ds.Tables("Condiciones")) Is Nothing) Then
                MyBase.Tables.Add(New CondicionesDataTable(ds.Tables("Condiciones")))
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
    Public ReadOnly Property DetallePedido() As DetallePedidoDataTable
        Get
            Return Me.tableDetallePedido
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Pedido() As PedidoDataTable
        Get
            Return Me.tablePedido
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Albaran() As AlbaranDataTable
        Get
            Return Me.tableAlbaran
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DetalleAlbaran() As DetalleAlbaranDataTable
        Get
            Return Me.tableDetalleAlbaran
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Factura() As FacturaDataTable
        Get
            Return Me.tableFactura
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DetalleFactura() As DetalleFacturaDataTable
        Get
            Return Me.tableDetalleFactura
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Vencimientos() As VencimientosDataTable
        Get
            Return Me.tableVencimientos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Ordenes() As OrdenesDataTable
        Get
            Return Me.tableOrdenes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResumenOrden() As ResumenOrdenDataTable
        Get
            Return Me.tableResumenOrden
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Presupuesto() As PresupuestoDataTable
        Get
            Return Me.tablePresupuesto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DetallePresupuesto() As DetallePresupuestoDataTable
        Get
            Return Me.tableDetallePresupuesto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Vencimientos3() As Vencimientos3DataTable
        Get
            Return Me.tableVencimientos3
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TotalVencim() As TotalVencimDataTable
        Get
            Return Me.tableTotalVencim
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Recibo() As ReciboDataTable
        Get
            Return Me.tableRecibo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Remesa() As RemesaDataTable
        Get
            Return Me.tableRemesa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResumenHoras() As ResumenHorasDataTable
        Get
            Return Me.tableResumenHoras
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DesgloseHoras() As DesgloseHorasDataTable
        Get
            Return Me.tableDesgloseHoras
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResumenSuplementos() As ResumenSuplementosDataTable
        Get
            Return Me.tableResumenSuplementos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoFacturasClientes() As ListadoFacturasClientesDataTable
        Get
            Return Me.tableListadoFacturasClientes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoArticulos() As ListadoArticulosDataTable
        Get
            Return Me.tableListadoArticulos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoClientes() As ListadoClientesDataTable
        Get
            Return Me.tableListadoClientes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FichaClientes() As FichaClientesDataTable
        Get
            Return Me.tableFichaClientes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Contactos() As ContactosDataTable
        Get
            Return Me.tableContactos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatosFinancieros() As DatosFinancierosDataTable
        Get
            Return Me.tableDatosFinancieros
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FichaProveedor() As FichaProveedorDataTable
        Get
            Return Me.tableFichaProveedor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ContactosProveedor() As ContactosProveedorDataTable
        Get
            Return Me.tableContactosProveedor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoProveedores() As ListadoProveedoresDataTable
        Get
            Return Me.tableListadoProveedores
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cabecera() As CabeceraDataTable
        Get
            Return Me.tableCabecera
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TotalesOrden() As TotalesOrdenDataTable
        Get
            Return Me.tableTotalesOrden
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoReferencias() As ListadoReferenciasDataTable
        Get
            Return Me.tableListadoReferencias
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NumerosSerie() As NumerosSerieDataTable
        Get
            Return Me.tableNumerosSerie
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Condiciones() As CondicionesDataTable
        Get
            Return Me.tableCondiciones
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
        Dim cln As DatosImp = CType(MyBase.Clone,DatosImp)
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
    
End Class
