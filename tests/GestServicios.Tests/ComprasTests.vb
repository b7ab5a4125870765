Imports System.Windows.Forms
Imports Xunit
Imports GestServicios

''' <summary>Purchasing (jobs 77-86): purchase orders, goods received, supplier invoices and their payments, in the
''' demo edition, on a database made by ActuBD.sql in the SQL Server stand-in. The lists open their detail windows
''' in the main window, as the program does.</summary>
Public Class ComprasTests
    Inherits PruebaDeVentanas

    Private Shared Sembrada As Boolean

    Public Sub New()
        MyBase.New("ComprasPruebas")
        If Not Sembrada Then Sembrar() : Sembrada = True
        For Each t In {"PedidosEntrada", "DetallePedidoEntrada", "AlbaranesEntrada", "DetalleAlbaranEntrada", "FacturasProveedor",
                       "DetalleFacturaProveedor", "IvaFacturaProveedor", "VencimientosFacturasProveedor"}
            Ejecuta("DELETE FROM " & t)
        Next
        Ejecuta("UPDATE Articulos SET Stock=5")
        ModuloComun.VersionDemostrativa = True
        ' The main window, as the login leaves it (no permissions in the demo's empty tables).
        ModuloComun.conexionPrincipal = ModuloComun.Conexion
        ModuloComun.CadenaConexion = Servidor & "initial catalog=" & Base & ";"
        ModuloComun.GenerarDatasetPermisos()
        ModuloComun.GenerarDatasetEstadoControles()
        ModuloComun.dsLector = New dsEscaner
        ModuloComun.Principal = New frmPrincipal
        ModuloComun.Principal.Show()
    End Sub

    ''' <summary>A supplier, a tax type, the series and two articles.</summary>
    Private Sub Sembrar()
        Ejecuta("INSERT INTO Proveedores (NProveedor, Nombre, Fax, EMail) VALUES ('000001', 'FERRETERIA LOPEZ', '912345678', 'lopez@ejemplo.es')")
        Ejecuta("INSERT INTO TiposIVA (NIVA, Nombre, Valor, ValorRecargo, Predefinido) VALUES ('01', 'IVA 21%', 21, 0, 1)")
        Ejecuta("INSERT INTO SeriesPedidosEntrada (Serie) VALUES ('A')")
        Ejecuta("INSERT INTO SeriesFacturasRecibidas (Serie) VALUES ('R')")
        Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia, CosteSinIVA, Precio, NIVA, TipoIVACompra, Stock) VALUES (1, 'MARTILLO', 'MAR', 4, 10, '01', '01', 5)")
        Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia, CosteSinIVA, Precio, NIVA, TipoIVACompra, Stock) VALUES (2, 'TENAZAS', 'TEN', 2.5, 5, '01', '01', 5)")
    End Sub

    ''' <summary>A toolbar button of a form, clicked.</summary>
    Private Shared Sub Herramienta(ByVal f As Form, ByVal Boton As String)
        CType(f.GetType.GetProperty(Boton, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ToolStripItem).PerformClick()
    End Sub

    ''' <summary>The window the main window opened last (a list's Nuevo, Ver, Albaranar, Facturar).</summary>
    Private Shared Function Abierta(Of T As Form)() As T
        Return ModuloComun.Principal.MdiChildren.OfType(Of T).Last
    End Function

    ''' <summary>A value typed into a cell of the lines grid, then the cell left.</summary>
    Private Shared Sub Escribir(ByVal f As Form, ByVal Fila As Integer, ByVal Columna As String, ByVal Valor As String)
        Dim Rejilla = Ctl(Of DataGridView)(f, "dgConceptos")
        Rejilla.Rows(Fila).Cells(Columna).Value = Valor
        Llamar(f, "dgConceptos_CellEndEdit", Rejilla, New DataGridViewCellEventArgs(Rejilla.Columns(Columna).Index, Fila))
    End Sub

    ''' <summary>A new purchase order from the list: the supplier by its code, two lines by reference (10 hammers,
    ''' 4 pliers), saved.</summary>
    Private Function PedidoDeDosLineas(ByVal Lista As frmPedidosEntrada) As frmDetallePedidoEntrada
        Herramienta(Lista, "btnNuevo")
        Dim Pedido = Abierta(Of frmDetallePedidoEntrada)()
        Ctl(Of TextBox)(Pedido, "txtNProveedor").Text = "1"
        Llamar(Pedido, "txtNProveedor_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        For Each Linea In {"MAR", "TEN"}
            Pulsar(Pedido, "btnAñadirLinea")
        Next
        Escribir(Pedido, 0, "cReferencia", "MAR")
        Escribir(Pedido, 0, "cCantidad", "10")
        Escribir(Pedido, 1, "cReferencia", "TEN")
        Escribir(Pedido, 1, "cCantidad", "4")
        Herramienta(Pedido, "btnGuardar")
        Return Pedido
    End Function

    ''' <summary>Jobs 77-78: a purchase order of two lines made from the list is stored with its supplier, lines and
    ''' amounts, NO SERVIDO, and the list shows it.</summary>
    <Fact>
    Public Sub PedidoDeDosLineasDesdeLaLista()
        Using Lista As New frmPedidosEntrada
            Lista.Show()
            Dim Pedido = PedidoDeDosLineas(Lista)
            Assert.Empty(Mensajes)
            Dim Cabecera = Consulta("SELECT NPedido, NProveedor, Estado, EMail FROM PedidosEntrada")
            Assert.Equal(1, Cabecera.Rows.Count)
            Assert.Equal("A" & Now.ToString("yy") & "0001", Cabecera.Rows(0)("NPedido"))
            Assert.Equal("000001", Cabecera.Rows(0)("NProveedor"))
            Assert.Equal("lopez@ejemplo.es", Cabecera.Rows(0)("EMail"))
            Assert.Equal(0, CInt(Cabecera.Rows(0)("Estado")))
            Dim Lineas = Consulta("SELECT NArticulo, Cantidad, Precio, Importe FROM DetallePedidoEntrada ORDER BY NConcepto")
            Assert.Equal({"1", "2"}, Lineas.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("NArticulo"))).ToArray)
            Assert.Equal(40.0, CDbl(Lineas.Rows(0)("Importe")))
            Assert.Equal(10.0, CDbl(Lineas.Rows(1)("Importe")))
            Assert.Equal("NO SERVIDO", Ctl(Of Button)(Pedido, "btnEstado").Text)
            Llamar(Lista, "Filtrar")
            Assert.Equal(1, Ctl(Of ListView)(Lista, "Tabla").Items.Count)
        End Using
    End Sub

    ''' <summary>The list's only row, selected.</summary>
    Private Shared Sub Seleccionar(ByVal Lista As Form)
        Llamar(Lista, "Filtrar")
        Ctl(Of ListView)(Lista, "Tabla").Items(0).Selected = True
    End Sub

    ''' <summary>The saved order received whole from the order list (Albaranar, Todo) with the supplier's delivery
    ''' note number.</summary>
    Private Function Recibir(ByVal Lista As frmPedidosEntrada) As frmDetalleAlbaranEntrada
        Seleccionar(Lista)
        Herramienta(Lista, "TodoToolStripMenuItem")
        Dim Albaran = Abierta(Of frmDetalleAlbaranEntrada)()
        Ctl(Of TextBox)(Albaran, "txtAlbaranProveedor").Text = "AP-1"
        Herramienta(Albaran, "btnGuardar")
        Return Albaran
    End Function

    ''' <summary>Jobs 77, 80-81: the order received whole (Albaranar, Todo) makes a goods-received note with its lines;
    ''' the stock goes up by what came and the order is SERVIDO.</summary>
    <Fact>
    Public Sub PedidoRecibidoEnteroSubeElStock()
        Using Lista As New frmPedidosEntrada
            Lista.Show()
            PedidoDeDosLineas(Lista)
            Recibir(Lista)
        End Using
        Assert.Empty(Mensajes)
        Dim Albaran = Consulta("SELECT NAlbaran, AlbaranProveedor, NProveedor FROM AlbaranesEntrada")
        Assert.Equal(1, Albaran.Rows.Count)
        Assert.Equal("AP-1", Albaran.Rows(0)("AlbaranProveedor"))
        Dim Lineas = Consulta("SELECT NArticulo, Cantidad, Importe, NPedido FROM DetalleAlbaranEntrada WHERE NArticulo<>'' ORDER BY Linea")
        Assert.Equal(2, Lineas.Rows.Count)
        Assert.Equal(10.0, CDbl(Lineas.Rows(0)("Cantidad")))
        Assert.Equal("A" & Now.ToString("yy") & "0001", Lineas.Rows(1)("NPedido"))
        Assert.Equal(15.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=1"))
        Assert.Equal(9.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=2"))
        Assert.Equal(2.0, Valor("SELECT Estado FROM PedidosEntrada"))
        Assert.Equal(4.0, Valor("SELECT Recibido FROM DetallePedidoEntrada WHERE NArticulo='2'"))
        Using Lista As New frmAlbaranesEntrada
            Lista.Show()
            Llamar(Lista, "Filtrar")
            Assert.Equal(Albaran.Rows(0)("NAlbaran"), Ctl(Of ListView)(Lista, "Tabla").Items(0).Text)
        End Using
    End Sub

    ''' <summary>An order received, then its note invoiced from the goods-received list (Facturar) with the
    ''' supplier's invoice number.</summary>
    Private Function Facturar() As frmDetalleFacturaProveedor
        Using Lista As New frmPedidosEntrada
            Lista.Show()
            PedidoDeDosLineas(Lista)
            Recibir(Lista)
        End Using
        Using Albaranes As New frmAlbaranesEntrada
            Albaranes.Show()
            Seleccionar(Albaranes)
            Herramienta(Albaranes, "btnFacturar")
        End Using
        Dim Factura = Abierta(Of frmDetalleFacturaProveedor)()
        Ctl(Of TextBox)(Factura, "txtNFactura").Text = "F-77"
        Herramienta(Factura, "btnGuardar")
        Return Factura
    End Function

    ''' <summary>Jobs 80, 82-83: the goods-received note invoiced (Facturar): the invoice takes its lines, VAT and one
    ''' due date for the total, and the note is marked invoiced.</summary>
    <Fact>
    Public Sub AlbaranFacturadoConSuVencimiento()
        Facturar()
        Assert.Empty(Mensajes)
        Dim Factura = Consulta("SELECT NFactura, FacturaProveedor, NProveedor, BaseImponible, ImporteIVA, Total FROM FacturasProveedor")
        Assert.Equal(1, Factura.Rows.Count)
        Assert.Equal("F-77", Factura.Rows(0)("FacturaProveedor"))
        Assert.Equal(50.0, CDbl(Factura.Rows(0)("BaseImponible")))
        Assert.Equal(60.5, CDbl(Factura.Rows(0)("Total")))
        Assert.Equal(2, Consulta("SELECT * FROM DetalleFacturaProveedor WHERE NArticulo<>''").Rows.Count)
        Assert.Equal(10.5, Valor("SELECT CuotaIva FROM IvaFacturaProveedor"))
        Assert.Equal(60.5, Valor("SELECT Total FROM VencimientosFacturasProveedor"))
        Assert.Equal(Factura.Rows(0)("NFactura"), Consulta("SELECT NFactura FROM AlbaranesEntrada").Rows(0)(0))
    End Sub

    ''' <summary>Job 84: the invoice's due date paid from the invoice list (Vencimientos, Cobrado): the whole amount
    ''' on today's date.</summary>
    <Fact>
    Public Sub VencimientoDeLaFacturaPagado()
        Facturar()
        Using Facturas As New frmFacturasProveedor
            Facturas.Show()
            Seleccionar(Facturas)
            Herramienta(Facturas, "btnVencimientos")
        End Using
        Dim Vencimientos = Abierta(Of dlgVencimientosFacturasProveedor)()
        Seleccionar(Vencimientos)
        Responder(Of dlgCobrarVencimientoFacturaRecibida)(Sub(d)
                                                              Ctl(Of DateTimePicker)(d, "dtFechaCobro").Checked = True
                                                              Pulsar(d, "btnAceptar")
                                                          End Sub)
        Dim Barra = Ctl(Of ToolBar)(Vencimientos, "Barra")
        Llamar(Vencimientos, "Barra_ButtonClick", Barra, New ToolBarButtonClickEventArgs(Barra.Buttons(7)))
        Assert.Empty(Mensajes)
        Dim Pago = Consulta("SELECT Cobrado, FechaCobro, CantidadCobrada, Total FROM VencimientosFacturasProveedor")
        Assert.Equal(True, Pago.Rows(0)("Cobrado"))
        Assert.Equal(Today, CDate(Pago.Rows(0)("FechaCobro")))
        Assert.Equal(60.5, CDbl(Pago.Rows(0)("CantidadCobrada")))
        Assert.Equal("60,50", Ctl(Of ListView)(Vencimientos, "Tabla").Items(0).SubItems(8).Text)
    End Sub

End Class
