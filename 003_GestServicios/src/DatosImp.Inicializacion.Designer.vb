Partial Public Class DatosImp
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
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
        Me.tableDetallePedido = CType(MyBase.Tables("DetallePedido"),DetallePedidoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePedido) Is Nothing) Then
                Me.tableDetallePedido.InitVars
            End If
        End If
        Me.tablePedido = CType(MyBase.Tables("Pedido"),PedidoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePedido) Is Nothing) Then
                Me.tablePedido.InitVars
            End If
        End If
        Me.tableAlbaran = CType(MyBase.Tables("Albaran"),AlbaranDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlbaran) Is Nothing) Then
                Me.tableAlbaran.InitVars
            End If
        End If
        Me.tableDetalleAlbaran = CType(MyBase.Tables("DetalleAlbaran"),DetalleAlbaranDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleAlbaran) Is Nothing) Then
                Me.tableDetalleAlbaran.InitVars
            End If
        End If
        Me.tableFactura = CType(MyBase.Tables("Factura"),FacturaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFactura) Is Nothing) Then
                Me.tableFactura.InitVars
            End If
        End If
        Me.tableDetalleFactura = CType(MyBase.Tables("DetalleFactura"),DetalleFacturaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleFactura) Is Nothing) Then
                Me.tableDetalleFactura.InitVars
            End If
        End If
        Me.tableVencimientos = CType(MyBase.Tables("Vencimientos"),VencimientosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVencimientos) Is Nothing) Then
                Me.tableVencimientos.InitVars
            End If
        End If
        Me.tableOrdenes = CType(MyBase.Tables("Ordenes"),OrdenesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrdenes) Is Nothing) Then
                Me.tableOrdenes.InitVars
            End If
        End If
        Me.tableResumenOrden = CType(MyBase.Tables("ResumenOrden"),ResumenOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenOrden) Is Nothing) Then
                Me.tableResumenOrden.InitVars
            End If
        End If
        Me.tablePresupuesto = CType(MyBase.Tables("Presupuesto"),PresupuestoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePresupuesto) Is Nothing) Then
                Me.tablePresupuesto.InitVars
            End If
        End If
        Me.tableDetallePresupuesto = CType(MyBase.Tables("DetallePresupuesto"),DetallePresupuestoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePresupuesto) Is Nothing) Then
                Me.tableDetallePresupuesto.InitVars
            End If
        End If
        Me.tableVencimientos3 = CType(MyBase.Tables("Vencimientos3"),Vencimientos3DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVencimientos3) Is Nothing) Then
                Me.tableVencimientos3.InitVars
            End If
        End If
        Me.tableTotalVencim = CType(MyBase.Tables("TotalVencim"),TotalVencimDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTotalVencim) Is Nothing) Then
                Me.tableTotalVencim.InitVars
            End If
        End If
        Me.tableRecibo = CType(MyBase.Tables("Recibo"),ReciboDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecibo) Is Nothing) Then
                Me.tableRecibo.InitVars
            End If
        End If
        Me.tableRemesa = CType(MyBase.Tables("Remesa"),RemesaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRemesa) Is Nothing) Then
                Me.tableRemesa.InitVars
            End If
        End If
        Me.tableResumenHoras = CType(MyBase.Tables("ResumenHoras"),ResumenHorasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenHoras) Is Nothing) Then
                Me.tableResumenHoras.InitVars
            End If
        End If
        Me.tableDesgloseHoras = CType(MyBase.Tables("DesgloseHoras"),DesgloseHorasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDesgloseHoras) Is Nothing) Then
                Me.tableDesgloseHoras.InitVars
            End If
        End If
        Me.tableResumenSuplementos = CType(MyBase.Tables("ResumenSuplementos"),ResumenSuplementosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenSuplementos) Is Nothing) Then
                Me.tableResumenSuplementos.InitVars
            End If
        End If
        Me.tableListadoFacturasClientes = CType(MyBase.Tables("ListadoFacturasClientes"),ListadoFacturasClientesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoFacturasClientes) Is Nothing) Then
                Me.tableListadoFacturasClientes.InitVars
            End If
        End If
        Me.tableListadoArticulos = CType(MyBase.Tables("ListadoArticulos"),ListadoArticulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoArticulos) Is Nothing) Then
                Me.tableListadoArticulos.InitVars
            End If
        End If
        Me.tableListadoClientes = CType(MyBase.Tables("ListadoClientes"),ListadoClientesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoClientes) Is Nothing) Then
                Me.tableListadoClientes.InitVars
            End If
        End If
        Me.tableFichaClientes = CType(MyBase.Tables("FichaClientes"),FichaClientesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFichaClientes) Is Nothing) Then
                Me.tableFichaClientes.InitVars
            End If
        End If
        Me.tableContactos = CType(MyBase.Tables("Contactos"),ContactosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableContactos) Is Nothing) Then
                Me.tableContactos.InitVars
            End If
        End If
        Me.tableDatosFinancieros = CType(MyBase.Tables("DatosFinancieros"),DatosFinancierosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatosFinancieros) Is Nothing) Then
                Me.tableDatosFinancieros.InitVars
            End If
        End If
        Me.tableFichaProveedor = CType(MyBase.Tables("FichaProveedor"),FichaProveedorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFichaProveedor) Is Nothing) Then
                Me.tableFichaProveedor.InitVars
            End If
        End If
        Me.tableContactosProveedor = CType(MyBase.Tables("ContactosProveedor"),ContactosProveedorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableContactosProveedor) Is Nothing) Then
                Me.tableContactosProveedor.InitVars
            End If
        End If
        Me.tableListadoProveedores = CType(MyBase.Tables("ListadoProveedores"),ListadoProveedoresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoProveedores) Is Nothing) Then
                Me.tableListadoProveedores.InitVars
            End If
        End If
        Me.tableCabecera = CType(MyBase.Tables("Cabecera"),CabeceraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCabecera) Is Nothing) Then
                Me.tableCabecera.InitVars
            End If
        End If
        Me.tableTotalesOrden = CType(MyBase.Tables("TotalesOrden"),TotalesOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTotalesOrden) Is Nothing) Then
                Me.tableTotalesOrden.InitVars
            End If
        End If
        Me.tableListadoReferencias = CType(MyBase.Tables("ListadoReferencias"),ListadoReferenciasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoReferencias) Is Nothing) Then
                Me.tableListadoReferencias.InitVars
            End If
        End If
        Me.tableNumerosSerie = CType(MyBase.Tables("NumerosSerie"),NumerosSerieDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNumerosSerie) Is Nothing) Then
                Me.tableNumerosSerie.InitVars
            End If
        End If
        Me.tableCondiciones = CType(MyBase.Tables("Condiciones"),CondicionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCondiciones) Is Nothing) Then
                Me.tableCondiciones.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DatosImp"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DatosImp.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDetallePedido = New DetallePedidoDataTable()
        MyBase.Tables.Add(Me.tableDetallePedido)
        Me.tablePedido = New PedidoDataTable()
        MyBase.Tables.Add(Me.tablePedido)
        Me.tableAlbaran = New AlbaranDataTable()
        MyBase.Tables.Add(Me.tableAlbaran)
        Me.tableDetalleAlbaran = New DetalleAlbaranDataTable()
        MyBase.Tables.Add(Me.tableDetalleAlbaran)
        Me.tableFactura = New FacturaDataTable()
        MyBase.Tables.Add(Me.tableFactura)
        Me.tableDetalleFactura = New DetalleFacturaDataTable()
        MyBase.Tables.Add(Me.tableDetalleFactura)
        Me.tableVencimientos = New VencimientosDataTable()
        MyBase.Tables.Add(Me.tableVencimientos)
        Me.tableOrdenes = New OrdenesDataTable()
        MyBase.Tables.Add(Me.tableOrdenes)
        Me.tableResumenOrden = New ResumenOrdenDataTable()
        MyBase.Tables.Add(Me.tableResumenOrden)
        Me.tablePresupuesto = New PresupuestoDataTable()
        MyBase.Tables.Add(Me.tablePresupuesto)
        Me.tableDetallePresupuesto = New DetallePresupuestoDataTable()
        MyBase.Tables.Add(Me.tableDetallePresupuesto)
        Me.tableVencimientos3 = New Vencimientos3DataTable()
        MyBase.Tables.Add(Me.tableVencimientos3)
        Me.tableTotalVencim = New TotalVencimDataTable()
        MyBase.Tables.Add(Me.tableTotalVencim)
        Me.tableRecibo = New ReciboDataTable()
        MyBase.Tables.Add(Me.tableRecibo)
        Me.tableRemesa = New RemesaDataTable()
        MyBase.Tables.Add(Me.tableRemesa)
        Me.tableResumenHoras = New ResumenHorasDataTable()
        MyBase.Tables.Add(Me.tableResumenHoras)
        Me.tableDesgloseHoras = New DesgloseHorasDataTable()
        MyBase.Tables.Add(Me.tableDesgloseHoras)
        Me.tableResumenSuplementos = New ResumenSuplementosDataTable()
        MyBase.Tables.Add(Me.tableResumenSuplementos)
        Me.tableListadoFacturasClientes = New ListadoFacturasClientesDataTable()
        MyBase.Tables.Add(Me.tableListadoFacturasClientes)
        Me.tableListadoArticulos = New ListadoArticulosDataTable()
        MyBase.Tables.Add(Me.tableListadoArticulos)
        Me.tableListadoClientes = New ListadoClientesDataTable()
        MyBase.Tables.Add(Me.tableListadoClientes)
        Me.tableFichaClientes = New FichaClientesDataTable()
        MyBase.Tables.Add(Me.tableFichaClientes)
        Me.tableContactos = New ContactosDataTable()
        MyBase.Tables.Add(Me.tableContactos)
        Me.tableDatosFinancieros = New DatosFinancierosDataTable()
        MyBase.Tables.Add(Me.tableDatosFinancieros)
        Me.tableFichaProveedor = New FichaProveedorDataTable()
        MyBase.Tables.Add(Me.tableFichaProveedor)
        Me.tableContactosProveedor = New ContactosProveedorDataTable()
        MyBase.Tables.Add(Me.tableContactosProveedor)
        Me.tableListadoProveedores = New ListadoProveedoresDataTable()
        MyBase.Tables.Add(Me.tableListadoProveedores)
        Me.tableCabecera = New CabeceraDataTable()
        MyBase.Tables.Add(Me.tableCabecera)
        Me.tableTotalesOrden = New TotalesOrdenDataTable()
        MyBase.Tables.Add(Me.tableTotalesOrden)
        Me.tableListadoReferencias = New ListadoReferenciasDataTable()
        MyBase.Tables.Add(Me.tableListadoReferencias)
        Me.tableNumerosSerie = New NumerosSerieDataTable()
        MyBase.Tables.Add(Me.tableNumerosSerie)
        Me.tableCondiciones = New CondicionesDataTable()
        MyBase.Tables.Add(Me.tableCondiciones)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDetallePedido() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePedido() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAlbaran() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDetalleAlbaran() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFactura() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDetalleFactura() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVencimientos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOrdenes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResumenOrden() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePresupuesto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDetallePresupuesto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVencimientos3() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTotalVencim() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRecibo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRemesa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResumenHoras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDesgloseHoras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResumenSuplementos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoFacturasClientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoArticulos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoClientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFichaClientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeContactos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDatosFinancieros() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFichaProveedor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeContactosProveedor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoProveedores() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCabecera() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTotalesOrden() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoReferencias() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNumerosSerie() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCondiciones() As Boolean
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
        Dim ds As DatosImp = New DatosImp()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DetallePedidoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnPedida As Global.System.Data.DataColumn
        
        Private columnRecibida As Global.System.Data.DataColumn
        
        Private columnReferencia As Global.System.Data.DataColumn
        
        Private columnDescripcion As Global.System.Data.DataColumn
        
        Private columnDescuento As Global.System.Data.DataColumn
        
        Private columnPrecio As Global.System.Data.DataColumn
        
        Private columnImporte As Global.System.Data.DataColumn
        
        Private columnLinea As Global.System.Data.DataColumn
        
        Private columnLargo As Global.System.Data.DataColumn
        
        Private columnAncho As Global.System.Data.DataColumn
        
        Private columnGrueso As Global.System.Data.DataColumn
        
        Private columnM2M3 As Global.System.Data.DataColumn
        
        Private columnMedida As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DetallePedido"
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
        Public ReadOnly Property PedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPedida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecibidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecibida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferencia
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event DetallePedidoRowChanging As DetallePedidoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event DetallePedidoRowChanged As DetallePedidoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event DetallePedidoRowDeleting As DetallePedidoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event DetallePedidoRowDeleted As DetallePedidoRowChangeEventHandler
        
    End Class
    
End Class
