Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports GestServicios

''' <summary>Point of sale: frmTPV and its dialogs, in the demo edition, on a database made by
''' ActuBD.sql in the SQL Server stand-in; tickets go to the raw printer stand-in (a file per printer).</summary>
Public Class TPVTests
    Inherits PruebaDeVentanas

    ''' <summary>
    ''' Temporary folder that stands for the devices. The constructor passes it to the program
    ''' through NORNELOR_DISPOSITIVOS, and each test reads the printed ticket back from TICKETS.prn
    ''' in it. It is shared, so every test instance uses the same path.
    ''' </summary>
    Private Shared ReadOnly Dispositivos As String = Path.Combine(Path.GetTempPath(), "tpv-dispositivos")
    ''' <summary>
    ''' Shared flag, so the seed rows are inserted only once per run. xUnit builds a new instance
    ''' for every test, and Sembrar's rows are never deleted, so inserting them again would
    ''' duplicate them.
    ''' </summary>
    Private Shared Sembrada As Boolean

    ''' <summary>
    ''' Runs before every test. The device folder is set up first, then the database is seeded once,
    ''' then the sale tables are emptied and the last printout removed, so each test starts with no
    ''' tickets, movements or paper. Only then are the shared program settings set.
    ''' </summary>
    Public Sub New()
        MyBase.New("TPVPruebas")
        Environment.SetEnvironmentVariable("NORNELOR_DISPOSITIVOS", Dispositivos)
        Directory.CreateDirectory(Dispositivos)
        ' The colon puts both statements under the single-line If, so the flag is set only after a
        ' seeding that was actually attempted.
        If Not Sembrada Then Sembrar() : Sembrada = True
        ' Both articles go back to the seeded stock of 10. The stock checks in the tests (9, 8 and
        ' 10) all count from it.
        Ejecuta("DELETE FROM CabTicket; DELETE FROM Tickets; DELETE FROM Movimientos; DELETE FROM CabTicketAparc; DELETE FROM TicketsAparc; UPDATE Articulos SET Stock=10")
        ' Without this, Impreso could find a ticket printed by an earlier test.
        File.Delete(Path.Combine(Dispositivos, "TICKETS.prn"))

        ModuloComun.dsTPV = New dsConfigTPV
        ModuloComun.VersionDemostrativa = True
        ' The current operator is set through reflection, by the field's name on a type looked up
        ' by its name. The sale tests assert it as the ticket's Vendedor "0001".
        GetType(frmTPV).Assembly.GetType("GestServicios.Module1").GetField("NOperarioActual").SetValue(Nothing, "0001")
        ComunTPV.CodigoTerminal = "01"
        ComunTPV.CodigoCajon = "01"
        ComunTPV.CajaActual = "T"
        ' The printer name is also the file name. Tickets printed here land in
        ' Dispositivos\TICKETS.prn, which Impreso reads.
        ComunTPV.ImpresorasDef.Tickets = "TICKETS"
        ComunTPV.Ticket.CabLin1 = "FERRETERIA PRUEBA"
        ComunTPV.Ticket.Ticket = True
    End Sub

    ''' <summary>The terminal, a seller, a tax type, two articles and a customer.</summary>
    Private Sub Sembrar()
        ' Inserted once for the whole run. The codes match the settings in the constructor:
        ' terminal "01" and operator "0001".
        Ejecuta("INSERT INTO Terminal (Codigo, Descripcion) VALUES ('01', 'CAJA')")
        Ejecuta("INSERT INTO Operarios (NOperario, Nombre, Baja) VALUES ('0001', 'ANA', 0)")
        Ejecuta("INSERT INTO TiposIVA (NIVA, Nombre, Valor, ValorRecargo, Predefinido) VALUES ('01', 'IVA 21%', 21, 0, 1)")
        ' At a price of 10 with the 21 % type, a hammer sells for 12,10 with tax. At 5, the pliers
        ' sell for 6,05. These are the amounts asserted in the tickets.
        Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia, Precio, NIVA, TipoIVAVenta, Stock) VALUES (1, 'MARTILLO', 'MAR', 10, '01', '01', 10)")
        Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia, Precio, NIVA, TipoIVAVenta, Stock) VALUES (2, 'TENAZAS', 'TEN', 5, '01', '01', 10)")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre) VALUES ('000001', 'BAR PEPE')")
        ' The points row leaves its spending columns empty. PuntosGastadosEnUnaVentaMenor fills
        ' them for its own test and clears them again.
        Ejecuta("INSERT INTO ConfPuntosPorCantidad (cantidad, puntos, minticket) VALUES (10, 1, 0)")
    End Sub

    ''' <summary>
    ''' Types an article's reference ("MAR", "TEN") into the search box and clicks add, as a code
    ''' reader would.
    ''' </summary>
    Private Shared Sub Escanear(ByVal tpv As frmTPV, ByVal Codigo As String)
        Ctl(Of TextBox)(tpv, "txtBuscarCodigo").Text = Codigo
        Pulsar(tpv, "btnAñadir")
    End Sub

    ''' <summary>
    ''' Reads the file in code page 1252 so that accented text can be compared. An empty string is
    ''' returned when nothing was printed, so Assert.Contains fails on the text rather than on a
    ''' missing file.
    ''' </summary>
    Private Function Impreso() As String
        Dim Fichero = Path.Combine(Dispositivos, "TICKETS.prn")
        Return If(File.Exists(Fichero), File.ReadAllText(Fichero, Text.Encoding.GetEncoding(1252)), "")
    End Function

    ''' <summary>
    ''' Subtracts the grid's new row, so an empty ticket counts 0.
    ''' </summary>
    Private Shared Function Lineas(ByVal tpv As frmTPV) As Integer
        Return Ctl(Of DataGridView)(tpv, "lstTicket1").Rows.Count - 1
    End Function

    ''' <summary>A sale of the given articles, paid in cash in frmVenta.</summary>
    Private Sub Vender(ByVal tpv As frmTPV, ByVal ParamArray Codigos() As String)
        For Each Codigo In Codigos
            Escanear(tpv, Codigo)
        Next
        ' The handler must be queued before btnVenta is clicked: frmVenta opens modally, and the
        ' click does not return until the form closes. Every Responder and Contestar in these
        ' tests follows the same order.
        Responder(Of frmVenta)(Sub(v) Pulsar(v, "btnAceptar"))
        Pulsar(tpv, "btnVenta")
    End Sub

    ''' <summary>Two articles scanned, the second with its quantity asked (Cantidad, dlgModCantidad), and paid in
    ''' cash: the ticket, its lines, the cash movement and the stock are written and the ticket is printed.</summary>
    <Fact>
    Public Sub VentaDeDosArticulosEnEfectivoConTicket()
        Using tpv As New frmTPV
            tpv.Show()
            Escanear(tpv, "MAR")
            ' The quantity asked here, 2, goes to the article scanned next (TEN). The hammer stays
            ' at 1: stock ends at 9 for the hammer and 8 for the pliers.
            Pulsar(tpv, "btnCantidad")
            Responder(Of dlgModCantidad)(Sub(d)
                                             Ctl(Of TextBox)(d, "txtCantidad").Text = "2"
                                             Pulsar(d, "btnAceptar")
                                         End Sub)
            Vender(tpv, "TEN")
            ' A completed sale leaves the grid empty, ready for the next ticket.
            Assert.Equal(0, Lineas(tpv))
        End Using
        Assert.Empty(Mensajes)
        Dim cab = Consulta("SELECT NTicket, Total, Estado, Vendedor FROM CabTicket")
        Assert.Equal(1, cab.Rows.Count)
        ' 1 × 12,10 for the hammer plus 2 × 6,05 for the pliers = 24,20.
        Assert.Equal(24.2, CDbl(cab.Rows(0)("Total")), 2)
        Assert.Equal("C", cab.Rows(0)("Estado"))
        Assert.Equal("0001", cab.Rows(0)("Vendedor"))
        Assert.Equal(2, Consulta("SELECT * FROM Tickets").Rows.Count)
        ' The cash movements of the sale, with Operacion 4, add up to the ticket's total.
        Assert.Equal(24.2, Valor("SELECT SUM(Saldo) FROM Movimientos WHERE Operacion=4"), 2)
        Assert.Equal(9.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=1"))
        Assert.Equal(8.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=2"))
        Dim Papel = Impreso()
        Assert.Contains(CStr(cab.Rows(0)("NTicket")), Papel)
        ' Printed columns are concept, unit price and amount, with comma decimals, padded to fixed
        ' widths. Any change in spacing breaks these checks.
        Assert.Contains("MARTILLO              12,10   12,10", Papel)
        Assert.Contains("TENAZAS                6,05   12,10", Papel)
    End Sub

    ''' <summary>A ticket parked and recovered in dlgAparcados comes back with its lines.</summary>
    <Fact>
    Public Sub TicketAparcadoYRecuperado()
        Using tpv As New frmTPV
            tpv.Show()
            Escanear(tpv, "MAR")
            ' Parking clears the grid and writes the lines to TicketsAparc.
            Pulsar(tpv, "btnAparcar")
            Assert.Equal(0, Lineas(tpv))
            Assert.Equal(1, Consulta("SELECT * FROM TicketsAparc").Rows.Count)

            ' Queued before btnDesAparcar. It picks the only parked ticket and recovers it.
            Responder(Of dlgAparcados)(Sub(d)
                                           Ctl(Of ListView)(d, "Tabla").Items(0).Selected = True
                                           Pulsar(d, "btnDesaparcar")
                                       End Sub)
            Pulsar(tpv, "btnDesAparcar")
            Assert.Equal(1, Lineas(tpv))
            Assert.Equal("MARTILLO", Ctl(Of DataGridView)(tpv, "lstTicket1").Rows(0).Cells("cConcepto1").Value)
            ' Recovering a ticket removes its parked header, so it cannot be recovered twice.
            Assert.Equal(0, Consulta("SELECT * FROM CabTicketAparc").Rows.Count)
        End Using
    End Sub

    ''' <summary>The concept of the first of two lines rewritten in the grid as another article's name: that line
    ''' becomes the article and the other line stays.</summary>
    <Fact>
    Public Sub ConceptoDeUnaLineaAnteriorCambiadoPorOtroArticulo()
        Using tpv As New frmTPV
            tpv.Show()
            Escanear(tpv, "MAR")
            Escanear(tpv, "MAR")
            Dim Lista = Ctl(Of DataGridView)(tpv, "lstTicket1")
            ' Writes the concept of grid row 0. The check then reads the concepts of all lines in
            ' grid order.
            Escribir(Lista, 0, "cConcepto1", "TENAZAS")
            Assert.Equal({"MARTILLO", "TENAZAS"}, Enumerable.Range(0, Lineas(tpv)).Select(Function(i) CStr(Lista.Rows(i).Cells("cConcepto1").Value)))
        End Using
    End Sub

    ''' <summary>The sold ticket found by its concept (dlgBuscarConceptosTickets), given a 10 % discount
    ''' (dlgModificarDto), returned whole and refunded in cash (dlgGenerarDevolucion): a negative "D" ticket at the
    ''' discounted price, the refund movement, the stock back and the voucher printed.</summary>
    <Fact>
    Public Sub DevolucionDeUnTicketEnEfectivo()
        Using tpv As New frmTPV
            tpv.Show()
            Vender(tpv, "MAR")
            ' Removes the sale's ticket so that only the refund voucher is checked on the paper.
            File.Delete(Path.Combine(Dispositivos, "TICKETS.prn"))
            Responder(Of frmDevolucion)(Sub(d)
                                            ' Nested handlers: each dialog's handler is queued
                                            ' inside its parent's handler, just before the button
                                            ' that opens it.
                                            Responder(Of dlgBuscarConceptosTickets)(Sub(b)
                                                                                        Ctl(Of TextBox)(b, "txtConcepto").Text = "MART"
                                                                                        Pulsar(b, "btnBuscar")
                                                                                        Pulsar(b, "btnAceptar")
                                                                                    End Sub)
                                            Pulsar(d, "btnBuscarTicket")
                                            Responder(Of dlgModificarDto)(Sub(m)
                                                                              ' A 10 % discount on the 12,10 ticket gives 10,89.
                                                                              ' It is asserted on the original "T" ticket and,
                                                                              ' negated, on the "D" return.
                                                                              Ctl(Of TextBox)(m, "txtDescuento").Text = "10"
                                                                              Pulsar(m, "btnAceptar")
                                                                          End Sub)
                                            Pulsar(d, "btnModificarDto")
                                            Pulsar(d, "btnPasaTodo")
                                            Ctl(Of RadioButton)(d, "opDevolucion").Checked = True
                                            ' Answers the confirmation that btnAceptar raises. The
                                            ' answer is queued before the refund dialog it leads
                                            ' to.
                                            Contestar(DialogResult.Yes)
                                            Responder(Of dlgGenerarDevolucion)(Sub(g) Pulsar(g, "btnAceptar"))
                                            Pulsar(d, "btnAceptar")
                                        End Sub)
            Pulsar(tpv, "btnDevolucion")
        End Using
        Assert.Equal(10.89, Valor("SELECT Total FROM CabTicket WHERE NTicket LIKE 'T%'"), 2)
        Dim dev = Consulta("SELECT Total, TotalSinDescuento, Estado, NTicketOriginal FROM CabTicket WHERE NTicket LIKE 'D%'")
        Assert.Equal(1, dev.Rows.Count)
        Assert.Equal(-10.89, CDbl(dev.Rows(0)("Total")), 2)
        ' The return keeps the undiscounted amount, -12,10, beside its discounted total of -10,89.
        Assert.Equal(-12.1, CDbl(dev.Rows(0)("TotalSinDescuento")), 2)
        Assert.Equal("C", dev.Rows(0)("Estado"))
        Assert.Equal(10.89, Valor("SELECT Saldo FROM Movimientos WHERE Operacion=5"), 2)
        ' The returned hammer puts the stock back from 9 to 10.
        Assert.Equal(10.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=1"))
        Assert.Contains("MARTILLO", Impreso())
        ' The return printed again from its view (dlgVerTicket) lists its lines.
        File.Delete(Path.Combine(Dispositivos, "TICKETS.prn"))
        ' Drops the messages of the return, so the check after the reprint covers the reprint
        ' alone.
        Mensajes.Clear()
        ' The number is set in the initializer, before Show, so the view opens on the return
        ' ticket.
        Using v As New dlgVerTicket With {.CodTicket = CStr(Consulta("SELECT NTicket FROM CabTicket WHERE NTicket LIKE 'D%'").Rows(0)(0))}
            v.Show()
            Pulsar(v, "btnImprimir")
        End Using
        Assert.Empty(Mensajes)
        Assert.Contains("MARTILLO", Impreso())
    End Sub

    ''' <summary>A customer's ticket with points is found in frmDevolucion, but only an article added by its code is
    ''' refunded in cash: the ticket's points stay with the customer.</summary>
    <Fact>
    Public Sub DevolucionDeUnArticuloPorCodigoSinQuitarPuntos()
        Using tpv As New frmTPV
            tpv.Show()
            Vender(tpv, "MAR")
            ' Gives the sold ticket a customer with 5 points directly in the database, and gives
            ' the customer the same 5.
            Ejecuta("UPDATE CabTicket SET Cliente='000001', Puntos=5; UPDATE Clientes SET Puntos=5")
            Responder(Of frmDevolucion)(Sub(d)
                                            Responder(Of dlgBuscarConceptosTickets)(Sub(b)
                                                                                        Ctl(Of TextBox)(b, "txtConcepto").Text = "MART"
                                                                                        Pulsar(b, "btnBuscar")
                                                                                        Pulsar(b, "btnAceptar")
                                                                                    End Sub)
                                            Pulsar(d, "btnBuscarTicket")
                                            ' The refunded article, TEN, is added by its code and
                                            ' was not on the ticket found. The check below shows
                                            ' that the ticket's points then stay with the
                                            ' customer.
                                            Ctl(Of TextBox)(d, "txtBuscarCodigo").Text = "TEN"
                                            Pulsar(d, "btnAñadir")
                                            Ctl(Of RadioButton)(d, "opDevolucion").Checked = True
                                            Contestar(DialogResult.Yes)
                                            Responder(Of dlgGenerarDevolucion)(Sub(g) Pulsar(g, "btnAceptar"))
                                            Pulsar(d, "btnAceptar")
                                        End Sub)
            Pulsar(tpv, "btnDevolucion")
        End Using
        Assert.Equal(1, Consulta("SELECT * FROM CabTicket WHERE NTicket LIKE 'D%'").Rows.Count)
        Assert.Equal(5.0, Valor("SELECT Puntos FROM Clientes WHERE NCliente='000001'"))
    End Sub

    ''' <summary>A sale to a customer left pending (nothing paid), then collected from dlgCredito with
    ''' dlgCobrarTickets: the ticket is closed, the payment recorded and its ticket printed.</summary>
    <Fact>
    Public Sub TicketACreditoCobradoDespues()
        Using tpv As New frmTPV
            tpv.Show()
            Escanear(tpv, "MAR")
            Responder(Of frmVenta)(Sub(v)
                                       Ctl(Of TextBox)(v, "txtNCliente").Text = "000001"
                                       ' Paying 0 in cash leaves the whole 12,10 pending. The Yes
                                       ' answers the question that btnAceptar then asks.
                                       Ctl(Of TextBox)(v, "txtEfectivo").Text = "0"
                                       Contestar(DialogResult.Yes)
                                       Pulsar(v, "btnAceptar")
                                   End Sub)
            Pulsar(tpv, "btnVenta")
            Dim cab = Consulta("SELECT NTicket, Estado, Pendiente, Cliente FROM CabTicket")
            Assert.Equal("P", cab.Rows(0)("Estado"))
            Assert.Equal(12.1, CDbl(cab.Rows(0)("Pendiente")), 2)
            Assert.Equal("000001", cab.Rows(0)("Cliente"))

            File.Delete(Path.Combine(Dispositivos, "TICKETS.prn"))
            Responder(Of dlgCredito)(Sub(c)
                                         Ctl(Of ListView)(c, "lstPendientes").Items(0).Selected = True
                                         Responder(Of dlgCobrarTickets)(Sub(d) Pulsar(d, "btnAceptar"))
                                         ' CobrarTicket is invoked by its name rather than through
                                         ' a control. The list must then be empty, and the dialog
                                         ' is closed here because it stays open after collecting.
                                         Llamar(c, "CobrarTicket")
                                         Assert.Equal(0, Ctl(Of ListView)(c, "lstPendientes").Items.Count)
                                         c.Close()
                                     End Sub)
            Pulsar(tpv, "btnCredito")
            cab = Consulta("SELECT Estado, Pendiente FROM CabTicket")
            Assert.Equal("C", cab.Rows(0)("Estado"))
            Assert.Equal(0.0, CDbl(cab.Rows(0)("Pendiente")))
            ' The collection records the 12,10 as an Operacion 4 movement, the kind written by
            ' cash sales.
            Assert.Equal(12.1, Valor("SELECT Saldo FROM Movimientos WHERE Operacion=4"), 2)
        End Using
        Dim Papel = Impreso()
        Assert.Contains("TICKETS PENDIENTES COBRADOS", Papel)
        Assert.Contains(CStr(Consulta("SELECT NTicket FROM CabTicket").Rows(0)(0)), Papel)
    End Sub

    ''' <summary>Points spent by amount (one point a euro, at most 50 euros) on a 12,10 sale: the sale is paid with
    ''' them, and only the 13 points it needs are spent.</summary>
    <Fact>
    Public Sub PuntosGastadosEnUnaVentaMenor()
        ' One point is worth one euro, with at most 50 euros spent by points, and the customer
        ' starts with 200. A 12,10 sale needs 13 whole points, which leaves 187.
        Ejecuta("UPDATE ConfPuntosPorCantidad SET UsarPorPorcentaje=0, puntosCantidad=1, DescontarCantidad=1, MaximoCantidad=50; UPDATE Clientes SET Puntos=200")
        ComunTPV.Ticket.PuntosPorCantidad = True
        Try
            Using tpv As New frmTPV
                tpv.Show()
                Escanear(tpv, "MAR")
                Responder(Of frmVenta)(Sub(v)
                                           Ctl(Of TextBox)(v, "txtNCliente").Text = "000001"
                                           Ctl(Of CheckBox)(v, "ckGastar").Checked = True
                                           Pulsar(v, "btnAceptar")
                                       End Sub)
                Pulsar(tpv, "btnVenta")
            End Using
        Finally
            ' The flag is shared and the points row is seeded once. Both are restored even when
            ' the test fails, so other tests are not affected.
            ComunTPV.Ticket.PuntosPorCantidad = False
            Ejecuta("UPDATE ConfPuntosPorCantidad SET UsarPorPorcentaje=NULL, puntosCantidad=NULL, DescontarCantidad=NULL, MaximoCantidad=NULL")
        End Try
        Assert.Equal(187.0, Valor("SELECT Puntos FROM Clientes WHERE NCliente='000001'"))
    End Sub

    ''' <summary>A cash entry (frmMovimientos) and the day's closing (frmCierre, dlgCambioEnCaja) printed on the
    ''' ticket printer (dlgImpCierre): the closing counts the sale and the entry, and the drawer is emptied.</summary>
    <Fact>
    Public Sub EntradaDeCajaYCierreDelDia()
        ' Shared closing settings: the drawer is emptied at closing, the change screen is shown,
        ' and 50 is left as change.
        ComunTPV.Ticket.CajaACeroCierre = True
        ComunTPV.Ticket.PantallaCambioCierre = True
        ComunTPV.Ticket.CambioCierre = 50
        Using tpv As New frmTPV
            tpv.Show()
            Vender(tpv, "MAR")
            Responder(Of frmMovimientos)(Sub(m)
                                             Ctl(Of TextBox)(m, "txtMovimiento").Text = "CAMBIO INICIAL"
                                             Ctl(Of TextBox)(m, "txtImporte").Text = "100"
                                             Ctl(Of RadioButton)(m, "opEntrada").Checked = True
                                             ' Records the entry. The form stays open afterwards,
                                             ' so it is closed by hand.
                                             Pulsar(m, "Button1")
                                             m.Close()
                                         End Sub)
            Pulsar(tpv, "btnMovimientos")
            ' The cash entry of 100 is stored with Operacion 2.
            Assert.Equal(100.0, Valor("SELECT Saldo FROM Movimientos WHERE Operacion=2"))

            File.Delete(Path.Combine(Dispositivos, "TICKETS.prn"))
            Responder(Of frmCierre)(Sub(c)
                                        ' Commas are turned into points so the check does not
                                        ' depend on the decimal separator.
                                        Assert.Equal("12.10", Ctl(Of Label)(c, "lbSumTickets").Text.Replace(",", "."))
                                        ' Answers and handlers are queued in the order the closing
                                        ' asks them: a Yes, the change dialog, a Yes, then the
                                        ' print dialog, sent to the ticket printer.
                                        Contestar(DialogResult.Yes)
                                        Responder(Of dlgCambioEnCaja)(Sub(d) Pulsar(d, "btnAceptar"))
                                        Contestar(DialogResult.Yes)
                                        Responder(Of dlgImpCierre)(Sub(d) Pulsar(d, "btnTicket"))
                                        Pulsar(c, "btnAceptar")
                                    End Sub)
            Pulsar(tpv, "btnCierre")
        End Using
        ' The closing counts 12,10 from the sale plus the 100 entry, 112,10, under both Operacion
        ' 3 and Operacion 1.
        Assert.Equal(112.1, Valor("SELECT Saldo FROM Movimientos WHERE Operacion=3"), 2)
        Assert.Equal(112.1, Valor("SELECT Saldo FROM Movimientos WHERE Operacion=1"), 2)
        ' The 50 of change is put back as a new Operacion 2 entry named CAMBIO EN CAJA.
        Assert.Equal(50.0, Valor("SELECT Saldo FROM Movimientos WHERE Operacion=2 AND Concepto='CAMBIO EN CAJA'"))
        Dim Papel = Impreso()
        Assert.Contains("TICKET DE CIERRE", Papel)
        Assert.Contains("ENTRADAS:                    100,00", Papel)
    End Sub

    ''' <summary>A toolbar button of a form (ToolStripButton), clicked.</summary>
    Private Shared Sub PulsarHerramienta(ByVal f As Control, ByVal Barra As String, ByVal Boton As String)
        ' Finds the toolbar item by its name in the strip's Items and raises its click.
        Ctl(Of ToolStrip)(f, Barra).Items(Boton).PerformClick()
    End Sub

    ''' <summary>The report preview (frmImprimir) is checked for the given texts and closed.</summary>
    Private Sub VistaPrevia(ByVal ParamArray Textos() As String)
        ' Must be called before the action that opens the preview. The preview's text is read from
        ' its "Impresora" control, checked for every text given, and the preview is closed.
        Responder(Of frmImprimir)(Sub(v)
                                      Dim Visor = Ctl(Of Control)(v, "Impresora").Text
                                      For Each t In Textos
                                          Assert.Contains(t, Visor)
                                      Next
                                      v.Close()
                                  End Sub)
    End Sub

    ''' <summary>The day's tickets (dlgTickets): the ticket is reprinted, and voiding it deletes it with its
    ''' lines and movements and puts the stock back.</summary>
    <Fact>
    Public Sub TicketsDelDiaReimpresionYAnulacion()
        Using tpv As New frmTPV
            tpv.Show()
            Vender(tpv, "MAR", "TEN")
            Dim NTicket = CStr(Consulta("SELECT NTicket FROM CabTicket").Rows(0)(0))
            File.Delete(Path.Combine(Dispositivos, "TICKETS.prn"))
            Responder(Of dlgTickets)(Sub(t)
                                         ' Picks the day's only ticket. The same selection serves
                                         ' both the reprint and the void that follows.
                                         Ctl(Of ListView)(t, "Tabla").Items(0).Selected = True
                                         Pulsar(t, "btnImprimir")
                                         ' Answers the confirmation of btnAnular, which is queued
                                         ' before the click.
                                         Contestar(DialogResult.Yes)
                                         Pulsar(t, "btnAnular")
                                         t.Close()
                                     End Sub)
            Pulsar(tpv, "btnTickets")
            Assert.Contains(NTicket, Impreso())
        End Using
        Assert.Equal(0, Consulta("SELECT * FROM CabTicket").Rows.Count)
        Assert.Equal(0, Consulta("SELECT * FROM Tickets").Rows.Count)
        ' Voiding also removes the sale's cash movements, so Movimientos is left empty.
        Assert.Equal(0, Consulta("SELECT * FROM Movimientos").Rows.Count)
        Assert.Equal(10.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=1"))
    End Sub

    ''' <summary>The back office (frmTicketsControl) lists the day's ticket and prints the list, shows the
    ''' closing in dlgControlCaja and prints it on A4 (FichaCierre), and deletes the ticket, stock back.</summary>
    <Fact>
    Public Sub ControlDeTicketsYCierres()
        Using tpv As New frmTPV
            tpv.Show()
            Vender(tpv, "MAR", "TEN")
        End Using
        Dim NTicket = CStr(Consulta("SELECT NTicket FROM CabTicket").Rows(0)(0))
        ' Writes a closing directly, numbered 260001 and worth 18,15, that is 12,10 + 6,05 for the
        ' ticket just sold. It gives the closings tab a row, and its number and amount appear on
        ' the closing's sheet.
        ComunTPV.Movimientos(Now, "3", "260001", "CIERRE DE CAJA", "0001", 18.15, "C")
        ModuloComun.CadenaConexion = ModuloComun.Conexion.ConnectionString

        Using f As New frmTicketsControl
            f.Show()
            Dim Tabla = Ctl(Of ListView)(f, "Tabla")
            ' The ticket number is in the row's second column.
            Assert.Equal(NTicket, Tabla.Items(0).SubItems(1).Text)
            VistaPrevia("ListaTickets", NTicket)
            PulsarHerramienta(f, "ToolStrip1", "btnImprimir")

            ' The closings list is on the second tab. It is shown before its first row is selected
            ' and btnVer is clicked.
            Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 1
            Ctl(Of ListView)(f, "lstCierres").Items(0).Selected = True
            Responder(Of dlgControlCaja)(Sub(c)
                                             ' Nested inside the control window's handler, because
                                             ' the A4 print of the closing opens its preview from
                                             ' that window.
                                             VistaPrevia("FichaCierre", "CIERRE DE CAJA Nº: 260001", "TOT. TICKETS COBR. | 18,15")
                                             PulsarHerramienta(c, "ToolStrip1", "ToolStripButton2")
                                             c.Close()
                                         End Sub)
            PulsarHerramienta(f, "ToolStrip1", "btnVer")

            ' Back on the tickets tab, so the delete acts on the ticket list.
            Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 0
            Tabla.Items(0).Selected = True
            Contestar(DialogResult.Yes)
            PulsarHerramienta(f, "ToolStrip1", "btnEliminar")
            Assert.Equal(0, Tabla.Items.Count)
        End Using
        Assert.Equal(0, Consulta("SELECT * FROM CabTicket").Rows.Count)
        ' Deleting the ticket puts the pliers sold back in stock, returning them to 10.
        Assert.Equal(10.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=2"))
    End Sub

    ''' <summary>A sale with no lines is refused with a message and nothing is written.</summary>
    <Fact>
    Public Sub VentaSinLineasRechazada()
        Using tpv As New frmTPV
            tpv.Show()
            Pulsar(tpv, "btnVenta")
        End Using
        ' Besides the message, nothing reaches the database.
        Assert.Equal({"No hay conceptos o artículos."}, Mensajes)
        Assert.Equal(0, Consulta("SELECT * FROM CabTicket").Rows.Count)
    End Sub

    ''' <summary>A manual line (frmConManual) at 12,10 with VAT: the base it shows, which becomes the line's price,
    ''' follows the VAT type chosen after the price.</summary>
    <Fact>
    Public Sub ConceptoManualConOtroTipoDeIVA()
        ' Two VAT types for sales, beside the seeded one. They are removed in the Finally because
        ' the seeded tables are shared by all the tests.
        Ejecuta("INSERT INTO TiposIVA (NIVA, Nombre, Valor, ValorRecargo, Predefinido, Ventas) VALUES ('91', 'VENTA 21', 21, 0, 0, 1), ('92', 'VENTA 10', 10, 0, 0, 1)")
        Try
            Using f As New frmConManual
                f.Show()
                Dim Tipo = Ctl(Of ComboBox)(f, "cmbTipoIVA")
                Tipo.SelectedItem = "VENTA 21"
                Ctl(Of TextBox)(f, "txtPrecio").Text = "12,10"
                ' The type is changed after the price is typed. The base must follow the new type:
                ' 12,10 / 1,10 = 11,0000, where 21 % would have given 10,0000.
                Tipo.SelectedItem = "VENTA 10"
                Assert.Equal("11,0000", Ctl(Of Label)(f, "lblBaseImp").Text)
            End Using
        Finally
            Ejecuta("DELETE FROM TiposIVA WHERE NIVA IN ('91', '92')")
        End Try
    End Sub

End Class
