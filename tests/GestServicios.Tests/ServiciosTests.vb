Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GestServicios

''' <summary>Stock, serial numbers, work orders, service calls, repairs and staff hours, in the demo
''' edition, on a database made by ActuBD.sql in the SQL Server stand-in.</summary>
Public Class ServiciosTests
    Inherits PruebaDeVentanas

    ''' <summary>
    ''' Shared across every instance of the class, so the seed rows are inserted only once per run,
    ''' even though xUnit builds a new instance for each test. Any test that deletes a seed row, or
    ''' adds a customer or operator, must undo that itself: see the serial number put back after
    ''' deletion and the customer '1' and operator '0002' removed afterwards.
    ''' </summary>
    Private Shared Sembrada As Boolean

    Public Sub New()
        MyBase.New("ServiciosPruebas")
        ' Seeding runs before the clean-up below. If it ran afterwards, it would insert rows into
        ' tables the same test then expects empty or reset.
        If Not Sembrada Then Sembrar() : Sembrada = True
        ' Empties every table the tests write movement rows to, so each test starts with no
        ' orders, calls, repairs, hours or absences. Albaranes, Facturas, StockUbicacion and the
        ' ticket tables are missing from this list, so each test that uses them clears them itself
        ' before inserting.
        Ejecuta("DELETE FROM Ordenes; DELETE FROM SubOrdenes; DELETE FROM Avisos; DELETE FROM Reparaciones; DELETE FROM DetalleReparacion; DELETE FROM DetalleReparacion2; DELETE FROM HorasOperarios; DELETE FROM UltimaRegularizacionStock; DELETE FROM DetalleBajasOperario")
        ' Puts both seeded articles back to stock 5 and minimum 2. The stock tests depend on this:
        ' raising by 3 expects 5+3=8, and raising the minimum by 1 expects 2+1=3.
        Ejecuta("UPDATE Articulos SET Stock=5, StockMinimo=2")
        ' The demo edition flag is set on the shared module before any window is built, so every
        ' form created in a test reads it already set.
        ModuloComun.VersionDemostrativa = True
        ' The delivery-note hours setting is reset to False here. Only the test of a day's
        ' delivery notes turns it on, and this reset keeps that setting from leaking into the next
        ' test.
        HorasDeAlbaranes(False)
        ' The demo user's permissions, as the login leaves them.
        DatosPermisos = New DataTable
        ' Valor is typed Boolean so that a later filter on Nombre can switch a single permission
        ' off by assigning False to it.
        DatosPermisos.Columns.Add("ID") : DatosPermisos.Columns.Add("Nombre") : DatosPermisos.Columns.Add("Valor", GetType(Boolean))
        ' The three permissions the screens under test check are all granted. A test that needs
        ' one refused changes it in this table, and the next constructor rebuilds the table with
        ' all three granted again.
        For Each Permiso In {"ALMACENES", "ORDENES", "CUADRANTE TODOS OPERARIOS"}
            DatosPermisos.Rows.Add(DatosPermisos.Rows.Count + 1, Permiso, True)
        Next
        ' Clone copies the columns but no rows, so there are no sub-permissions, only the extra
        ' IdPermiso column.
        DatosSubpermisos = DatosPermisos.Clone
        DatosSubpermisos.Columns.Add("IdPermiso")
    End Sub

    ''' <summary>Two customers, an operator, a series of repairs, two articles and two serial numbers.</summary>
    Private Sub Sembrar()
        ' Two customers with different codes let the repair tests show that two customers' repairs
        ' cannot be put on one delivery note.
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre) VALUES ('000001', 'BAR PEPE')")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre) VALUES ('000002', 'BAR LOLA')")
        ' The labour prices here drive every labour figure in the order and repair tests. At 30
        ' sale and 18 net per hour, 3 hours give 90 sold and 54 cost, and 2 hours give 60.
        Ejecuta("INSERT INTO Operarios (NOperario, Nombre, NombreVenta, Baja, PVPVenta, PrecioNeto) VALUES ('0001', 'ANA', 'MANO DE OBRA', 0, 30, 18)")
        Ejecuta("INSERT INTO SeriesReparaciones (Serie) VALUES ('A')")
        Ejecuta("INSERT INTO TiposIVA (NIVA, Nombre, Valor, ValorRecargo, Predefinido) VALUES ('01', 'IVA 21%', 21, 0, 1)")
        ' Article 1 has family, subfamily and group codes; article 2 has none. Precio 10 and
        ' CosteSinIva 6 are checked unchanged after a new stock is set.
        Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia, Precio, CosteSinIva, NIVA, NFamilia, NSubfamilia, NGrupo) VALUES (1, 'MARTILLO', 'MAR', 10, 6, '01', '01', '01', '01')")
        Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia, Precio, CosteSinIva, NIVA) VALUES (2, 'TENAZAS', 'TEN', 5, 3, '01')")
        ' MAR-0001 has no outgoing delivery note, which keeps it in article 1's stock for the
        ' serial number picker. TEN-7788 has outgoing note A1, which appears in its printed list.
        Ejecuta("INSERT INTO NumerosSerie (NArticulo, NumSerie, MesesGarantia) VALUES ('1', 'MAR-0001', 24)")
        Ejecuta("INSERT INTO NumerosSerie (NArticulo, NumSerie, MesesGarantia, NAlbaranSalida) VALUES ('2', 'TEN-7788', 12, 'A1')")
    End Sub

    ''' <summary>The setting of the hours taken from delivery notes (Module1.HorasAlbaranes, as the main window loads
    ''' it from ConfiguracionHoras).</summary>
    Private Shared Sub HorasDeAlbaranes(ByVal Valor As Boolean)
        ' Module1 is found by name through the assembly of ModuloComun, and its shared field is
        ' set with a Nothing target. If the module or field were renamed, GetType or GetField
        ' would return Nothing and this line would throw NullReferenceException.
        GetType(ModuloComun).Assembly.GetType("GestServicios.Module1").GetField("HorasAlbaranes").SetValue(Nothing, Valor)
    End Sub

    ''' <summary>A toolbar item (or menu item) of a form.</summary>
    Private Shared Function Elemento(ByVal f As Form, ByVal Nombre As String) As ToolStripItem
        ' Visual Basic compiles WithEvents controls into non-public instance properties, so the
        ' toolbar or menu item is read through the property, not a field. A wrong name makes
        ' GetProperty return Nothing and the call fail.
        Return CType(f.GetType.GetProperty(Nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripItem)
    End Function

    Private Shared Sub Herramienta(ByVal f As Form, ByVal Nombre As String)
        ' PerformClick runs the item's Click handler the way a user's click would. Where an item
        ' starts disabled, the tests first wait for it to become enabled, as with btnRegularizar.
        Elemento(f, Nombre).PerformClick()
    End Sub

    ''' <summary>The next report preview (frmImprimir) is checked for the given texts and closed.</summary>
    Private Sub VistaPrevia(ByVal ParamArray Textos() As String)
        ' The handler is registered before the click that opens the preview. Every given text must
        ' be found in the Impresora control's Text, and the preview is then closed so it does not
        ' stay among the open windows.
        Responder(Of frmImprimir)(Sub(v)
                                      For Each t In Textos
                                          Assert.Contains(t, Ctl(Of Control)(v, "Impresora").Text)
                                      Next
                                      v.Close()
                                  End Sub)
    End Sub

    ''' <summary>The main window, for the windows that open in its tabs (its menu from the same database).</summary>
    Private Sub ConVentanaPrincipal()
        ' Fills the global state frmPrincipal needs before it is built: control states, the
        ' scanner dataset, and the connection and connection string of the test database.
        GenerarDatasetEstadoControles()
        dsLector = New dsEscaner
        conexionPrincipal = Conexion
        CadenaConexion = Conexion.ConnectionString
        ' The window is stored in ModuloComun.Principal. Forms opened in its tabs become its
        ' MdiChildren, which is where Abierta looks for them.
        ModuloComun.Principal = New frmPrincipal
        ModuloComun.Principal.Show()
        ' Messages raised while the main window loads are dropped, so a later assertion on
        ' Mensajes sees only those of the steps under test.
        Mensajes.Clear()
    End Sub

    ''' <summary>
    ''' Runs after every test. It closes the main window and its tabs so that the next test, whether
    ''' or not it builds a main window, finds none left from this one.
    ''' </summary>
    Public Overrides Sub Dispose()
        Try
            If ModuloComun.Principal IsNot Nothing Then
                ' The last opened first: a preview is owned by the window that opened it.
                For Each Hija In ModuloComun.Principal.MdiChildren.Reverse
                    Hija.Dispose()
                Next
                ModuloComun.Principal.Dispose()
            End If
            ' Set to Nothing even when no window was built, so later tests never call Abierta on a
            ' disposed window.
            ModuloComun.Principal = Nothing
        Finally
            MyBase.Dispose()
        End Try
    End Sub

    ''' <summary>The open window of type T (one opened in a tab of the main window).</summary>
    Private Shared Function Abierta(Of T As Form)() As T
        ' Single throws if no window of type T is open, or if more than one is, so each caller
        ' also proves exactly one such tab exists.
        Return ModuloComun.Principal.MdiChildren.OfType(Of T).Single
    End Function

    ''' <summary>The stock of two articles seen, raised by 3 (minimum by 1) with dlgIncrementarStock, written
    ''' with Regularizar Stock, and the list printed.</summary>
    <Fact>
    Public Sub StockIncrementadoRegularizadoEImpreso()
        ' frmStock is shown as an MDI child, so a plain MDI container is built as its parent.
        ' Using disposes both at the end.
        Using Padre As New Form With {.IsMdiContainer = True}, f As New frmStock
            Padre.Show()
            f.MdiParent = Padre
            f.Show()
            ' The filter loads both seeded articles into TablaArticulos; the assertion below
            ' counts them.
            Pulsar(f, "btnFiltrar")
            Dim Tabla = Ctl(Of DataGridView)(f, "TablaArticulos")
            Assert.Equal(2, Tabla.Rows.Count)
            Tabla.Rows(0).Selected = True
            Tabla.Rows(1).Selected = True
            ' The dialog's handler is registered before Incrementar is clicked. It raises stock by
            ' 3 and the minimum by 1 for both selected rows.
            Responder(Of dlgIncrementarStock)(Sub(d)
                                                  Ctl(Of NumericUpDown)(d, "udStock").Value = 3
                                                  Ctl(Of NumericUpDown)(d, "udStockMin").Value = 1
                                                  Pulsar(d, "btnAceptar")
                                              End Sub)
            Herramienta(f, "btnIncrementar")
            ' Regularizar is enabled only once the table holds a change, so the test waits for
            ' that before clicking it.
            Esperar(Function() Elemento(f, "btnRegularizar").Enabled)
            ' The Yes answer is queued before the click so it meets the question Regularizar asks.
            Contestar(DialogResult.Yes)
            Herramienta(f, "btnRegularizar")
            ' Article 2 went from 5 to 8 and article 1's minimum from 2 to 3, which shows that
            ' both selected rows were raised, not only the first.
            Assert.Equal(8.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=2"))
            Assert.Equal(3.0, Valor("SELECT StockMinimo FROM Articulos WHERE NArticulo=1"))
            ' One regularization record is written for the whole operation, not one per article.
            Assert.Equal(1, Consulta("SELECT * FROM UltimaRegularizacionStock").Rows.Count)

            ' The print path asks a question before the preview, and it is answered No here. The
            ' preview must then contain the report name, an article and the stock written with a
            ' comma decimal.
            Contestar(DialogResult.No)
            VistaPrevia("StockArticulos", "MARTILLO", "8,00")
            Herramienta(f, "btnImprimir")
        End Using
    End Sub

    ''' <summary>Establecer nuevo stock replaces the stock and minimum of the chosen row only; regularizing writes just
    ''' the new values given and leaves prices and the other rows as they were.</summary>
    <Fact>
    Public Sub StockEstablecidoSoloEnLaFilaElegida()
        Using Padre As New Form With {.IsMdiContainer = True}, f As New frmStock
            Padre.Show()
            f.MdiParent = Padre
            f.Show()
            Pulsar(f, "btnFiltrar")
            ' Only the first row (article 1) is selected, so the new values must reach that row
            ' alone.
            Ctl(Of DataGridView)(f, "TablaArticulos").Rows(0).Selected = True
            Responder(Of dlgIncrementarStock)(Sub(d)
                                                  ' Establecer replaces the values with the ones typed
                                                  ' instead of adding them: 20 and 4, not 5+20 and
                                                  ' 2+4.
                                                  Ctl(Of RadioButton)(d, "rbEstablecer").Checked = True
                                                  Ctl(Of NumericUpDown)(d, "udStock").Value = 20
                                                  Ctl(Of NumericUpDown)(d, "udStockMin").Value = 4
                                                  Pulsar(d, "btnAceptar")
                                              End Sub)
            Herramienta(f, "btnIncrementar")
            Esperar(Function() Elemento(f, "btnRegularizar").Enabled)
            Contestar(DialogResult.Yes)
            Herramienta(f, "btnRegularizar")
        End Using
        Dim Articulos = Consulta("SELECT Stock, StockMinimo, Precio, CosteSinIva FROM Articulos ORDER BY NArticulo")
        ' Row 0 is article 1 with the new stock 20 and minimum 4, and its price 10 and cost 6 are
        ' unchanged. The next row shows article 2 left at 5, 2, 5, 3.
        Assert.Equal({20.0, 4.0, 10.0, 6.0}, Articulos.Rows(0).ItemArray.Select(Function(v) CDbl(v)))
        Assert.Equal({5.0, 2.0, 5.0, 3.0}, Articulos.Rows(1).ItemArray.Select(Function(v) CDbl(v)))
    End Sub

    ''' <summary>A new stock typed in is kept when Regularizar is answered No, and Cerrar asks before losing it (No keeps
    ''' the window); Eliminar entradas de stock removes the stock locations of the chosen article only.</summary>
    <Fact>
    Public Sub StockSinGuardarPreguntadoYUbicacionEliminada()
        ' Two stock locations, one per article, so the deletion below can be seen to remove only
        ' the chosen article's row.
        Ejecuta("DELETE FROM StockUbicacion; INSERT INTO StockUbicacion (NAlmacen, NArticulo, nPasillo, hilera, altura, Cantidad) VALUES ('01', '1', 1, 1, 1, 5); INSERT INTO StockUbicacion (NAlmacen, NArticulo, nPasillo, hilera, altura, Cantidad) VALUES ('01', '2', 1, 1, 2, 5)")
        Using Padre As New Form With {.IsMdiContainer = True}, f As New frmStock
            Padre.Show()
            f.MdiParent = Padre
            f.Show()
            Pulsar(f, "btnFiltrar")
            Dim Tabla = Ctl(Of DataGridView)(f, "TablaArticulos")
            ' Typing straight into the new-stock cell of article 2 marks the table as changed
            ' without any dialog, which enables Regularizar.
            Tabla.Rows(1).Cells("cNStockAct").Value = "9"
            Esperar(Function() Elemento(f, "btnRegularizar").Enabled)
            ' Answering No to the regularize question writes nothing and leaves the typed 9 in the
            ' cell, as the next assertion shows.
            Contestar(DialogResult.No)
            Herramienta(f, "btnRegularizar")
            Assert.Equal("9", Tabla.Rows(1).Cells("cNStockAct").Value)
            ' No to the question about leaving unsaved changes keeps the window open, so its
            ' Visible is still True.
            Contestar(DialogResult.No)
            Herramienta(f, "btnCerrar")
            Assert.True(f.Visible)

            ' The selection is cleared first, so only article 1's row is chosen for deletion.
            Tabla.ClearSelection()
            Tabla.Rows(0).Selected = True
            Contestar(DialogResult.Yes)
            Herramienta(f, "btnEliminarTarifa")
        End Using
        ' The exact three questions, in the order asked, prove that Cerrar asked before closing
        ' and that deleting asked for confirmation. The texts must match the forms' messages
        ' character for character, including the spacing around the line break.
        Assert.Equal({"¿Desea regularizar el stock de los articulos de la tabla actual? " & vbNewLine & " (No se guardaran aquellos que no esten cumplimentados correctamente)", "Los datos de las tablas han cambiado, ¿Desea salir sin guardar?", "Se van a eliminar los registros seleccionados de la tabla de stock de artículos,¿Desea Continuar?"}, Mensajes)
        ' Only article 2's location remains. Single also fails if none or both are left.
        Assert.Equal("2", Consulta("SELECT NArticulo FROM StockUbicacion").Rows.Cast(Of DataRow).Single()(0))
        ' Article 2's stock stays at the reset value of 5, because the typed 9 was never
        ' regularized.
        Assert.Equal(5.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=2"))
        Assert.Equal(0, Consulta("SELECT * FROM UltimaRegularizacionStock").Rows.Count)
    End Sub

    ''' <summary>A serial number found by part of it, its list printed, and deleted.</summary>
    <Fact>
    Public Sub NumeroDeSerieEncontradoImpresoYEliminado()
        Using f As New dlgBuscadorNumsSerie
            f.Show()
            ' With the serial number filter on, the partial text 7788 matches only TEN-7788, not
            ' MAR-0001.
            Ctl(Of CheckBox)(f, "chNumSerie").Checked = True
            Ctl(Of TextBox)(f, "txtNumSerie").Text = "7788"
            Pulsar(f, "btnFiltrar")
            Dim Tabla = Ctl(Of DataGridView)(f, "dgConceptos")
            Assert.Equal(1, Tabla.Rows.Count)
            Assert.Equal("TENAZAS", Tabla.Rows(0).Cells("cArticulo").Value)
            ' The printed list must contain the serial number and its outgoing delivery note A1
            ' from the seed row.
            VistaPrevia("lstNumerosSerie", "TEN-7788", "A1")
            Herramienta(f, "btnImprimir")
            Tabla.Rows(0).Selected = True
            ' Yes is queued for the delete confirmation before Eliminar is clicked.
            Contestar(DialogResult.Yes)
            Herramienta(f, "btnEliminar")
            Assert.Equal(0, Tabla.Rows.Count)
        End Using
        Assert.Equal(0, Consulta("SELECT * FROM NumerosSerie WHERE NumSerie='TEN-7788'").Rows.Count)
        ' The seed runs once per run, so the deleted serial number is inserted again for the tests
        ' that follow.
        Ejecuta("INSERT INTO NumerosSerie (NArticulo, NumSerie, MesesGarantia, NAlbaranSalida) VALUES ('2', 'TEN-7788', 12, 'A1')")
    End Sub

    ''' <summary>The context menu of a serial number opens the incoming delivery note it came in with.</summary>
    <Fact>
    Public Sub NumeroDeSerieAbreSuAlbaranDeEntrada()
        ' A second serial number of article 1 with incoming note E1, the note the context menu
        ' must open.
        Ejecuta("INSERT INTO NumerosSerie (NArticulo, NumSerie, MesesGarantia, NAlbaranEntrada) VALUES ('1', 'MAR-0002', 24, 'E1')")
        ' The delivery note opens in a tab of the main window, so the main window must exist
        ' before the menu is used.
        ConVentanaPrincipal()
        Using f As New dlgBuscadorNumsSerie
            f.Show()
            Ctl(Of CheckBox)(f, "chNumSerie").Checked = True
            Ctl(Of TextBox)(f, "txtNumSerie").Text = "MAR-0002"
            Pulsar(f, "btnFiltrar")
            Ctl(Of DataGridView)(f, "dgConceptos").Rows(0).Selected = True
            Herramienta(f, "VerFacturaToolStripMenuItem")
        End Using
        ' The extra serial number is deleted before the assertion, so a failing assertion still
        ' leaves the seeded table as it was.
        Ejecuta("DELETE FROM NumerosSerie WHERE NumSerie='MAR-0002'")
        ' The incoming delivery note opened in a tab carries the serial number's NAlbaranEntrada.
        Assert.Equal("E1", Abierta(Of frmDetalleAlbaranEntrada)().NAlbaran)
    End Sub

    ''' <summary>The serial numbers of a ticket line (dlgNumerosSerie as the S/N cell of frmTPV opens it): one
    ''' picked from the article's stock in dlgBuscadorNumsSerie and accepted.</summary>
    <Fact>
    Public Sub NumeroDeSerieDelStockElegidoParaUnaLinea()
        ' An empty table with the columns the dialog expects for a line's serial numbers; the
        ' dialog adds the chosen number to it.
        Dim Numeros As New DataTable
        For Each Columna In {"NArticulo", "NumSerie", "NAlbaranEntrada", "NAlbaranSalida", "NTicket", "NFacturaEntrada", "NFacturaSalida", "MesesGarantia", "Comentario"}
            Numeros.Columns.Add(Columna)
        Next
        ' The dialog is set up the way the till line would set it, for article 1 with its
        ' reference and name.
        Using d As New dlgNumerosSerie With {.numerosSerie = Numeros, .tipoDocumento = 4, .codigo = "T260001", .NArticulo = "1", .Referencia = "MAR", .Nombre = "MARTILLO"}
            d.Show()
            ' The picker's handler is registered before the search button. Only MAR-0001 is
            ' listed, because TEN-7788 belongs to article 2.
            Responder(Of dlgBuscadorNumsSerie)(Sub(b)
                                                   Dim Stock = Ctl(Of DataGridView)(b, "dgConceptos")
                                                   Assert.Equal(1, Stock.Rows.Count)
                                                   Stock.Rows(0).Selected = True
                                                   Herramienta(b, "btnSeleccionar")
                                               End Sub)
            Pulsar(d, "btnBuscarArticulos1")
            Dim Linea = Ctl(Of DataGridView)(d, "dgConceptos").Rows
            Assert.Equal(1, Linea.Count)
            ' The chosen number is added to the line with the 24 months of warranty stored in its
            ' seed row.
            Assert.Equal({"MAR-0001", "24"}, {CStr(Linea(0).Cells("cNumSerie").Value), CStr(Linea(0).Cells("cGarantia").Value)})
            Pulsar(d, "Button1")
            ' Accepting with Button1 sets the dialog's ok flag, which the caller reads.
            Assert.True(d.ok)
        End Using
    End Sub

    ''' <summary>From the order finder, an order created in frmDetalleOrden (saving it first without a subject
    ''' is refused), then a sub-order of it.</summary>
    <Fact>
    Public Sub OrdenYSubordenCreadas()
        Using f As New dlgBuscadorOrdenes
            ' The finder is given a customer, so a new order is created for BAR PEPE with code
            ' 000001.
            f.Cliente = "BAR PEPE"
            f.NCliente = "000001"
            f.Show()
            Responder(Of frmDetalleOrden)(Sub(d)
                                              ' The first save, with no subject, is refused with
                                              ' the single message asserted at the end. The second
                                              ' save, after the subject is typed, creates the
                                              ' order.
                                              Herramienta(d, "btnGuardar")
                                              Ctl(Of TextBox)(d, "txtAsunto").Text = "REFORMA"
                                              Herramienta(d, "btnGuardar")
                                              d.Close()
                                          End Sub)
            Pulsar(f, "btnCrearOrden")
            Dim Tabla = Ctl(Of ListView)(f, "Tabla")
            Assert.Equal(1, Tabla.Items.Count)
            ' The new order is selected so that the sub-order is created under it.
            Tabla.Items(0).Selected = True
            Responder(Of frmDetalleOrden)(Sub(d)
                                              Ctl(Of TextBox)(d, "txtAsunto").Text = "PLANTA BAJA"
                                              Herramienta(d, "btnGuardar")
                                              d.Close()
                                          End Sub)
            Pulsar(f, "btnCrearSuborden")
            ' The list now shows the order and its sub-order.
            Assert.Equal(2, Tabla.Items.Count)
        End Using
        Assert.Equal({"Debe especificar un asunto"}, Mensajes)
        Dim Orden = CStr(Consulta("SELECT NOrden FROM Ordenes WHERE Asunto='REFORMA' AND NCliente='000001'").Rows(0)(0))
        ' A sub-order number is built as S, the order number, then /01 for the first one. For
        ' order 26000001 that gives S26000001/01.
        Assert.Equal("S" & Orden & "/01", Consulta("SELECT NSubOrden FROM SubOrdenes WHERE NOrden='" & Orden & "'").Rows(0)(0))
    End Sub

    ''' <summary>An order with a delivery note (a part and labour) and hours booked on it, opened from the order
    ''' finder (Ver Orden) and printed; its Resumen menu lists the parts and the labour, and the order summary shows the delivery
    ''' note of a line (dlgAlbaranesRelacionados) and is printed valued at cost and sale price.</summary>
    <Fact>
    Public Sub OrdenConSusMaterialesManoDeObraYResumen()
        Dim Orden = OrdenAbierta()
        ' The printed order must show its number and subject.
        VistaPrevia("Orden", "26000001", "REFORMA")
        Herramienta(Orden, "btnImprimir")

        ' Each Resumen menu item opens its own tab, read through Abierta.
        Herramienta(Orden, "MaterialesToolStripMenuItem")
        Dim Material = Ctl(Of ListView)(Abierta(Of frmMaterialesPorOrden)(), "tabla").Items(0)
        ' The parts list shows delivery note A1, reference MAR and quantity 2 from the note's
        ' line.
        Assert.Equal({"A1", "MAR", "2"}, {Material.Text, Material.SubItems(1).Text, Material.SubItems(3).Text})
        Herramienta(Orden, "ManoObraToolStripMenuItem")
        Dim Horas = Ctl(Of ListView)(Abierta(Of frmManoObraPorOrden)(), "tabla5").Items(0)
        ' Only the 3 hours booked on the order are listed, for operator ANA.
        Assert.Equal({"ANA", "3 horas"}, {Horas.Text, Horas.SubItems(1).Text})
        ' With sub-orders, an old seven-digit order 2600000 lists the hours of its sub-order S2600000/01, not those
        ' of order 26000001, whose number contains 2600000.
        Ejecuta("INSERT INTO HorasOperarios (NOperario, NOrden, Fecha, Cantidad, TipoHora) VALUES ('0001', 'S2600000/01', '02/12/2026', 2, 0)")
        ' nOrden is set before Show, so the window loads the hours of order 2600000.
        Using m As New frmManoObraPorOrden With {.nOrden = "2600000"}
            m.Show()
            Ctl(Of CheckBox)(m, "ckSubOrdenes3").Checked = True
            Assert.Equal("2 horas", Ctl(Of ListView)(m, "tabla5").Items.Cast(Of ListViewItem).Single.SubItems(1).Text)
        End Using

        ' The summary handler is registered before the Resumen menu is clicked. It picks a valued
        ' listing at cost and sale price, covering both materials and labour.
        Responder(Of dlgResumenOrden)(Sub(d)
                                          Ctl(Of CheckBox)(d, "chValorado").Checked = True
                                          Ctl(Of RadioButton)(d, "opNetoPVP").Checked = True
                                          Ctl(Of RadioButton)(d, "opAmbosListado").Checked = True
                                          Dim Lineas = Ctl(Of DataGridView)(d, "Tabla")
                                          ' There are two lines: the part from DetalleAlbaran and
                                          ' the labour from DetalleAlbaran2.
                                          Assert.Equal(2, Lineas.Rows.Count)
                                          Lineas.Rows(0).Selected = True
                                          ' The nested handler must be registered before
                                          ' btnModificar, which opens the related delivery notes
                                          ' for the selected line.
                                          Responder(Of dlgAlbaranesRelacionados)(Sub(a)
                                                                                     Assert.Equal("A1", Ctl(Of ListView)(a, "Tabla").Items.Cast(Of ListViewItem).Single.Text)
                                                                                     a.Close()
                                                                                 End Sub)
                                          Herramienta(d, "btnModificar")
                                          ' The preview of both sections must include the part,
                                          ' the labour line and the title naming materials and
                                          ' labour.
                                          VistaPrevia("ResumenOrdenAmbos", "MARTILLO", "MANO DE OBRA", "Materiales y Mano de Obra")
                                          Herramienta(d, "btnPrevisualizar")
                                          d.Close()
                                      End Sub)
        Herramienta(Orden, "ResumenToolStripMenuItem")
    End Sub

    ''' <summary>Order 26000001 with a delivery note A1 of base 110 (a part: 20 sold, 12 cost; labour: 90 sold, 54 cost),
    ''' 3 hours booked on it and an invoice F1 (base 110), opened in the main window from the order finder (Ver Orden).</summary>
    Private Function OrdenAbierta() As frmDetalleOrden
        ' The order number 26000001 is what the finder lists and what the printed order shows.
        Ejecuta("INSERT INTO Ordenes (NOrden, NCliente, Cliente, Asunto, FechaEmision, FechaInicio) VALUES ('26000001', '000001', 'BAR PEPE', 'REFORMA', '01/12/2026', '01/12/2026')")
        ' Albaranes is not emptied by the constructor, so it is cleared here before note A1 is
        ' inserted. Its base of 110 is the 20 of the part plus the 90 of the labour.
        Ejecuta("DELETE FROM Albaranes; INSERT INTO Albaranes (NAlbaran, Fecha, NCliente, Cliente, NOrden, BaseImponible, Validado) VALUES ('A1', '02/12/2026', '000001', 'BAR PEPE', '26000001', 110, 1)")
        ' The part line: 2 at 10 gives 20 sold, and 2 at a net 6 gives 12 cost.
        Ejecuta("DELETE FROM DetalleAlbaran; INSERT INTO DetalleAlbaran (NAlbaran, NConcepto, Referencia, Concepto, Cantidad, Abono, Precio, Importe, Neto, ImporteNeto) VALUES ('A1', 0, 'MAR', 'MARTILLO', 2, 0, 10, 20, 6, 12)")
        ' The labour line: 3 hours at 30 gives 90 sold, and 3 at a net 18 gives 54 cost. These
        ' match the operator's seeded prices.
        Ejecuta("DELETE FROM DetalleAlbaran2; INSERT INTO DetalleAlbaran2 (NAlbaran, NConcepto, Referencia, Operario, Cantidad, Precio, Importe, Neto, ImporteNeto) VALUES ('A1', 0, '0001', 'MANO DE OBRA', 3, 30, 90, 18, 54)")
        ' Invoice F1 totals 133.1, which is the base 110 plus 21% VAT, or 110 × 1.21.
        Ejecuta("DELETE FROM Facturas; INSERT INTO Facturas (NFactura, Fecha, NCliente, NOrden, BaseImponible, Total) VALUES ('F1', '03/12/2026', '000001', '26000001', 110, 133.1)")
        Ejecuta("INSERT INTO HorasOperarios (NOperario, NOrden, Fecha, Cantidad, TipoHora) VALUES ('0001', '26000001', '02/12/2026', 3, 0)")
        ConVentanaPrincipal()
        Using f As New dlgBuscadorOrdenes
            f.Show()
            ' The finder holds only this order, so item 0 is it; Ver Orden opens it in a tab of
            ' the main window.
            Ctl(Of ListView)(f, "Tabla").Items(0).Selected = True
            Pulsar(f, "btnVerOrden")
        End Using
        ' The order window is returned still open in its tab, for the caller's menu clicks. The
        ' main window's disposal closes it.
        Return Abierta(Of frmDetalleOrden)()
    End Function

    ''' <summary>Two equal lines of the order's delivery note are both summed in the detail of its notes.</summary>
    <Fact>
    Public Sub AlbaranDeLaOrdenConDosLineasIguales()
        Dim Orden = OrdenAbierta()
        ' A second line, identical except for NConcepto 1, on the same note A1.
        Ejecuta("INSERT INTO DetalleAlbaran (NAlbaran, NConcepto, Referencia, Concepto, Cantidad, Abono, Precio, Importe, Neto, ImporteNeto) VALUES ('A1', 1, 'MAR', 'MARTILLO', 2, 0, 10, 20, 6, 12)")
        Herramienta(Orden, "AlbaranesToolStripMenuItem")
        Dim Lineas = Ctl(Of ListView)(Abierta(Of frmAlbaranesPorOrden)(), "tabla4").Items.Cast(Of ListViewItem)
        Dim Martillo = Lineas.Single(Function(i) i.SubItems(1).Text = "MAR")
        ' Both lines are added together rather than one hiding the other: quantity 2+2=4 and
        ' amount 20+20=40,00.
        Assert.Equal({"4", "40,00"}, {Martillo.SubItems(3).Text, Martillo.SubItems(8).Text})
    End Sub

    ''' <summary>The order's Resumen menu lists its delivery note (opened with Ver) and its invoice (printed),
    ''' and totals its costs and income (parts, and hours at the operator's prices), printed too.</summary>
    <Fact>
    Public Sub OrdenConSusAlbaranesFacturasYTotales()
        Dim Orden = OrdenAbierta()
        Herramienta(Orden, "AlbaranesToolStripMenuItem")
        Dim Albaranes = Abierta(Of frmAlbaranesPorOrden)()
        ' The total is note A1's base of 110, shown with a comma decimal.
        Assert.Equal("110,00", Ctl(Of Label)(Albaranes, "lbTotalImporte").Text)
        ' The note's two lines are listed: the part and the labour.
        Assert.Equal(2, Ctl(Of ListView)(Albaranes, "tabla4").Items.Count)
        Ctl(Of ListView)(Albaranes, "tabla3").Items(0).Selected = True
        Herramienta(Albaranes, "btnVer")
        Assert.Equal("MARTILLO", Ctl(Of DataGridView)(Abierta(Of frmDetalleAlbaran)(), "dgMateriales").Rows(0).Cells("cConceptoMaterial").Value)

        Herramienta(Orden, "FacturasToolStripMenuItem")
        Dim Facturas = Abierta(Of frmFacturasPorOrden)()
        ' Issued invoices are on the second tab, so it is selected before its list is read.
        Ctl(Of TabControl)(Facturas, "TabControl1").SelectedIndex = 1
        Dim Emitidas = Ctl(Of ListView)(Facturas, "tabla3").Items
        Assert.Equal({"F1", "BAR PEPE", "110,00"}, {Emitidas(0).Text, Emitidas(0).SubItems(2).Text, Emitidas(0).SubItems(3).Text})
        ' The invoice list is printed with its total of 133,1, which comes from the invoice row.
        VistaPrevia("lstResumenFactOrdenes", "F1", "133,1")
        Herramienta(Facturas, "btnImprimir")

        Herramienta(Orden, "TotalesToolStripMenuItem")
        Dim Totales = Abierta(Of frmTotalesPorOrden)()
        Dim Importe = Function(Nombre As String) Ctl(Of Label)(Totales, Nombre).Text
        ' Costs are 12 for parts and 54 for labour, invoiced is 110, and income is 20 for parts
        ' and 90 for labour, all taken from the rows inserted by OrdenAbierta.
        Assert.Equal({"12,00", "54,00", "110,00", "20,00", "90,00"}, {Importe("lbTotalCostesMateriales"), Importe("lbTotalCostesManoObra"), Importe("lbFacturasEmitidas"), Importe("lbIngresosMateriales"), Importe("lbIngresosManoObra")})
        VistaPrevia("TotalesOrden", "REFORMA", "220")
        Herramienta(Totales, "btnImprimir")
    End Sub

    ''' <summary>A service call entered (Nuevo of frmAvisos, frmDetalleAviso) for a customer and an operator,
    ''' validated, its report printed, then set EN CURSO with Cambio Estado (dlgCambioEstadoAviso).</summary>
    <Fact>
    Public Sub AvisoRegistradoImpresoYEnCurso()
        ' The printed call report opens in the main window, where it is read after the detail
        ' window has closed.
        ConVentanaPrincipal()
        Using f As New frmAvisos
            f.Show()
            Responder(Of frmDetalleAviso)(Sub(d)
                                              Ctl(Of TextBox)(d, "txtNCliente").Text = "000001"
                                              ' The private loader is called directly, to bring
                                              ' the customer's name for the code typed.
                                              Llamar(d, "CargarDatosCliente")
                                              Ctl(Of TextBox)(d, "txtDescripcion").Text = "CALDERA NO ENCIENDE"
                                              ' Index 1 is the operator saved as 0001, as the
                                              ' assertion below shows.
                                              Ctl(Of ComboBox)(d, "cbOperario").SelectedIndex = 1
                                              Herramienta(d, "btnGuardar")
                                              ' Validating after saving is what makes Validado
                                              ' True on the stored call.
                                              Pulsar(d, "btnValidar")
                                              Herramienta(d, "btnImprimir")
                                              d.Close()
                                          End Sub)
            Herramienta(f, "btnNuevo")
            Dim Tabla = Ctl(Of ListView)(f, "Tabla")
            ' The list fills after the detail window closes, so the test waits for the call to
            ' appear in it.
            Esperar(Function() Tabla.Items.Count = 1)
            Tabla.Items(0).Selected = True
            ' Registered before Cambio Estado. EN CURSO also sets the start date to today, which
            ' is asserted below.
            Responder(Of dlgCambioEstadoAviso)(Sub(d)
                                                   Ctl(Of RadioButton)(d, "rbEnCurso").Checked = True
                                                   Pulsar(d, "btnAceptar")
                                               End Sub)
            Herramienta(f, "btnCambioEstado")
        End Using
        Dim Aviso = Consulta("SELECT NAviso, Cliente, NOperario, Estado, FechaInicio, Validado FROM Avisos").Rows(0)
        Assert.Equal({"BAR PEPE", "0001", "EN CURSO", Today.ToShortDateString, "True"}, {Aviso("Cliente"), Aviso("NOperario"), Aviso("Estado"), CDate(Aviso("FechaInicio")).ToShortDateString, CStr(Aviso("Validado"))})
        ' The preview is still open, because it was never closed, so its text is read here from
        ' the main window's tabs.
        Dim Parte = Ctl(Of Control)(Abierta(Of frmImprimir)(), "Impresora").Text
        Assert.Contains("Aviso", Parte)
        ' The report line joins the call number, customer code and name with " | ".
        Assert.Contains(CStr(Aviso("NAviso")) & " | 000001 | BAR PEPE", Parte)
        Assert.Contains("CALDERA NO ENCIENDE", Parte)
    End Sub

    ''' <summary>A new service call for customer code 1 is his, not 000001's, whose code contains it; an operator
    ''' picked and then cancelled is not saved with it.</summary>
    <Fact>
    Public Sub AvisoDelClienteEscritoYSinOperarioCancelado()
        ' A customer whose code 1 is contained in 000001, to show that the call is tied to exactly
        ' the code typed.
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre) VALUES ('1', 'BAR PACO')")
        Using d As New frmDetalleAviso
            d.Show()
            Ctl(Of TextBox)(d, "txtNCliente").Text = "1"
            Llamar(d, "CargarDatosCliente")
            Herramienta(d, "btnGuardar")
            ' Modificar, then choosing an operator and cancelling with Yes to the question, must
            ' drop the operator so the next save stores none.
            Herramienta(d, "btnModificar")
            Ctl(Of ComboBox)(d, "cbOperario").SelectedIndex = 1
            Contestar(DialogResult.Yes)
            Herramienta(d, "btnCancelar")
            Herramienta(d, "btnModificar")
            Herramienta(d, "btnGuardar")
        End Using
        ' The extra customer is removed before the assertion, so the seeded customers stay as they
        ' were even if it fails.
        Ejecuta("DELETE FROM Clientes WHERE NCliente='1'")
        ' The saved call has code 1 with its own name and an empty operator.
        Assert.Equal({"1", "BAR PACO", ""}, Consulta("SELECT NCliente, Cliente, NOperario FROM Avisos").Rows(0).ItemArray.Select(Function(c) CStr(c)))
    End Sub

    ''' <summary>The internal delivery notes of a service call (Albaranes internos ▸ Ver Albaranes, refused with
    ''' no call chosen; frmAlbaranesAviso) are listed, one opened with Ver and archived; then the call is archived.</summary>
    <Fact>
    Public Sub AvisoConSusAlbaranesArchivados()
        Ejecuta("INSERT INTO Avisos (NAviso, NCliente, Cliente, Estado, FechaRecepcion) VALUES ('000007', '000001', 'BAR PEPE', 'PENDIENTE', '01/12/2026')")
        ' The note's NOrden holds the call number 000007, which ties it to the call.
        Ejecuta("DELETE FROM Albaranes; INSERT INTO Albaranes (NAlbaran, Fecha, NCliente, Cliente, NOrden, BaseImponible) VALUES ('V1', '02/12/2026', '000001', 'BAR PEPE', '000007', 25)")
        ConVentanaPrincipal()
        Dim f As New frmAvisos
        ' The list is opened in a main-window tab, where its reload on activation applies.
        ModuloComun.Principal.AbrirForm(f, "Avisos")
        Dim Tabla = Ctl(Of ListView)(f, "Tabla")
        Esperar(Function() Tabla.Items.Count = 1)
        ' The list is built again 500 ms after the window is activated (Timer1), which drops a selection made before.
        Esperar(Function() False, 1)
        Herramienta(f, "VerAlbaranesToolStripMenuItem")
        ' With nothing selected, Ver Albaranes only shows this message.
        Assert.Equal({"Debe seleccionar una aviso."}, Mensajes)
        Tabla.Items(0).Selected = True
        Herramienta(f, "VerAlbaranesToolStripMenuItem")
        ' Single proves that the only note listed for the call is V1.
        Dim Albaran = Ctl(Of ListView)(Abierta(Of frmAlbaranesAviso)(), "tabla3").Items.Cast(Of ListViewItem).Single
        Assert.Equal("V1", Albaran.Text)
        Albaran.Selected = True
        Herramienta(Abierta(Of frmAlbaranesAviso)(), "btnVer")
        Assert.Equal("BAR PEPE", Ctl(Of TextBox)(Abierta(Of frmDetalleAlbaran)(), "txtCliente").Text)
        ' Yes is queued for the archive question.
        Contestar(DialogResult.Yes)
        Herramienta(Abierta(Of frmAlbaranesAviso)(), "btnArchivar")
        Herramienta(Abierta(Of frmAlbaranesAviso)(), "btnCerrar")
        ' Archiving from the call's note list sets Archivado on the note itself.
        Assert.True(CBool(Consulta("SELECT Archivado FROM Albaranes WHERE NAlbaran='V1'").Rows(0)(0)))

        Contestar(DialogResult.Yes)
        Herramienta(f, "btnArchivar")
        ' The archived call leaves the list at once.
        Assert.Equal(0, Tabla.Items.Count)
        Assert.True(CBool(Consulta("SELECT Archivado FROM Avisos WHERE NAviso='000007'").Rows(0)(0)))
    End Sub

    ''' <summary>A repair moved PENDIENTE → EN CURSO → REPARADO with dlgCambioEstado; opening the dialog again
    ''' shows and keeps its end date, not its start date.</summary>
    <Fact>
    Public Sub ReparacionPorSusEstados()
        ' The repair starts PENDIENTE, the first of the three states.
        Ejecuta("INSERT INTO Reparaciones (NReparacion, FechaInicio, Estado, NCliente, Cliente) VALUES ('A260001', '01/12/2026', 'PENDIENTE', '000001', 'BAR PEPE')")
        Using f As New frmReparaciones
            f.Show()
            Esperar(Function() Ctl(Of ListView)(f, "Tabla").Items.Count = 1)
            ' Each change selects the repair again, registers the dialog's choices followed by
            ' Aceptar, and then clicks Cambio Estado.
            Dim Cambiar = Sub(Accion As Action(Of dlgCambioEstado))
                              Ctl(Of ListView)(f, "Tabla").Items(0).Selected = True
                              Responder(Of dlgCambioEstado)(Sub(d)
                                                                Accion(d)
                                                                Pulsar(d, "btnAceptar")
                                                            End Sub)
                              Herramienta(f, "btnCambioEstado")
                          End Sub
            Cambiar(Sub(d) Ctl(Of RadioButton)(d, "rbEnCurso").Checked = True)
            Assert.Equal("EN CURSO", Consulta("SELECT Estado FROM Reparaciones").Rows(0)(0))
            Cambiar(Sub(d)
                        Ctl(Of RadioButton)(d, "rbReparado").Checked = True
                        ' Choosing REPARADO goes with an end date, which the dialog must store as
                        ' FechaFin.
                        Ctl(Of DateTimePicker)(d, "dtFechaFin").Value = #12/20/2026#
                    End Sub)
            ' Opened a third time, the dialog must show the stored end date, not the start date.
            ' Accepting it unchanged must keep it.
            Cambiar(Sub(d) Assert.Equal(#12/20/2026#, Ctl(Of DateTimePicker)(d, "dtFechaFin").Value.Date))
        End Using
        Dim Reparacion = Consulta("SELECT Estado, FechaFin FROM Reparaciones").Rows(0)
        Assert.Equal("REPARADO", Reparacion("Estado"))
        Assert.Equal(#12/20/2026#, CDate(Reparacion("FechaFin")).Date)
    End Sub

    ''' <summary>Two repairs of two customers are refused a delivery note together; the internal delivery note of
    ''' one (Albaranes internos ▸ Ver Albaranes, frmAlbaranesReparacion) is archived, and the other repair is archived,
    ''' then found with Buscar in the archived list.</summary>
    <Fact>
    Public Sub ReparacionesConSusAlbaranesArchivadas()
        Ejecuta("INSERT INTO Reparaciones (NReparacion, FechaInicio, Estado, NCliente, Cliente) VALUES ('A260001', '01/12/2026', 'PENDIENTE', '000001', 'BAR PEPE')")
        Ejecuta("INSERT INTO Reparaciones (NReparacion, FechaInicio, Estado, NCliente, Cliente) VALUES ('A260002', '02/12/2026', 'PENDIENTE', '000002', 'BAR LOLA')")
        Ejecuta("DELETE FROM Albaranes; INSERT INTO Albaranes (NAlbaran, Fecha, NCliente, Cliente, NOrden, BaseImponible) VALUES ('R1', '02/12/2026', '000001', 'BAR PEPE', 'A260001', 40)")
        ConVentanaPrincipal()
        Dim f As New frmReparaciones
        ModuloComun.Principal.AbrirForm(f, "Reparaciones")
        Dim Tabla = Ctl(Of ListView)(f, "Tabla")
        Esperar(Function() Tabla.Items.Count = 2)
        ' Finds a repair's row by its number in the second column. Single throws if it is missing
        ' or listed twice.
        Dim Fila = Function(Numero As String) Tabla.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = Numero)
        Fila("A260001").Selected = True
        Fila("A260002").Selected = True
        ' With repairs of BAR PEPE and BAR LOLA both selected, making a delivery note is refused
        ' with one message.
        Herramienta(f, "AlbaranToolStripMenuItem")
        Assert.Equal({"No se pueden albaranar reparaciones de distintos clientes"}, Mensajes)

        Fila("A260002").Selected = False
        Herramienta(f, "VerAlbaranesToolStripMenuItem")
        Dim Albaranes = Abierta(Of frmAlbaranesReparacion)()
        ' The note list gets the chosen repair's number and customer.
        Assert.Equal({"A260001", "BAR PEPE"}, {Albaranes.Orden, Albaranes.Cliente})
        Dim Albaran = Ctl(Of ListView)(Albaranes, "tabla3").Items.Cast(Of ListViewItem).Single
        Assert.Equal("R1", Albaran.Text)
        Albaran.Selected = True
        ' Yes is queued for the archive question about note R1.
        Contestar(DialogResult.Yes)
        Herramienta(Albaranes, "btnArchivar")
        Herramienta(Albaranes, "btnCerrar")
        ' Back in the list, Timer1 builds it again 500 ms after it is activated, which drops a selection made before.
        Esperar(Function() False, 1)

        Fila("A260001").Selected = False
        Fila("A260002").Selected = True
        Contestar(DialogResult.Yes)
        Herramienta(f, "btnArchivar")
        ' The archived repair leaves the list, so only the other one is left.
        Assert.Equal("A260001", Tabla.Items.Cast(Of ListViewItem).Single.SubItems(1).Text)
        ' The finder is searched by the archived repair's number; choosing it switches the list to
        ' the archived repairs and selects it.
        Responder(Of dlgBuscador)(Sub(b)
                                      Ctl(Of TextBox)(b, "txtCodigo").Text = "A260002"
                                      Esperar(Function() Ctl(Of ListView)(b, "Tabla").Items.Count = 1)
                                      Ctl(Of ListView)(b, "Tabla").Items(0).Selected = True
                                      Pulsar(b, "btnAceptar")
                                  End Sub)
        Herramienta(f, "btnBuscarAlbaran")
        Assert.Equal("A260002", Tabla.SelectedItems.Cast(Of ListViewItem).Single.SubItems(1).Text)
        ' The title shows that the list now holds archived repairs.
        Assert.Equal("Reparaciones Archivados", f.Text)
        Assert.True(CBool(Consulta("SELECT Archivado FROM Albaranes WHERE NAlbaran='R1'").Rows(0)(0)))
        Assert.True(CBool(Consulta("SELECT Archivado FROM Reparaciones WHERE NReparacion='A260002'").Rows(0)(0)))
    End Sub

    ''' <summary>Ver opens the chosen repair in its tab with its data; back in the list, the reloaded list
    ''' selects it again.</summary>
    <Fact>
    Public Sub ReparacionVistaYElegidaAlVolver()
        Ejecuta("INSERT INTO Reparaciones (NReparacion, FechaInicio, Estado, NCliente, Cliente, Descripcion) VALUES ('A260001', '01/12/2026', 'PENDIENTE', '000001', 'BAR PEPE', 'NO ENCIENDE')")
        ConVentanaPrincipal()
        Dim f As New frmReparaciones
        ModuloComun.Principal.AbrirForm(f, "Reparaciones")
        Dim Tabla = Ctl(Of ListView)(f, "Tabla")
        Esperar(Function() Tabla.Items.Count = 1)
        Tabla.Items(0).Selected = True
        ' Ver opens the repair in a tab of the main window, and its description shows the stored
        ' text.
        Herramienta(f, "btnVer")
        Assert.Equal("NO ENCIENDE", Ctl(Of TextBox)(Abierta(Of frmDetalleReparacion)(), "txtDescripcion").Text)
        ' The selection is cleared, so reselecting on activation is what the test sees.
        Tabla.SelectedItems.Clear()
        ' Activating the list reloads it, and the reload selects again the repair that was last
        ' viewed.
        f.Activate()
        Esperar(Function() Tabla.SelectedItems.Count = 1)
        Assert.Equal("A260001", Tabla.SelectedItems(0).SubItems(1).Text)
    End Sub

    ''' <summary>A new repair (Nuevo of frmReparaciones) with a material line and a labour line typed into the
    ''' grids' new rows, filled in from the article and the operator, saved, and its report (Parte) and final report
    ''' (Parte Final) shown.</summary>
    <Fact>
    Public Sub ReparacionConMaterialYManoDeObra()
        ConVentanaPrincipal()
        ' Nuevo opens the new repair in a main-window tab. That tab outlives this list window,
        ' which is disposed here.
        Using f As New frmReparaciones
            f.Show()
            Herramienta(f, "btnNuevo")
        End Using
        Dim r = Abierta(Of frmDetalleReparacion)()
        Ctl(Of TextBox)(r, "txtNCliente").Text = "000001"
        Llamar(r, "CargarDatosCliente")
        Ctl(Of TextBox)(r, "txtDescripcion").Text = "NO IMPRIME"
        Dim Materiales = Ctl(Of DataGridView)(r, "dgMateriales"), Trabajos = Ctl(Of DataGridView)(r, "dgTrabajos")
        ' Typing the reference into the new row fills the concept from article 1.
        Escribir(Materiales, 0, "cReferenciaMaterial", "MAR")
        Assert.Equal("MARTILLO", Materiales.Rows(0).Cells("cConceptoMaterial").Value)
        Escribir(Materiales, 0, "cCantidadMaterial", "1")
        ' The labour reference 1 is saved as operator 0001 with its sale name, as the stored row
        ' shows.
        Escribir(Trabajos, 0, "cRefTrabajo", "1")
        Escribir(Trabajos, 0, "cCantidadTrabajo", "2")
        Herramienta(r, "btnGuardar")
        ' Saving must raise no message at all.
        Assert.Empty(Mensajes)
        Dim Numero = CStr(Consulta("SELECT NReparacion FROM Reparaciones WHERE NCliente='000001' AND Descripcion='NO IMPRIME'").Rows(0)(0))
        Assert.Equal("MAR", Consulta("SELECT Referencia FROM DetalleReparacion WHERE NReparacion='" & Numero & "'").Rows(0)(0))
        Dim Trabajo = Consulta("SELECT Cantidad, Referencia, Operario FROM DetalleReparacion2 WHERE NReparacion='" & Numero & "'").Rows(0)
        ' CDbl and CStr make the quantity read as 2 whatever numeric type the column returns.
        Assert.Equal({"2", "0001", "MANO DE OBRA"}, {CStr(CDbl(Trabajo(0))), Trabajo(1), Trabajo(2)})

        ' On the saved repair, modified, another customer picked with the search of the emptied customer box (Enter)
        ' brings that customer's data.
        Ejecuta("UPDATE Clientes SET NIF='', MostrarObservacionesAlb=1, ObservacionesAlb='LLAMAR ANTES' WHERE NCliente='000002'")
        ' The customer changes above are undone in Finally, so the other tests still see customer
        ' 000002 as seeded.
        Try
            Herramienta(r, "btnModificar")
            Dim Cliente = Ctl(Of TextBox)(r, "txtNCliente")
            ' With the customer box empty, Enter opens the customer finder instead of loading a
            ' code.
            Cliente.Text = ""
            ' The finder's handler is registered before the key handler runs, and it picks
            ' customer 000002.
            Responder(Of dlgBuscador)(Sub(b)
                                          Ctl(Of ListView)(b, "Tabla").Items.Cast(Of ListViewItem).First(Function(i) i.Text = "000002").Selected = True
                                          Pulsar(b, "btnAceptar")
                                      End Sub)
            Llamar(r, "txtNCliente_KeyDown", Cliente, New KeyEventArgs(Keys.Enter))
            ' The new customer's code and its delivery-note remarks are brought into the repair,
            ' since that customer is set to show them.
            Assert.Equal({"000002", "LLAMAR ANTES"}, {Cliente.Text, Ctl(Of TextBox)(r, "txtObservaciones").Text})
            Herramienta(r, "btnGuardar")
        Finally
            Ejecuta("UPDATE Clientes SET NIF=NULL, MostrarObservacionesAlb=0, ObservacionesAlb=NULL WHERE NCliente='000002'")
        End Try

        Herramienta(r, "ImprimirParteInicioToolStripMenuItem")
        Herramienta(r, "ImprimirParteFinalToolStripMenuItem")
        ' Both reports stay open in the main window, in the order they were printed: the start
        ' report first, then the final one.
        Dim Partes = ModuloComun.Principal.MdiChildren.OfType(Of frmImprimir).Select(Function(v) Ctl(Of Control)(v, "Impresora").Text).ToArray
        Assert.Equal(2, Partes.Length)
        ' The line break after Reparacion tells the start report apart from the final one, whose
        ' text begins with ReparacionFinal.
        Assert.StartsWith("Reparacion" & vbCrLf, Partes(0))
        Assert.Contains("NO IMPRIME", Partes(0))
        Assert.StartsWith("ReparacionFinal", Partes(1))
        Assert.Contains(Numero, Partes(1))
        Assert.Contains("MARTILLO", Partes(1))
    End Sub

    ''' <summary>The repair settings (series of the delivery notes, clauses) saved on closing.</summary>
    <Fact>
    Public Sub ConfiguracionDeReparacionesGuardada()
        ' Two delivery-note series; index 1 in the combo is R.
        Ejecuta("DELETE FROM SeriesAlbaranes; INSERT INTO SeriesAlbaranes (Serie) VALUES ('A'); INSERT INTO SeriesAlbaranes (Serie) VALUES ('R')")
        Using f As New dlgConfigReparaciones
            f.Show()
            Ctl(Of ComboBox)(f, "cmbSerie").SelectedIndex = 1
            Ctl(Of TextBox)(f, "txtObservaciones").Text = "GARANTIA DE 3 MESES"
            ' Cancelar closes the window, and closing saves the settings, as the stored row below
            ' shows.
            Pulsar(f, "btnCancelar")
        End Using
        Dim Config = Consulta("SELECT SerieAlbaranes, Clausulas FROM ConfiguracionReparaciones")
        ' Exactly one settings row is kept.
        Assert.Equal(1, Config.Rows.Count)
        Assert.Equal("R", Config.Rows(0)("SerieAlbaranes"))
        Assert.Equal("GARANTIA DE 3 MESES", Config.Rows(0)("Clausulas"))
    End Sub

    ''' <summary>In the hours grid, Introducir Horas opens frmIntroducirHorasCuadrante, where 8 hours
    ''' of this Monday go to an order chosen with its button cell; the month's grid then shows them and its summary is
    ''' printed.</summary>
    <Fact>
    Public Sub HorasIntroducidasEnElCuadranteEImpresas()
        Ejecuta("INSERT INTO Ordenes (NOrden, NCliente, Cliente, Asunto, FechaEmision) VALUES ('26000001', '000001', 'BAR PEPE', 'REFORMA', '01/12/2026')")
        ' This is the Monday of the current week. DayOfWeek counts from Sunday as 0, so (d + 6)
        ' Mod 7 is the number of days since Monday. On a Wednesday (3), it gives 9 Mod 7 = 2, so
        ' the date goes back two days.
        Dim Lunes = Today.AddDays(-((Today.DayOfWeek + 6) Mod 7))
        Using f As New frmCuadranteHoras
            f.Show()
            Responder(Of frmIntroducirHorasCuadrante)(Sub(d)
                                                          ' It opens on this week, Monday to Sunday.
                                                          Assert.Equal(Lunes, CDate(Ctl(Of Label)(d, "lbDesde").Text))
                                                          Herramienta(d, "btnModificar")
                                                          Dim Tabla = Ctl(Of DataGridView)(d, "Tabla")
                                                          ' A row is added by hand. Column 0 holds the worker,
                                                          ' column 2 the order's button cell and column 3 the
                                                          ' hours.
                                                          Tabla.Rows.Add()
                                                          Tabla.CurrentCell = Nothing
                                                          ' The hours cell must be editable on the new row.
                                                          Assert.False(Tabla.Rows(0).Cells(3).ReadOnly)
                                                          ' SELECCIONAR is the placeholder left in the worker
                                                          ' cell, and saving with it is refused.
                                                          Tabla.Rows(0).Cells(0).Value = "SELECCIONAR"
                                                          Tabla.Rows(0).Cells(3).Value = "8"
                                                          Responder(Of dlgBuscadorOrdenes)(Sub(b)
                                                                                               Ctl(Of ListView)(b, "Tabla").Items(0).Selected = True
                                                                                               Pulsar(b, "btnAceptar")
                                                                                           End Sub)
                                                          ' The button cell's click handler is called
                                                          ' directly. The order finder's handler is already
                                                          ' registered and picks the only order.
                                                          Llamar(d, "Tabla_CellClick", Tabla, New DataGridViewCellEventArgs(2, 0))
                                                          ' The worker left at the new row's placeholder is refused.
                                                          Herramienta(d, "btnGuardar")
                                                          Assert.Equal(0.0, Valor("SELECT COUNT(*) FROM HorasOperarios"))
                                                          ' Only with a real worker, written as name and code,
                                                          ' does the save store the 8 hours.
                                                          Tabla.Rows(0).Cells(0).Value = "ANA - 0001"
                                                          Herramienta(d, "btnGuardar")
                                                          d.Close()
                                                      End Sub)
            Herramienta(f, "btnIntroducirHoras")
            ' The single message is the one from the save refused with the placeholder.
            Assert.Equal({"Debe especificar un operario"}, Mensajes)
            Assert.Equal(8.0, Valor("SELECT SUM(Cantidad) FROM HorasOperarios WHERE NOperario='0001' AND NOrden='26000001'"))
            ' The hours are stored on the Monday of this week.
            Assert.Equal(8.0, Valor("SELECT Cantidad FROM HorasOperarios WHERE Fecha='" & Lunes.ToShortDateString & "'"))

            Pulsar(f, "btnVer")
            ' The grid shows the current month, so its summary includes the Monday's hours only
            ' when that Monday falls in this month.
            If Lunes.Month = Today.Month Then Assert.Contains("LAB: 8 h.", Ctl(Of Label)(f, "lbResumen").Text)
            VistaPrevia("ResumenHoras", "ANA - 0001", MonthName(Today.Month))
            Herramienta(f, "btnImprimirResumen")
        End Using
    End Sub

    ''' <summary>A user without the all-workers permission sees and saves only the hours of the user's own worker of the week:
    ''' another worker's hours are neither listed nor deleted.</summary>
    <Fact>
    Public Sub HorasDeOtroOperarioFueraDelCuadranteSinPermiso()
        ' Refuses the all-workers permission only for this test, since the constructor grants it
        ' again.
        DatosPermisos.Select("Nombre='CUADRANTE TODOS OPERARIOS'")(0)("Valor") = False
        ' The current operator is set to 0001 in the shared module, so without the permission only
        ' 0001's hours are loaded.
        GetType(frmTPV).Assembly.GetType("GestServicios.Module1").GetField("NOperarioActual").SetValue(Nothing, "0001")
        ' The second operator is inserted before Try, and Finally removes it.
        Ejecuta("INSERT INTO Operarios (NOperario, Nombre, Baja) VALUES ('0002', 'LUIS', 0)")
        Try
            ' Five hours for the other worker on this week's Monday, inside the week the window
            ' shows.
            Ejecuta("INSERT INTO HorasOperarios (NOperario, NOrden, Fecha, Cantidad, TipoHora) VALUES ('0002', '26000001', '" & Today.AddDays(-((Today.DayOfWeek + 6) Mod 7)).ToShortDateString & "', 5, 0)")
            Using d As New frmIntroducirHorasCuadrante
                d.Show()
                ' The new row is not counted, so zero means that the other worker's hours are not
                ' listed.
                Assert.Equal(0, Ctl(Of DataGridView)(d, "Tabla").Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                Herramienta(d, "btnModificar")
                Herramienta(d, "btnGuardar")
            End Using
            ' Saving a week with no rows leaves the other worker's 5 hours in place.
            Assert.Equal(5.0, Valor("SELECT SUM(Cantidad) FROM HorasOperarios WHERE NOperario='0002'"))
        Finally
            Ejecuta("DELETE FROM Operarios WHERE NOperario='0002'")
        End Try
    End Sub

    ''' <summary>In this month's grid, day 3 of an absence (stored with no hours) is marked, and its buttons
    ''' show the absence as 8 hours (dlgMostrarAusencia) and the day's hours per order (dlgOrdenesOperarios); the
    ''' month's salary is saved and printed in the operators' totals and in the breakdown with each day's orders.</summary>
    <Fact>
    Public Sub AusenciaOrdenesYSalarioDelMesEnElCuadrante()
        Dim Mes = New Date(Today.Year, Today.Month, 1)
        Ejecuta("INSERT INTO Ordenes (NOrden, NCliente, Cliente, Asunto, FechaEmision) VALUES ('26000001', '000001', 'BAR PEPE', 'REFORMA', '01/12/2026')")
        Ejecuta("DELETE FROM TiposAusencias; INSERT INTO TiposAusencias (Codigo, Nombre) VALUES ('01', 'VACACIONES')")
        ' The absence covers days 3 and 4 of the month and is stored with 0 hours.
        Ejecuta("INSERT INTO DetalleBajasOperario (NOperario, Desde, Hasta, Horas, NAusencia) VALUES ('0001', '" & Mes.AddDays(2).ToShortDateString & "', '" & Mes.AddDays(3).ToShortDateString & "', 0, '01')")
        ' Five hours on an order on day 3, the same day as the absence.
        Ejecuta("INSERT INTO HorasOperarios (NOperario, NOrden, Fecha, Cantidad, TipoHora) VALUES ('0001', '26000001', '" & Mes.AddDays(2).ToShortDateString & "', 5, 0)")
        Using f As New frmCuadranteHoras
            f.Show()
            Pulsar(f, "btnVer")
            ' This is the grid cell of day 3: the weekday offset of the 1st, counted from Monday,
            ' plus 3. If the month starts on a Wednesday, the offset is 2 and the cell is 5.
            Dim Celda = (CInt(Mes.DayOfWeek) + 6) Mod 7 + 3
            ' The cell number is followed by a row digit. Row 3 opens the absence and row 2 opens
            ' the day's orders.
            Dim Ausencia = Ctl(Of Button)(f, "b" & Celda & "3")
            ' The Tag holds the day of the month.
            Assert.Equal("3", Ausencia.Tag)
            Assert.Equal(Drawing.Color.LightGreen, Ausencia.BackColor)
            Responder(Of dlgMostrarAusencia)(Sub(d)
                                                 ' The absence is shown as 8 hours even though it was
                                                 ' stored with 0.
                                                 Assert.Equal({"VACACIONES", "8"}, {Ctl(Of Label)(d, "lbAusencia").Text, Ctl(Of Label)(d, "lbHoras").Text})
                                                 Pulsar(d, "btnCancelar")
                                             End Sub)
            Ausencia.PerformClick()
            Responder(Of dlgOrdenesOperarios)(Sub(d)
                                                  Dim Orden = Ctl(Of ListView)(d, "Tabla").Items(0)
                                                  ' The day's 5 hours are listed against order
                                                  ' 26000001 and its subject.
                                                  Assert.Equal({"5", "26000001", "REFORMA"}, {Orden.Text, Orden.SubItems(1).Text, Orden.SubItems(2).Text})
                                                  Pulsar(d, "btnCerrar")
                                              End Sub)
            Ctl(Of Button)(f, "b" & Celda & "2").PerformClick()

            Pulsar(f, "btnModSalario")
            ' The salary is typed with a comma decimal. Together with the amounts asserted as 8,00
            ' and 110,00, the tests expect a culture that uses a comma.
            Ctl(Of TextBox)(f, "txtSalario").Text = "1200,5"
            Pulsar(f, "btnGuardarSalario")
            ' The salary is stored under the month number.
            Assert.Equal(1200.5, Valor("SELECT Mensualidad FROM MensualidadesOperarios WHERE NOperario='0001' AND Mes=" & Today.Month))
            ' Each preview handler is registered just before the menu item that prints it.
            VistaPrevia("lstMensualidadesOperarios", "ANA", "1200,5")
            Herramienta(f, "TotalOperariosToolStripMenuItem")
            VistaPrevia("DesgloseHorasOrdenes", "26000001", "1200,5")
            Herramienta(f, "IncluyendoOrdenesToolStripMenuItem")
        End Using
    End Sub

    ''' <summary>With the hours taken from delivery notes: double-clicking a day of the grid lists the delivery
    ''' notes of the operator's hours that day (dlgAlbaranesOperarios), a validated one in green.</summary>
    <Fact>
    Public Sub AlbaranesDeUnDiaEnElCuadrante()
        ' The constructor sets this back to False before the next test.
        HorasDeAlbaranes(True)
        ' Day 9 of this month holds the delivery note and the 4 hours booked against it.
        Dim Dia = New Date(Today.Year, Today.Month, 9)
        Ejecuta("DELETE FROM Albaranes; INSERT INTO Albaranes (NAlbaran, Fecha, NCliente, Cliente, Validado) VALUES ('H1', '" & Dia.ToShortDateString & "', '000001', 'BAR PEPE', 1)")
        Ejecuta("INSERT INTO HorasOperarios (NOperario, NAlbaran, Fecha, Cantidad, TipoHora) VALUES ('0001', 'H1', '" & Dia.ToShortDateString & "', 4, 0)")
        Using f As New frmCuadranteHoras
            f.Show()
            Pulsar(f, "btnVer")
            ' The label of day 9 is named t followed by the weekday offset of the 1st plus 9.
            Dim Celda = Ctl(Of Label)(f, "t" & ((CInt(New Date(Today.Year, Today.Month, 1).DayOfWeek) + 6) Mod 7 + 9))
            Assert.Equal("9", Celda.Tag)
            Responder(Of dlgAlbaranesOperarios)(Sub(d)
                                                    Dim Albaran = Ctl(Of ListView)(d, "Tabla").Items.Cast(Of ListViewItem).Single
                                                    Assert.Equal({"H1", "BAR PEPE"}, {Albaran.Text, Albaran.SubItems(2).Text})
                                                    ' The note is validated, so its row shows in
                                                    ' PaleGreen.
                                                    Assert.Equal(Drawing.Color.PaleGreen, Albaran.BackColor)
                                                    d.Close()
                                                End Sub)
            ' The double-click handler is called directly on the day's label.
            Llamar(f, "t1_DoubleClick", Celda, EventArgs.Empty)
        End Using
    End Sub

    ''' <summary>Tabs Entre Fechas and Mensual: the month's hours of each operator are calculated and each tab's
    ''' list printed with Imprimir.</summary>
    <Fact>
    Public Sub HorasEntreFechasYMensualesImpresas()
        Dim Mes = New Date(Today.Year, Today.Month, 1)
        ' Six hours on day 9 of this month, inside the range set below.
        Ejecuta("INSERT INTO HorasOperarios (NOperario, NOrden, Fecha, Cantidad, TipoHora) VALUES ('0001', '26000001', '" & Mes.AddDays(8).ToShortDateString & "', 6, 0)")
        Using f As New frmCuadranteHoras
            f.Show()
            Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 1
            Ctl(Of DateTimePicker)(f, "dtDesde").Value = Mes
            ' The range runs from the 1st to the last day of the month: one month ahead, minus one
            ' day.
            Ctl(Of DateTimePicker)(f, "dtHasta").Value = Mes.AddMonths(1).AddDays(-1)
            Pulsar(f, "btnCalcular")
            Dim Fila = Ctl(Of ListView)(f, "Tabla").Items.Cast(Of ListViewItem).Single
            ' The row shows operator 0001, ANA, and the 6 hours in column 8.
            Assert.Equal({"0001", "ANA", "6"}, {Fila.Text, Fila.SubItems(1).Text, Fila.SubItems(8).Text})
            VistaPrevia("lstHoras", "ANA")
            Herramienta(f, "btnImprimir")

            ' The monthly tab is calculated with its own button, and its list is printed with the
            ' same Imprimir.
            Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 2
            Pulsar(f, "Button1")
            Fila = Ctl(Of ListView)(f, "Tabla2").Items.Cast(Of ListViewItem).Single
            ' Column 9 shows the 6 hours; column 10 shows -6.
            Assert.Equal({"6", "-6"}, {Fila.SubItems(9).Text, Fila.SubItems(10).Text})
            VistaPrevia("lstHoras", "ANA", "-6")
            Herramienta(f, "btnImprimir")
        End Using
    End Sub

    ''' <summary>Cobrar: a repair with a material line and a labour line goes to a new delivery note
    ''' (Cobrar ▸ Albarán), saved with both lines; charged again it is refused; another repair goes to a new invoice
    ''' (Cobrar ▸ Factura) with its line.</summary>
    <Fact>
    Public Sub ReparacionesCobradasConAlbaranYFactura()
        For Each Numero In {"A260001", "A260002"}
            ' Two repairs marked REPARADO for the same customer, each charged a different way
            ' below.
            Ejecuta("INSERT INTO Reparaciones (NReparacion, FechaInicio, Estado, NCliente, Cliente, TipoIVA) VALUES ('" & Numero & "', '01/12/2026', 'REPARADO', '000001', 'BAR PEPE', '01')")
            Ejecuta("INSERT INTO DetalleReparacion (NConcepto, NReparacion, Cantidad, Concepto, Dto, Facturar, Importe, NArticulo, Precio, Referencia) VALUES (0, '" & Numero & "', 1, 'MARTILLO', 0, 1, 10, '1', 10, 'MAR')")
            ' Each repair has labour of 2 hours at 30, giving an amount of 60, plus one MARTILLO
            ' at 10.
            Ejecuta("INSERT INTO DetalleReparacion2 (NConcepto, NReparacion, Cantidad, Dto, Facturar, Importe, Operario, Precio, Referencia, TipoHora) VALUES (0, '" & Numero & "', 2, 0, 1, 60, 'MANO DE OBRA', 30, '0001', 0)")
        Next
        ' Notes and invoices are emptied, so each holds only the document made here.
        Ejecuta("DELETE FROM Albaranes; DELETE FROM DetalleAlbaran; DELETE FROM DetalleAlbaran2; DELETE FROM Facturas; DELETE FROM DetalleFactura")
        ConVentanaPrincipal()
        Dim f As New frmReparaciones
        ModuloComun.Principal.AbrirForm(f, "Reparaciones")
        Dim Tabla = Ctl(Of ListView)(f, "Tabla")
        Esperar(Function() Tabla.Items.Count = 2)
        Dim Elegir = Sub(Numero As String)
                         Tabla.SelectedItems.Clear()
                         Tabla.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = Numero).Selected = True
                     End Sub
        Elegir("A260001")
        ' Cobrar ▸ Albarán opens a new delivery note in a main-window tab with the repair's lines.
        Herramienta(f, "AlbaranToolStripMenuItem")
        Dim Albaran = Abierta(Of frmDetalleAlbaran)()
        Herramienta(Albaran, "btnGuardar")
        Albaran.Close()
        Assert.Empty(Mensajes)
        ' The new note's number is written back on the repair and matches the only note stored.
        Dim NAlbaran = CStr(Consulta("SELECT NAlbaran FROM Reparaciones WHERE NReparacion='A260001'").Rows(0)(0))
        Assert.Equal(NAlbaran, Consulta("SELECT NAlbaran FROM Albaranes").Rows(0)(0))
        Assert.Contains("MARTILLO", Consulta("SELECT Concepto FROM DetalleAlbaran").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        ' The labour line is carried to the note with its amount of 60.
        Assert.Equal({"MANO DE OBRA", "60"}, Consulta("SELECT Operario, Importe FROM DetalleAlbaran2").Rows(0).ItemArray.Select(Function(c) CStr(c)))

        ' The charged repair leaves the list, and is back with "Mostrar reparaciones facturadas", refused.
        f.Activate()
        Esperar(Function() Tabla.Items.Count = 1)
        ' With charged repairs shown, charging A260001 again is refused.
        Ctl(Of CheckBox)(f, "chFacturacion").Checked = True
        Pulsar(f, "btnFiltrar")
        Elegir("A260001")
        Herramienta(f, "FacturaToolStripMenuItem")
        Assert.Equal({"No se pueden facturar reparaciones ya cobradas"}, Mensajes)
        Elegir("A260002")
        Herramienta(f, "FacturaToolStripMenuItem")
        Dim Factura = Abierta(Of frmDetalleFactura)()
        Herramienta(Factura, "btnGuardar")
        Factura.Close()
        ' The new invoice's number is written back on the second repair.
        Dim NFactura = CStr(Consulta("SELECT NFactura FROM Reparaciones WHERE NReparacion='A260002'").Rows(0)(0))
        Assert.Equal(NFactura, Consulta("SELECT NFactura FROM Facturas").Rows(0)(0))
        Assert.Contains("MARTILLO", Consulta("SELECT Concepto FROM DetalleFactura").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        ' The invoice's lines take the first sales account: the database's starting one.
        Assert.Equal("1", CStr(Consulta("SELECT NCuenta FROM DetalleFactura WHERE Concepto='MARTILLO'").Rows(0)(0)))
    End Sub

    ''' <summary>From a service call (Ver of frmAvisos), Albaranes internos ▸ Nuevo opens a delivery note
    ''' tied to the call and its customer, saved as the call's; the call's Ver Albaranes lists it and Ver opens it.</summary>
    <Fact>
    Public Sub AvisoConAlbaranNuevoYVisto()
        Ejecuta("INSERT INTO Avisos (NAviso, NCliente, Cliente, Estado, FechaRecepcion) VALUES ('000007', '000001', 'BAR PEPE', 'PENDIENTE', '01/12/2026')")
        Ejecuta("DELETE FROM Albaranes; DELETE FROM DetalleAlbaran")
        ConVentanaPrincipal()
        Dim f As New frmAvisos
        ModuloComun.Principal.AbrirForm(f, "Avisos")
        Dim Tabla = Ctl(Of ListView)(f, "Tabla")
        Esperar(Function() Tabla.Items.Count = 1)
        Tabla.Items(0).Selected = True
        Responder(Of frmDetalleAviso)(Sub(d)
                                          ' Nuevo under Albaranes internos opens a note tied to
                                          ' the call before the detail window closes.
                                          Herramienta(d, "NuevoToolStripMenuItem")
                                          d.Close()
                                      End Sub)
        Herramienta(f, "btnVer")
        Dim Albaran = Abierta(Of frmDetalleAlbaran)()
        ' The note's frame names the associated call and shows its number and customer.
        Assert.Equal({"Aviso Asociado", "000007", "BAR PEPE"}, {Ctl(Of Control)(Albaran, "frOrden").Text, Ctl(Of Label)(Albaran, "lbNOrden").Text, Ctl(Of Label)(Albaran, "lbAsuntoOrden").Text})
        Herramienta(Albaran, "btnGuardar")
        Albaran.Close()
        Dim Guardado = Consulta("SELECT NAlbaran, NOrden, TipoOrden, NCliente FROM Albaranes").Rows(0)
        ' The saved note keeps the call number in NOrden with TipoOrden 2, and the call's
        ' customer.
        Assert.Equal({"000007", "2", "000001"}, {CStr(Guardado("NOrden")), CStr(Guardado("TipoOrden")), CStr(Guardado("NCliente"))})

        ' The list reloads when the note closes, so the test waits for the call to be selected
        ' again.
        Esperar(Function() Tabla.SelectedItems.Count = 1)
        Responder(Of frmDetalleAviso)(Sub(d)
                                          Herramienta(d, "VerAlbaranesToolStripMenuItem")
                                          d.Close()
                                      End Sub)
        Herramienta(f, "btnVer")
        ' The call's Ver Albaranes opens frmAlbaranesReparacion, which lists the note just saved.
        Dim Lista = Abierta(Of frmAlbaranesReparacion)()
        Ctl(Of ListView)(Lista, "tabla3").Items.Cast(Of ListViewItem).Single.Selected = True
        Herramienta(Lista, "btnVer")
        Assert.Equal(Guardado("NAlbaran"), Abierta(Of frmDetalleAlbaran)().NAlbaran)
        Herramienta(Lista, "btnCerrar")
    End Sub

    ''' <summary>Cobrar ▸ Ticket TPV: the repair's lines go to the till (frmTPV), are sold in cash and the
    ''' repair takes the ticket's number.</summary>
    <Fact>
    Public Sub ReparacionCobradaConTicket()
        Ejecuta("INSERT INTO Reparaciones (NReparacion, FechaInicio, Estado, NCliente, Cliente) VALUES ('A260001', '01/12/2026', 'REPARADO', '000001', 'BAR PEPE')")
        Ejecuta("INSERT INTO DetalleReparacion (NConcepto, NReparacion, Cantidad, Concepto, Dto, Facturar, Importe, NArticulo, Precio, Referencia) VALUES (0, 'A260001', 1, 'MARTILLO', 0, 1, 10, '1', 10, 'MAR')")
        ' Clears the ticket tables and adds terminal 01, the terminal set below for the till.
        Ejecuta("DELETE FROM CabTicket; DELETE FROM Tickets; DELETE FROM Terminal; INSERT INTO Terminal (Codigo, Descripcion) VALUES ('01', 'CAJA')")
        ' A fresh till configuration dataset, so the till does not read values left by an earlier
        ' test.
        ModuloComun.dsTPV = New dsConfigTPV
        ' The current operator, terminal, drawer and cash box are global state that frmTPV reads.
        GetType(frmTPV).Assembly.GetType("GestServicios.Module1").GetField("NOperarioActual").SetValue(Nothing, "0001")
        ComunTPV.CodigoTerminal = "01"
        ComunTPV.CodigoCajon = "01"
        ComunTPV.CajaActual = "T"
        Dim Lineas As Integer
        Using f As New frmReparaciones
            f.Show()
            Esperar(Function() Ctl(Of ListView)(f, "Tabla").Items.Count = 1)
            Ctl(Of ListView)(f, "Tabla").Items(0).Selected = True
            Responder(Of frmTPV)(Sub(t)
                                     ' The count leaves out the grid's last row, so any line
                                     ' carried over from the repair makes it above zero.
                                     Lineas = Ctl(Of DataGridView)(t, "lstTicket1").Rows.Count - 1
                                     ' The sale dialog's handler is registered before btnVenta,
                                     ' and it accepts the sale.
                                     Responder(Of frmVenta)(Sub(v) Pulsar(v, "btnAceptar"))
                                     Pulsar(t, "btnVenta")
                                     t.Close()
                                 End Sub)
            Herramienta(f, "TicketTPVToolStripMenuItem")
        End Using
        Assert.True(Lineas > 0)
        Assert.Empty(Mensajes)
        ' The repair takes the number of the only ticket written.
        Assert.Equal(Consulta("SELECT NTicket FROM CabTicket").Rows(0)(0), Consulta("SELECT NTicket FROM Reparaciones").Rows(0)(0))
        ' The repair's MARTILLO line is sold on the ticket as article 1.
        Assert.Equal("MARTILLO", Consulta("SELECT Concepto FROM Tickets WHERE CodArticulo='1'").Rows(0)(0))
    End Sub

End Class
