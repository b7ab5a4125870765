Imports System.Windows.Forms
Imports Xunit
Imports GestServicios

''' <summary>Purchasing: purchase orders, goods received, supplier invoices and their payments, in the
''' demo edition, on a database made by ActuBD.sql in the SQL Server stand-in. The lists open their detail windows
''' in the main window, as the program does.</summary>
Public Class ComprasTests
    Inherits PruebaDeVentanas

    Private Shared Sembrada As Boolean

    Public Sub New()
        MyBase.New("ComprasPruebas")
        If Not Sembrada Then Sembrar() : Sembrada = True
        For Each t In {"PedidosEntrada", "DetallePedidoEntrada", "AlbaranesEntrada", "DetalleAlbaranEntrada", "FacturasProveedor",
                       "DetalleFacturaProveedor", "IvaFacturaProveedor", "VencimientosFacturasProveedor", "ConfigContabilidad"}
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

    ''' <summary>A supplier, a tax type, the series, two articles, a worker and an internal article.</summary>
    Private Sub Sembrar()
        Ejecuta("INSERT INTO Proveedores (NProveedor, Nombre, Fax, EMail) VALUES ('000001', 'FERRETERIA LOPEZ', '912345678', 'lopez@ejemplo.es')")
        Ejecuta("INSERT INTO TiposIVA (NIVA, Nombre, Valor, ValorRecargo, Predefinido) VALUES ('01', 'IVA 21%', 21, 0, 1)")
        Ejecuta("INSERT INTO SeriesPedidosEntrada (Serie) VALUES ('A')")
        Ejecuta("INSERT INTO SeriesFacturasRecibidas (Serie) VALUES ('R')")
        Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia, CosteSinIVA, Precio, NIVA, TipoIVACompra, Stock) VALUES (1, 'MARTILLO', 'MAR', 4, 10, '01', '01', 5)")
        Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia, CosteSinIVA, Precio, NIVA, TipoIVACompra, Stock) VALUES (2, 'TENAZAS', 'TEN', 2.5, 5, '01', '01', 5)")
        Ejecuta("INSERT INTO Operarios (NOperario, Nombre, Baja) VALUES ('0001', 'JUAN', 0)")
        Ejecuta("INSERT INTO ArticulosInternos (NArticulo, Nombre, Referencia, Precio, Stock) VALUES ('1', 'GUANTES', 'GUA', 3, 20)")
    End Sub

    ''' <summary>A toolbar button of a form, clicked.</summary>
    Private Shared Sub Herramienta(ByVal f As Form, ByVal Boton As String)
        CType(f.GetType.GetProperty(Boton, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ToolStripItem).PerformClick()
    End Sub

    ''' <summary>The window the main window opened last (a list's Nuevo, Ver, Albaranar, Facturar).</summary>
    Private Shared Function Abierta(Of T As Form)() As T
        Return ModuloComun.Principal.MdiChildren.OfType(Of T).Last
    End Function

    ''' <summary>A value typed into a cell of the lines grid as a user does.</summary>
    Private Shared Overloads Sub Escribir(ByVal f As Form, ByVal Fila As Integer, ByVal Columna As String, ByVal Valor As String)
        Escribir(Ctl(Of DataGridView)(f, "dgConceptos"), Fila, Columna, Valor)
    End Sub

    ''' <summary>A new purchase order from the list: the supplier by its code, two lines typed into the grid's new row
    ''' by reference (10 hammers, 4 pliers), saved.</summary>
    Private Function PedidoDeDosLineas(ByVal Lista As frmPedidosEntrada) As frmDetallePedidoEntrada
        Herramienta(Lista, "btnNuevo")
        Dim Pedido = Abierta(Of frmDetallePedidoEntrada)()
        Ctl(Of TextBox)(Pedido, "txtNProveedor").Text = "1"
        Llamar(Pedido, "txtNProveedor_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        Escribir(Pedido, 0, "cReferencia", "MAR")
        Escribir(Pedido, 0, "cCantidad", "10")
        Escribir(Pedido, 1, "cReferencia", "TEN")
        Escribir(Pedido, 1, "cCantidad", "4")
        Herramienta(Pedido, "btnGuardar")
        Return Pedido
    End Function

    ''' <summary>A purchase order of two lines made from the list is stored with its supplier, lines and
    ''' amounts, NO SERVIDO, and the list opens it again.</summary>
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
            ' The four pliers typed as received (Recib.) are stored with the line, which is then served.
            Herramienta(Pedido, "btnModificar")
            Escribir(Pedido, 1, "cRecibido", "4")
            Herramienta(Pedido, "btnGuardar")
            Assert.Equal({"4|True"}, Consulta("SELECT Recibido, Servido FROM DetallePedidoEntrada WHERE NArticulo='2'").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(1)).ToArray)
            ' Enter on the list opens the order again.
            Seleccionar(Lista)
            Llamar(Lista, "Tabla2_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
            Dim Visto = Application.OpenForms.OfType(Of frmDetallePedidoEntrada).Last
            Assert.NotSame(Pedido, Visto)
            Assert.Equal("FERRETERIA LOPEZ", Ctl(Of Label)(Visto, "lblNombre").Text)
        End Using
    End Sub

    ''' <summary>The list's only row, selected.</summary>
    Private Shared Sub Seleccionar(ByVal Lista As Form)
        ' The list loads itself once shown, from its timer: the test lets that load end first, as a user does, so that
        ' it does not drop the selection while a dialog of the list is open.
        Dim Carga = CType(Lista.GetType.GetProperty("Timer1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Lista), Timer)
        Esperar(Function() Not Carga.Enabled)
        Llamar(Lista, "Filtrar")
        Ctl(Of ListView)(Lista, "Tabla").Items(0).Selected = True
    End Sub

    ''' <summary>The saved order received whole from the order list (Albaranar, Todo) with the supplier's delivery
    ''' note number.</summary>
    Private Function Recibir(ByVal Lista As frmPedidosEntrada) As frmDetalleAlbaranEntrada
        Seleccionar(Lista)
        Herramienta(Lista, "TodoToolStripMenuItem")
        Dim Albaran = Abierta(Of frmDetalleAlbaranEntrada)()
        ' The order's lines with their total: 10 hammers at 4, 4 pliers at 2,50.
        Assert.Equal("50,00", Ctl(Of Label)(Albaran, "lbTotalMateriales").Text)
        Ctl(Of TextBox)(Albaran, "txtAlbaranProveedor").Text = "AP-1"
        Herramienta(Albaran, "btnGuardar")
        Return Albaran
    End Function

    ''' <summary>The order received whole (Albaranar, Todo) makes a goods-received note with its lines;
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

    ''' <summary>The goods-received note invoiced (Facturar): the invoice takes its lines, VAT and one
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

    ''' <summary>Two goods-received notes with a serial number each, invoiced together (Facturar): both serial numbers
    ''' are linked to the invoice.</summary>
    <Fact>
    Public Sub DosAlbaranesFacturadosConSusNumerosDeSerie()
        Ejecuta("DELETE FROM NumerosSerie; INSERT INTO AlbaranesEntrada (NAlbaran, AlbaranProveedor, Fecha, NProveedor) VALUES ('260001', 'AP-1', '02/03/2026', '000001'); " &
                "INSERT INTO AlbaranesEntrada (NAlbaran, AlbaranProveedor, Fecha, NProveedor) VALUES ('260002', 'AP-2', '03/03/2026', '000001'); " &
                "INSERT INTO NumerosSerie (NArticulo, NumSerie, NAlbaranEntrada) VALUES ('1', 'S-1', '260001'); INSERT INTO NumerosSerie (NArticulo, NumSerie, NAlbaranEntrada) VALUES ('1', 'S-2', '260002')")
        Using Albaranes As New frmAlbaranesEntrada
            Albaranes.Show()
            Seleccionar(Albaranes)
            Ctl(Of ListView)(Albaranes, "Tabla").Items(1).Selected = True
            Herramienta(Albaranes, "btnFacturar")
        End Using
        Dim Factura = Abierta(Of frmDetalleFacturaProveedor)()
        Ctl(Of TextBox)(Factura, "txtNFactura").Text = "F-79"
        Herramienta(Factura, "btnGuardar")
        Assert.Empty(Mensajes)
        Assert.Equal(2.0, Valor("SELECT COUNT(*) FROM NumerosSerie WHERE NFacturaEntrada IS NOT NULL"))
    End Sub

    ''' <summary>The invoice's due date paid from the invoice list (Vencimientos, Cobrado): the whole amount
    ''' on today's date; then the list of due dates printed.</summary>
    <Fact>
    Public Sub VencimientoDeLaFacturaPagado()
        Dim Factura = Facturar()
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
        ' The list of due dates (ListaVencimientosRec) in the preview.
        Responder(Of frmImprimir)(Sub(v)
                                      Assert.Contains("F-77", Ctl(Of Control)(v, "Impresora").Text)
                                      v.Close()
                                  End Sub)
        Llamar(Vencimientos, "Barra_ButtonClick", Barra, New ToolBarButtonClickEventArgs(Barra.Buttons(5)))
        Assert.Empty(Mensajes)

        ' The invoice modified and saved again keeps its due date paid.
        Herramienta(Factura, "btnModificar")
        Ctl(Of TextBox)(Factura, "txtObservaciones").Text = "Revisada"
        Herramienta(Factura, "btnGuardar")
        Assert.Empty(Mensajes)
        Pago = Consulta("SELECT Cobrado, CantidadCobrada FROM VencimientosFacturasProveedor")
        Assert.Equal(1, Pago.Rows.Count)
        Assert.Equal(True, Pago.Rows(0)("Cobrado"))
        Assert.Equal(60.5, CDbl(Pago.Rows(0)("CantidadCobrada")))
    End Sub

    ''' <summary>A due date with no paid amount yet (as the invoice's own form saves it) is listed as 0,00 paid
    ''' and counts as unpaid in the totals.</summary>
    <Fact>
    Public Sub VencimientoSinCantidadCobrada()
        Ejecuta("INSERT INTO FacturasProveedor (NFactura, FacturaProveedor, NProveedor, Fecha, Total) VALUES ('C0001', 'F-78', '000001', '02/03/2026', 60.5)")
        Ejecuta("INSERT INTO VencimientosFacturasProveedor (NFactura, Numero, Fecha, Clase, Total) VALUES ('C0001', 1, '01/04/2026', 0, 60.5)")
        Using Vencimientos As New dlgVencimientosFacturasProveedor With {.NFactura = "C0001"}
            Vencimientos.Show()
            Assert.Equal("0,00", Ctl(Of ListView)(Vencimientos, "Tabla").Items(0).SubItems(8).Text)
            Assert.Equal("60,50", Ctl(Of Label)(Vencimientos, "lblTotalNoCobrado").Text)
        End Using
    End Sub

    ''' <summary>The saved order previewed (the Pedido report with its lines) and sent by e-mail: the order
    ''' goes as a PDF named after it, to the supplier's address, through dlgCorreo.</summary>
    <Fact>
    Public Sub PedidoVistoYEnviadoPorCorreo()
        Using Lista As New frmPedidosEntrada
            Lista.Show()
            Dim Pedido = PedidoDeDosLineas(Lista)
            Responder(Of frmImprimir)(Sub(v)
                                          Assert.Contains("TENAZAS", Ctl(Of Control)(v, "Impresora").Text)
                                          v.Close()
                                      End Sub)
            Herramienta(Pedido, "btnPrevisualizar")
            Dim Adjunto = Application.StartupPath & "\Pedido A" & Now.ToString("yy") & "0001.pdf"
            IO.File.Delete(Adjunto)
            Ctl(Of RadioButton)(Pedido, "opEMail").Checked = True
            Responder(Of dlgCorreo)(Sub(d)
                                        Assert.Equal("lopez@ejemplo.es", Ctl(Of TextBox)(d, "txtPara").Text)
                                        Assert.Equal(Adjunto, Ctl(Of ListBox)(d, "lstArchivos").Items(0))
                                        Pulsar(d, "btnCancelar")
                                    End Sub)
            Herramienta(Pedido, "btnEnviar")
            Assert.Equal("%PDF", IO.File.ReadAllText(Adjunto).Substring(0, 4))
            IO.File.Delete(Adjunto)
        End Using
        Assert.Empty(Mensajes)
    End Sub

    ''' <summary>Part of an order received (Albaranar, Lineas: 6 of the 10 hammers), and a pair of pliers not
    ''' ordered typed into the note's new row: the stock goes up by both, the order is INCOMPLETO and only what is
    ''' missing is offered the next time.</summary>
    <Fact>
    Public Sub PedidoRecibidoEnParte()
        Using Lista As New frmPedidosEntrada
            Lista.Show()
            PedidoDeDosLineas(Lista)
            Seleccionar(Lista)
            Responder(Of dlgAlbaranarLineasPedidos)(Sub(d)
                                                        Ctl(Of DataGridView)(d, "dgConceptos").Rows(0).Cells("cRecibido").Value = "6"
                                                        Pulsar(d, "btnAceptar")
                                                    End Sub)
            Herramienta(Lista, "LineasToolStripMenuItem")
            Dim Albaran = Abierta(Of frmDetalleAlbaranEntrada)()
            Ctl(Of TextBox)(Albaran, "txtAlbaranProveedor").Text = "AP-2"
            Escribir(Albaran, Ctl(Of DataGridView)(Albaran, "dgConceptos").NewRowIndex, "cReferencia", "TEN")
            Herramienta(Albaran, "btnGuardar")
            Assert.Equal(11.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=1"))
            Assert.Equal(6.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=2"))
            Assert.Equal(1.0, Valor("SELECT Estado FROM PedidosEntrada"))
            Seleccionar(Lista)
            Responder(Of dlgAlbaranarLineasPedidos)(Sub(d)
                                                        Dim Pendiente = Ctl(Of DataGridView)(d, "dgConceptos")
                                                        Assert.Equal({4.0, 4.0}, {CDbl(Pendiente.Rows(0).Cells("cCantidad").Value), CDbl(Pendiente.Rows(1).Cells("cCantidad").Value)})
                                                        Pulsar(d, "btnCancelar")
                                                    End Sub)
            Herramienta(Lista, "LineasToolStripMenuItem")
        End Using
        Assert.Empty(Mensajes)
    End Sub

    ''' <summary>The finder of orders (dlgBuscador) lists the supplier's order.</summary>
    <Fact>
    Public Sub PedidoEnElBuscador()
        Ejecuta("INSERT INTO PedidosEntrada (NPedido, NProveedor) VALUES ('A260001', '000001')")
        Using b As New dlgBuscador With {.TipoBuscador = 14}
            b.Show()
            Assert.Equal({"A260001"}, Ctl(Of ListView)(b, "Tabla").Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        End Using
        Assert.Empty(Mensajes)
    End Sub

    ''' <summary>From the invoice list, the selected invoice's dates changed (dlgCambioFechasFactProveedor), its
    ''' accounting number renumbered (dlgRenumeracionNumCont) and the list printed (preview).</summary>
    <Fact>
    Public Sub FacturaConFechasYNumeroContableCambiadosEImpresa()
        Facturar()
        Using Facturas As New frmFacturasProveedor
            Facturas.Show()
            Seleccionar(Facturas)
            Responder(Of dlgCambioFechasFactProveedor)(Sub(d)
                                                           Ctl(Of CheckBox)(d, "chFechaFactura").Checked = True
                                                           Ctl(Of DateTimePicker)(d, "dtFechaFactura").Value = #3/2/2026#
                                                           Pulsar(d, "btnAceptar")
                                                       End Sub)
            Contestar(DialogResult.Yes)
            Herramienta(Facturas, "btnCambioFecha")
            Assert.Equal(#3/2/2026#, CDate(Consulta("SELECT FechaFactura FROM FacturasProveedor").Rows(0)(0)))
            Seleccionar(Facturas)
            Responder(Of dlgRenumeracionNumCont)(Sub(d)
                                                     Ctl(Of NumericUpDown)(d, "numCont").Value = 100
                                                     Pulsar(d, "btnAceptar")
                                                 End Sub)
            Contestar(DialogResult.Yes)
            Herramienta(Facturas, "btnRenumerar")
            Assert.Equal(100.0, Valor("SELECT NumCont FROM FacturasProveedor"))
            Responder(Of frmImprimir)(Sub(v)
                                          Assert.Contains("F-77", Ctl(Of Control)(v, "Impresora").Text)
                                          v.Close()
                                      End Sub)
            Herramienta(Facturas, "btnImprimir")
            ' Booked with auto-archiving on and its due date booked and paid: archived, it leaves the list.
            Ejecuta("INSERT INTO ConfigContabilidad (AutoArchivado) VALUES (1); UPDATE VencimientosFacturasProveedor SET Contabilizado=1, Cobrado=1")
            Seleccionar(Facturas)
            Contestar(DialogResult.Yes)
            Herramienta(Facturas, "btnContabilidad")
            Assert.Equal(1.0, Valor("SELECT COUNT(*) FROM FacturasProveedor WHERE Archivado=1"))
            Assert.Empty(Ctl(Of ListView)(Facturas, "Tabla").Items)
        End Using
        Assert.Equal(3, Mensajes.Count)
    End Sub

    ''' <summary>A supplier's Facturae file received (Recibir E-Factura) is read by GarreTo; a file that is not
    ''' one is refused with a message.</summary>
    <Fact>
    Public Sub FacturaElectronicaRecibida()
        Dim Fichero = IO.Path.Combine(IO.Path.GetTempPath(), "recibida.xml")
        Dim Recibida As New GarreTo.Facturae
        For Each Parte In {"B12345678 FERRETERIA LOPEZ", "A87654321 TALLER"}
            Dim Interlocutor As New GarreTo.InterlocutorJuridico With {.IdentificacionFiscal = Parte.Split(" "c)(0), .RazonSocial = Parte.Split(" "c)(1),
                .TipoResidencia = GarreTo.ResidenceTypeCodeType.Residente, .Direccion = New GarreTo.Direccion With {.DireccionLugar = "Mayor 1", .CodPostal = "46001", .Poblacion = "Valencia", .Provincia = "Valencia", .Pais = GarreTo.CountryType.ES}}
            If Recibida.Vendedor Is Nothing Then Recibida.Vendedor = Interlocutor Else Recibida.Comprador = Interlocutor
        Next
        Dim Linea As New GarreTo.LineaFactura With {.DescripcionArticulo = "MARTILLO", .Cantidad = 10, .PrecioUnitarioSinImpuesto = 4}
        Linea.AddImpuestoRepercutido(New GarreTo.ImpuestoRepercutido With {.TipoTasa = GarreTo.TaxTypeCodeType.IVA, .Porcentaje = 21})
        Dim Factura As New GarreTo.Factura With {.NumeroFactura = "F-77", .FechaExpedicion = Today, .LenguajeFactura = GarreTo.LanguageCodeType.Spanish, .TipoMoneda = GarreTo.CurrencyCodeType.EUR,
            .TipoFactura = GarreTo.InvoiceDocumentTypeType.Factura, .ClaseFactura = GarreTo.InvoiceClassType.Original}
        Factura.AddLinea(Linea)
        Recibida.AddFactura(Factura)
        Recibida.Guardar(Fichero, False, GarreTo.SchemaVersionType.V_3_2)
        Using Facturas As New frmFacturasProveedor
            Facturas.Show()
            Dim Abrir = CType(Facturas.GetType.GetProperty("abrirFact", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Facturas), OpenFileDialog)
            For Each Leido In {Fichero, Reflection.Assembly.GetExecutingAssembly.Location}
                Abrir.FileName = Leido
                ' The file dialog opens on the file named: the user presses Open.
                Responder(Of Form)(Sub(d) PulsarEnFichero(d, "Open"))
                Herramienta(Facturas, "ToolStripButton3")
            Next
        End Using
        IO.File.Delete(Fichero)
        Assert.Equal({"Error cargando la factura seleccionada."}, Mensajes)
    End Sub

    ''' <summary>An internal delivery note for a worker from its list, one line by reference typed into the
    ''' grid's new row: saved with its amount, and the internal article's stock goes down.</summary>
    <Fact>
    Public Sub AlbaranInternoDeUnOperario()
        Ejecuta("DELETE FROM AlbaranesInternos; DELETE FROM DetalleAlbaranInterno; UPDATE ArticulosInternos SET Stock=20")
        Using Lista As New frmAlbaranesInternos
            Lista.Show()
            Herramienta(Lista, "btnNuevo")
            Dim Albaran = Abierta(Of frmDetalleAlbaranInterno)()
            Ctl(Of TextBox)(Albaran, "txtNProveedor").Text = "0001"
            Escribir(Albaran, 0, "cReferencia", "GUA")
            Escribir(Albaran, 0, "cCantidad", "2")
            Herramienta(Albaran, "btnGuardar")
            Seleccionar(Lista)
        End Using
        Assert.Empty(Mensajes)
        Assert.Equal("0001", Consulta("SELECT NOperario FROM AlbaranesInternos").Rows(0)(0))
        Assert.Equal(6.0, Valor("SELECT Importe FROM DetalleAlbaranInterno"))
        Assert.Equal(18.0, Valor("SELECT Stock FROM ArticulosInternos"))
    End Sub

    ''' <summary>Mistakes the purchasing windows check for: a goods-received note without the supplier's note number
    ''' is not saved and the stock stays; orders of two suppliers are not received together.</summary>
    <Fact>
    Public Sub ErroresQueSeAvisan()
        Ejecuta("INSERT INTO Proveedores (NProveedor, Nombre) VALUES ('000002', 'TORNILLOS SL')")
        Ejecuta("INSERT INTO PedidosEntrada (NPedido, NProveedor, Fecha, Estado) VALUES ('A990001', '000002', '01/01/2099', 0)")
        Using Lista As New frmPedidosEntrada
            Lista.Show()
            PedidoDeDosLineas(Lista)
            Llamar(Lista, "Filtrar")
            Dim Tabla = Ctl(Of ListView)(Lista, "Tabla")
            Tabla.Items(0).Selected = True
            Herramienta(Lista, "TodoToolStripMenuItem")
            Herramienta(Abierta(Of frmDetalleAlbaranEntrada)(), "btnGuardar")
            Tabla.Items(1).Selected = True
            Herramienta(Lista, "TodoToolStripMenuItem")
        End Using
        Assert.Equal({"Debe introducir el número del albarán de entrada", "No se pueden albaranar pedidos de distintos proveedores."}, Mensajes)
        Assert.Equal(0, Consulta("SELECT * FROM AlbaranesEntrada").Rows.Count)
        Assert.Equal(5.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=1"))
        Ejecuta("DELETE FROM Proveedores WHERE NProveedor='000002'")
    End Sub

    ''' <summary>A received note deleted from its list gives back what it brought: the stock, the order's
    ''' received quantities and its state.</summary>
    <Fact>
    Public Sub AlbaranBorradoDevuelveElStock()
        Using Lista As New frmPedidosEntrada
            Lista.Show()
            PedidoDeDosLineas(Lista)
            Recibir(Lista)
        End Using
        Using Albaranes As New frmAlbaranesEntrada
            Albaranes.Show()
            Seleccionar(Albaranes)
            Contestar(DialogResult.Yes)
            Herramienta(Albaranes, "btnEliminar")
        End Using
        Assert.Equal(0, Consulta("SELECT * FROM AlbaranesEntrada").Rows.Count)
        Assert.Equal(5.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=1"))
        Assert.Equal(0.0, Valor("SELECT SUM(Recibido) FROM DetallePedidoEntrada"))
        Assert.Equal(0.0, Valor("SELECT Estado FROM PedidosEntrada"))
    End Sub

    ''' <summary>The due dates of a supplier with fixed payment days (5 and 20) paying at 30 and 60 days: each
    ''' instalment moves to the first payment day not before its own date, so an invoice of 01/03 falls due on 05/04
    ''' and 05/05.</summary>
    <Fact>
    Public Sub VencimientosEnDiasDePagoFijos()
        Ejecuta("INSERT INTO FormasPago (CPago, Descripcion, Dias, Tipo, Clase) VALUES ('R3060', 'RECIBO 30-60', '30,60', 2, 2)")
        Ejecuta("UPDATE Proveedores SET DiaPago1=5, DiaPago2=20, FPago=1, CPago='R3060' WHERE NProveedor='000001'")
        Try
            Using Facturas As New frmFacturasProveedor
                Facturas.Show()
                Herramienta(Facturas, "btnNuevo")
            End Using
            Dim Factura = Abierta(Of frmDetalleFacturaProveedor)()
            Ctl(Of TextBox)(Factura, "txtFechaFactura").Text = "01/03/2026"
            Ctl(Of TextBox)(Factura, "txtNCliente").Text = "000001"
            Llamar(Factura, "txtNCliente_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
            Dim Vtos = Ctl(Of DataGridView)(Factura, "dgVencimientos2")
            Assert.Equal({"05/04/2026", "05/05/2026"}, Vtos.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("cFecha").Value)).ToArray)
        Finally
            Ejecuta("UPDATE Proveedores SET DiaPago1=NULL, DiaPago2=NULL, FPago=NULL, CPago=NULL WHERE NProveedor='000001'")
            Ejecuta("DELETE FROM FormasPago")
        End Try
    End Sub

    ''' <summary>The early-payment discount comes off only the lines marked for it (Dto.T): a line left out keeps its
    ''' whole amount in the base and in its VAT group.</summary>
    <Fact>
    Public Sub DescuentoProntoPagoSoloEnLasLineasMarcadas()
        Using Facturas As New frmFacturasProveedor
            Facturas.Show()
            Herramienta(Facturas, "btnNuevo")
        End Using
        Dim Factura = Abierta(Of frmDetalleFacturaProveedor)()
        Ctl(Of TextBox)(Factura, "txtNCliente").Text = "000001"
        Llamar(Factura, "txtNCliente_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        Escribir(Factura, 0, "cReferencia", "MAR")
        Escribir(Factura, 0, "cCantidad", "10")
        Ctl(Of DataGridView)(Factura, "dgConceptos").Rows(0).Cells("cDtoTot").Value = False
        Ctl(Of TextBox)(Factura, "txtDtoPPago").Text = "10"
        Assert.Equal("40,00", Ctl(Of Label)(Factura, "lbBaseImponible").Text)
        Assert.Equal("8,40", Ctl(Of TextBox)(Factura, "txtImporteIVA").Text)
    End Sub

    ''' <summary>A new supplier invoice from the invoice list, its supplier typed, the supplier's pending
    ''' goods-received notes brought in (dlgBuscarAlbaranesProveedor): the invoice takes their lines and marks them
    ''' invoiced. The hammers are invoiced at 120, and two pliers more typed by reference into the grid's new row: a
    ''' total over 1.000, and its due date the same.</summary>
    <Fact>
    Public Sub FacturaNuevaConLosAlbaranesDelProveedor()
        Using Lista As New frmPedidosEntrada
            Lista.Show()
            PedidoDeDosLineas(Lista)
            Recibir(Lista)
        End Using
        Using Facturas As New frmFacturasProveedor
            Facturas.Show()
            Herramienta(Facturas, "btnNuevo")
        End Using
        Dim Factura = Abierta(Of frmDetalleFacturaProveedor)()
        Ctl(Of TextBox)(Factura, "txtNCliente").Text = "000001"
        Llamar(Factura, "txtNCliente_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
        Responder(Of dlgBuscarAlbaranesProveedor)(Sub(d)
                                                      Assert.Equal("AP-1", Ctl(Of ListView)(d, "Tabla").Items(0).SubItems(1).Text)
                                                      Pulsar(d, "btnAñadir")
                                                  End Sub)
        Pulsar(Factura, "btnAlbaranes")
        Dim Martillos = Ctl(Of DataGridView)(Factura, "dgConceptos").Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("cReferencia").Value) = "MAR")
        Escribir(Factura, Martillos.Index, "cPrecio", "120")
        Dim Nueva = Ctl(Of DataGridView)(Factura, "dgConceptos").NewRowIndex
        Escribir(Factura, Nueva, "cReferencia", "TEN")
        Escribir(Factura, Nueva, "cCantidad", "2")
        Assert.Equal("1.470,15", Ctl(Of Label)(Factura, "lbTotal").Text)
        Ctl(Of TextBox)(Factura, "txtNFactura").Text = "F-78"
        Herramienta(Factura, "btnGuardar")
        Assert.Empty(Mensajes)
        Assert.Equal(1470.15, Valor("SELECT Total FROM FacturasProveedor WHERE FacturaProveedor='F-78'"), 2)
        Assert.Equal(1470.15, Valor("SELECT Total FROM VencimientosFacturasProveedor"), 2)
        Assert.Equal(3, Consulta("SELECT * FROM DetalleFacturaProveedor WHERE NArticulo<>''").Rows.Count)
        Assert.Equal(Consulta("SELECT NFactura FROM FacturasProveedor").Rows(0)(0), Consulta("SELECT NFactura FROM AlbaranesEntrada").Rows(0)(0))
    End Sub

End Class
