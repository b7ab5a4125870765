Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports GestServicios

''' <summary>Sales: quotes, customer orders, delivery notes, invoices, the Facturae file, due dates,
''' collections and remittances, in the demo edition, on a database made by ActuBD.sql in the SQL Server stand-in.
''' Reports are read from the viewer of the report stand-in (frmImprimir), Word documents from the Word stand-in.</summary>
Public Class VentasTests
    Inherits PruebaDeVentanas

    Private Shared Sembrada As Boolean
    Private ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "ventas" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Informes As New List(Of String)
    Private Ventana As frmPrincipal

    Public Sub New()
        MyBase.New("VentasPruebas")
        If Not Sembrada Then Sembrar() : Sembrada = True
        For Each t In {"Presupuestos", "DetallePresupuesto", "DetallePresupuesto2", "PartidasPresupuesto", "ClausulasPresupuesto",
                       "Pedidos", "DetallePedido", "Albaranes", "DetalleAlbaran", "DetalleAlbaran2", "Facturas", "DetalleFactura",
                       "IvaFactura", "VencimientosFacturas", "DevolucionesVencimientos"}
            Ejecuta("DELETE FROM " & t)
        Next
        Ejecuta("UPDATE Articulos SET Stock=10")
        Directory.CreateDirectory(Carpeta)
        ModuloComun.VersionDemostrativa = True
        ' What the login leaves set (frmSplash): the scanner and TPV settings.
        ModuloComun.dsLector = New dsEscaner
        ModuloComun.dsTPV = New dsConfigTPV
        ModuloComun.GenerarDatasetEstadoControles()
        ModuloComun.CadenaConexion = ModuloComun.Conexion.ConnectionString
        ModuloComun.conexionPrincipal = New Data.SqlClient.SqlConnection(ModuloComun.CadenaConexion)
        ' No permission is granted but deleting delivery notes (the demo group's other rights don't change these tests).
        ModuloComun.DatosPermisos = New DataTable
        ModuloComun.DatosPermisos.Columns.Add("ID")
        ModuloComun.DatosPermisos.Columns.Add("Nombre")
        ModuloComun.DatosPermisos.Columns.Add("Valor", GetType(Boolean))
        ModuloComun.DatosPermisos.Rows.Add("11", "ALBARANES CLIENTES", True)
        ModuloComun.DatosSubpermisos = New DataTable
        ModuloComun.DatosSubpermisos.Columns.Add("IdPermiso")
        ModuloComun.DatosSubpermisos.Columns.Add("Nombre")
        ModuloComun.DatosSubpermisos.Columns.Add("Valor", GetType(Boolean))
        ModuloComun.DatosSubpermisos.Rows.Add("11", "ELIMINAR", True)
    End Sub

    Public Overrides Sub Dispose()
        ' The main window last: Mono fails to dispose it with its windows still inside.
        If Ventana IsNot Nothing Then
            For Each f In Ventana.MdiChildren
                f.Dispose()
            Next
            Ventana.Dispose()
        End If
        MyBase.Dispose()
        Directory.Delete(Carpeta, True)
        ' No test may meet a failing query (ConsultaSQL and EjecutaSQL show the database's error and go on).
        Assert.DoesNotContain(Mensajes, Function(m) m.StartsWith("Error"))
    End Sub

    ''' <summary>A tax type, two customers, two articles, a worker, the series, the company and its bank (the sales
    ''' subaccount is ActuBD.sql's starting row).</summary>
    Private Sub Sembrar()
        Ejecuta("INSERT INTO TiposIVA (NIVA, Nombre, Valor, ValorRecargo, Predefinido, Ventas) VALUES ('01', 'IVA 21%', 21, 0, 1, 1)")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF, Direccion, CPostal, Poblacion, Provincia, NIVA) VALUES ('000001', 'BAR PEPE', '12345678Z', 'C/ Mayor 1', '28001', 'Madrid', 'Madrid', '01')")
        Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia, Precio, CosteSinIVA, NIVA, TipoIVAVenta, Stock, NFamilia, NSubfamilia, NGrupo) VALUES (1, 'MARTILLO', 'MAR', 10, 6, '01', '01', 10, '01', '0101', '010101')")
        Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia, Precio, CosteSinIVA, NIVA, TipoIVAVenta, Stock) VALUES (2, 'TENAZAS', 'TEN', 5, 3, '01', '01', 10)")
        Ejecuta("INSERT INTO Operarios (NOperario, Nombre, NombreVenta) VALUES ('0001', 'JUAN', 'OFICIAL')")
        Ejecuta("INSERT INTO SeriesAlbaranes (Serie) VALUES ('A')")
        Ejecuta("INSERT INTO SeriesFacturas (Serie) VALUES ('A')")
        Ejecuta("INSERT INTO SeriesPedidos (Serie) VALUES ('A')")
        ' A customer who pays by bank receipts at 30 and 60 days, with a bank account; the company and its bank.
        Ejecuta("INSERT INTO FormasPago (CPago, Descripcion, Dias, Tipo, Clase) VALUES ('R3060', 'RECIBO 30-60', '30,60', 2, 2)")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF, Direccion, CPostal, Poblacion, Provincia, NIVA, FPago, CPago) VALUES ('000002', 'TALLERES SUR SL', 'B12345678', 'C/ Sol 2', '41001', 'Sevilla', 'Sevilla', '01', 1, 'R3060')")
        Ejecuta("INSERT INTO CuentasBancarias (NCliente, NCuenta, Nombre, Entidad, Oficina, DC, Cuenta, IBAN, PorDefecto) VALUES ('000002', '1', 'CAJA', '2100', '0001', '12', '1234567890', 'ES9121000001121234567890', 1)")
        Ejecuta("INSERT INTO DatosEmpresa (Cif, Nombre, RazonSocial, Direccion, cPostal, poblacion, Provincia) VALUES ('A11111111', 'FERRETERIA LUNA', 'Ferreteria Luna SA', 'C/ Luna 3', '46870', 'Ontinyent', 'Valencia')")
        Ejecuta("INSERT INTO Entidades (Codigo, Nombre, Entidad, Oficina, DC, Cuenta, Sufijo, CodPlaza) VALUES ('01', 'BANCO LUNA', '0049', '0002', '34', '0987654321', '000', '46870')")
    End Sub

    ''' <summary>The customer typed into txtNCliente and Enter pressed.</summary>
    Private Shared Sub Cliente(ByVal f As Form, ByVal Codigo As String)
        Dim txt = Ctl(Of TextBox)(f, "txtNCliente")
        txt.Text = Codigo
        Llamar(f, "txtNCliente_KeyDown", txt, New KeyEventArgs(Keys.Return))
    End Sub

    Private Shared Sub Boton(ByVal f As Form, ByVal Nombre As String)
        CType(f.GetType.GetProperty(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ToolStripItem).PerformClick()
    End Sub

    ''' <summary>Lets the form's timers run (the lists reload from a timer once shown).</summary>
    Private Shared Overloads Sub Esperar(Optional ByVal Milisegundos As Integer = 700)
        Dim Fin = Now.AddMilliseconds(Milisegundos)
        Do While Now < Fin
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>A window opened in the main window as the menu opens it, and activated (lists load on activation, from a
    ''' timer; documents load their article lists then).</summary>
    Private Sub Abrir(ByVal f As Form)
        If Ventana Is Nothing Then
            Ventana = New frmPrincipal
            Ventana.Show()
        End If
        If f.MdiParent Is Nothing Then Ventana.AbrirForm(f, f.Name & " " & Ventana.MdiChildren.Length)
        Llamar(f, "OnActivated", EventArgs.Empty)
        Esperar()
    End Sub

    ''' <summary>Selects the rows of the list that show the text in a column.</summary>
    Private Shared Sub Seleccionar(ByVal Lista As ListView, ByVal Texto As String, Optional ByVal Columna As Integer = 0)
        For Each Elemento As ListViewItem In Lista.Items
            Elemento.Selected = (Elemento.SubItems(Columna).Text = Texto)
        Next
    End Sub

    ''' <summary>A saved quote: a material line and a labour line.</summary>
    Private Sub PresupuestoGuardado()
        Ejecuta("INSERT INTO Presupuestos (NPresupuesto, Estado, Fecha, NCliente, Cliente, Valorado, BaseImponible, TipoIVA, ImporteIVA, Total) VALUES ('260001', 'PENDIENTE', '01/03/2026', '000001', 'BAR PEPE', 1, 50, '01', 10.5, 60.5)")
        Ejecuta("INSERT INTO DetallePresupuesto (NPresupuesto, NConcepto, Cantidad, NArticulo, Referencia, Concepto, Dto, Precio, Importe) VALUES ('260001', 0, 2, '1', 'MAR', 'MARTILLO', 0, 10, 20)")
        Ejecuta("INSERT INTO DetallePresupuesto2 (NPresupuesto, NConcepto, Cantidad, Operario, Precio, Importe) VALUES ('260001', 0, 1, 'Montaje', 30, 30)")
    End Sub
    ''' <summary>Two lines typed in the material grid of a sales document: two hammers by reference, typed first into
    ''' the grid's new row, and three metres of cable at 1,50 with a 10 % discount.</summary>
    Private Shared Sub DosLineas(ByVal f As Form)
        Ctl(Of CheckBox)(f, "chValorado").Checked = True
        Dim dg = Ctl(Of DataGridView)(f, "dgMateriales")
        Escribir(dg, 0, "cReferenciaMaterial", "MAR")
        Assert.Equal("MARTILLO", dg.Rows(0).Cells("cConceptoMaterial").Value)
        Escribir(dg, 0, "cCantidadMaterial", "2")
        Escribir(dg, 1, "cCantidadMaterial", "3")
        Escribir(dg, 1, "cConceptoMaterial", "Cable de red")
        Escribir(dg, 1, "cPrecioMaterial", "1,5")
        Escribir(dg, 1, "cDtoMaterial", "10")
        ' Orders have no tax type.
        If f.Controls.Find("cbTipoIVA", True).Length > 0 Then Ctl(Of ComboBox)(f, "cbTipoIVA").Text = "IVA 21%"
    End Sub

    ''' <summary>A saved customer order of two hammers, valued at sale prices.</summary>
    Private Sub PedidoGuardado()
        Ejecuta("INSERT INTO Pedidos (NPedido, Fecha, NCliente, Cliente, Valorado, ValoradoPVP, Estado, BaseImponible) VALUES ('10001', '02/03/2026', '000001', 'BAR PEPE', 1, 1, 'PENDIENTE', 20)")
        Ejecuta("INSERT INTO DetallePedido (NPedido, NConcepto, NArticulo, Cantidad, CantidadServida, Referencia, Concepto, Dto, Precio, Importe) VALUES ('10001', 0, '1', 2, 0, 'MAR', 'MARTILLO', 0, 10, 20)")
    End Sub

    ''' <summary>A validated delivery note of two hammers and a labour line, not invoiced.</summary>
    Private Sub AlbaranGuardado(Optional ByVal NAlbaran As String = "A00001")
        Ejecuta("INSERT INTO Albaranes (NAlbaran, Fecha, NCliente, Cliente, Valorado, Validado, BaseImponible, TipoIVA, ImporteIVA, Total) VALUES ('" & NAlbaran & "', '03/03/2026', '000001', 'BAR PEPE', 1, 1, 50, '01', 10.5, 60.5)")
        Ejecuta("INSERT INTO DetalleAlbaran (NAlbaran, NConcepto, NArticulo, Cantidad, Abono, Referencia, Concepto, Dto, Precio, Importe, Facturar) VALUES ('" & NAlbaran & "', 0, '1', 2, 0, 'MAR', 'MARTILLO', 0, 10, 20, 1)")
        Ejecuta("INSERT INTO DetalleAlbaran2 (NAlbaran, NConcepto, Cantidad, Referencia, Operario, Dto, Precio, Importe, Facturar) VALUES ('" & NAlbaran & "', 0, 1, '0001', 'Montaje', 0, 30, 30, 1)")
    End Sub
    ''' <summary>A saved invoice of the customer who pays by receipts: two lines (20 and 4,05), 21 % VAT, due dates at 30
    ''' and 60 days of 14,55 each.</summary>
    Private Sub FacturaGuardada()
        Ejecuta("INSERT INTO Facturas (NFactura, Fecha, NCliente, FPago, CPago, NCuenta, TipoIVA, BaseImponible, ImporteIVA, Total, Importe) VALUES ('A260001', '04/03/2026', '000002', 1, 'R3060', '1', '01', 24.05, 5.05, 29.1, 24.05)")
        Ejecuta("INSERT INTO DetalleFactura (NFactura, NConcepto, Tipo, Referencia, NArticulo, Concepto, Cantidad, Precio, Dto, Importe, TipoIva) VALUES ('A260001', 0, 1, 'MAR', '1', 'MARTILLO', 2, 10, 0, 20, '01'), ('A260001', 1, 0, '', '', 'Cable de red', 3, 1.5, 10, 4.05, '01')")
        Ejecuta("INSERT INTO IvaFactura (NFactura, TipoIva, BaseImponible, CuotaIva, CuotaRecargo, Total) VALUES ('A260001', '01', 24.05, 5.05, 0, 29.1)")
        Ejecuta("INSERT INTO VencimientosFacturas (NFactura, Numero, Clase, Fecha, Total, Cobrado) VALUES ('A260001', 1, 2, '03/04/2026', 14.55, 0), ('A260001', 2, 2, '03/05/2026', 14.55, 0)")
    End Sub

    ''' <summary>The invoice's layout beside the program (Informes\Factura.rpt), as the installation leaves it.</summary>
    Private Shared Sub PlantillaFactura()
        Dim Plantilla = Path.Combine(Application.StartupPath, "Informes", "Factura.rpt")
        If Not File.Exists(Plantilla) Then
            Directory.CreateDirectory(Path.GetDirectoryName(Plantilla))
            File.Copy(Path.Combine(Path.GetDirectoryName(GetType(ModuloComun).Assembly.Location), "Informes", "Factura.rpt"), Plantilla)
        End If
    End Sub

    ''' <summary>The invoices' due dates window, from the invoice list (Vencimientos), with the invoice's due dates
    ''' listed.</summary>
    Private Function Vencimientos() As dlgVencimientos2
        Dim l As New frmFacturas
        Abrir(l)
        Seleccionar(Ctl(Of ListView)(l, "Tabla"), "A260001", 1)
        Boton(l, "btnVencimientos")
        ' It lists them from two timers, one after the other.
        Dim v = Ventana.MdiChildren.OfType(Of dlgVencimientos2).Single
        Esperar(1500)
        Return v
    End Function

    ''' <summary>A button of the due dates window's toolbar, by its place.</summary>
    Private Shared Sub Barra(ByVal v As dlgVencimientos2, ByVal Indice As Integer)
        Dim b = Ctl(Of ToolBar)(v, "Barra")
        Llamar(v, "Barra_ButtonClick", b, New ToolBarButtonClickEventArgs(b.Buttons(Indice)))
    End Sub
    ''' <summary>The next report shown in frmImprimir: its text is kept in Informes.</summary>
    Private Sub VerInforme()
        Responder(Of frmImprimir)(Sub(v)
                                      Informes.Add(v.Controls("Impresora").Text)
                                      v.Close()
                                  End Sub)
    End Sub

    ''' <summary>A quote for the customer with two material lines (the second with a 10 % discount), a labour
    ''' line typed by the worker's code into the labour grid's new row, and 21 % VAT is saved with its lines and
    ''' totals.</summary>
    <Fact>
    Public Sub PresupuestoConDosLineas()
        Using p As New frmDetallePresupuesto
            Abrir(p)
            Cliente(p, "000001")
            DosLineas(p)
            Escribir(Ctl(Of DataGridView)(p, "dgTrabajos"), 0, "cRefTrabajo", "0001")
            Contestar(DialogResult.Yes)
            Boton(p, "btnGuardar")
        End Using
        Assert.Equal({"0001", "OFICIAL"}, Consulta("SELECT Referencia, Operario FROM DetallePresupuesto2").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
        Dim cab = Consulta("SELECT NCliente, BaseImponible, ImporteIVA, Total, Estado FROM Presupuestos")
        Assert.Equal(1, cab.Rows.Count)
        Assert.Equal(24.05, CDbl(cab.Rows(0)("BaseImponible")), 2)
        Assert.Equal(5.05, CDbl(cab.Rows(0)("ImporteIVA")), 2)
        Assert.Equal(29.1, CDbl(cab.Rows(0)("Total")), 2)
        Dim lineas = Consulta("SELECT NArticulo, Concepto, Cantidad, Importe FROM DetallePresupuesto ORDER BY NConcepto")
        Assert.Equal(2, lineas.Rows.Count)
        Assert.Equal("MARTILLO", lineas.Rows(0)("Concepto"))
        Assert.Equal(20.0, CDbl(lineas.Rows(0)("Importe")), 2)
        Assert.Equal(4.05, CDbl(lineas.Rows(1)("Importe")), 2)
    End Sub


    ''' <summary>A quote with a part (Agregar Partida, dlgAgregarPartida) whose material and labour lines are
    ''' typed into the grids' new rows after Modificar Datos and kept with Guardar Datos, and a predefined clause picked
    ''' from the clauses' menu: all saved with the quote, whose totals take in the part.</summary>
    <Fact>
    Public Sub PresupuestoConPartidaYClausula()
        Ejecuta("DELETE FROM ClausulasPredefinidas; DELETE FROM DetallePartidaPresupuesto; DELETE FROM DetallePartidaPresupuesto2")
        Ejecuta("INSERT INTO ClausulasPredefinidas (Clausula) VALUES ('Validez de la oferta: 30 dias, IVA aparte')")
        Using p As New frmDetallePresupuesto
            Abrir(p)
            Cliente(p, "000001")
            Ctl(Of CheckBox)(p, "chValorado").Checked = True
            Responder(Of dlgAgregarPartida)(Sub(d)
                                                Ctl(Of TextBox)(d, "txtTitulo").Text = "BAÑO"
                                                Pulsar(d, "Button1")
                                            End Sub)
            AlFrente(Ctl(Of Button)(p, "btnAgregarPartida"))
            Pulsar(p, "btnAgregarPartida")
            Pulsar(p, "btnModificarDatos")
            Dim dg = Ctl(Of DataGridView)(p, "dgMateriales2")
            Escribir(dg, 0, "cReferenciaMaterial2", "MAR")
            Escribir(dg, 0, "cCantidadMaterial2", "3")
            Escribir(Ctl(Of DataGridView)(p, "dgTrabajos2"), 0, "CRefTrabajo2", "0001")
            Pulsar(p, "btnGuardarDatos")
            ' A second part with a line of its own, removed again: the quote's totals count the parts it keeps.
            Responder(Of dlgAgregarPartida)(Sub(d)
                                                Ctl(Of TextBox)(d, "txtTitulo").Text = "COCINA"
                                                Pulsar(d, "Button1")
                                            End Sub)
            Pulsar(p, "btnAgregarPartida")
            Pulsar(p, "btnModificarDatos")
            Escribir(dg, 0, "cReferenciaMaterial2", "TEN")
            Escribir(dg, 0, "cCantidadMaterial2", "1")
            Pulsar(p, "btnGuardarDatos")
            Contestar(DialogResult.Yes)
            Pulsar(p, "btnEliminarPartida")

            Dim Clausulas = Ctl(Of DataGridView)(p, "dgClausulas")
            AlFrente(Clausulas)
            Clausulas.CurrentCell = Clausulas.Rows(0).Cells(0)
            Dim Menu = CType(p.GetType.GetProperty("mClausulas", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p), ContextMenuStrip)
            Llamar(p, "mClausulas_ItemClicked", Menu, New ToolStripItemClickedEventArgs(Menu.Items(2)))
            Contestar(DialogResult.Yes)
            Boton(p, "btnGuardar")
        End Using
        Assert.Equal({"01", "BAÑO", "30"}, Consulta("SELECT NPartida, Titulo, Total FROM PartidasPresupuesto").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
        Assert.Equal({"30", "30"}, Consulta("SELECT BaseImponible, Total FROM Presupuestos").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
        Assert.Equal({"01", "3", "MAR", "MARTILLO", "30"}, Consulta("SELECT NPartida, Cantidad, Referencia, Concepto, Importe FROM DetallePartidaPresupuesto").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
        Assert.Equal({"01", "0001", "OFICIAL"}, Consulta("SELECT NPartida, Referencia, Operario FROM DetallePartidaPresupuesto2").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
        Assert.Equal("Validez de la oferta: 30 dias, IVA aparte", Consulta("SELECT Clausula FROM ClausulasPresupuesto").Rows(0)(0))
    End Sub

    ''' <summary>In the list the quote is accepted (Estado), archived, and deleted with its lines.</summary>
    <Fact>
    Public Sub PresupuestoAceptadoArchivadoYEliminado()
        PresupuestoGuardado()
        Using l As New frmPresupuestos
            Abrir(l)
            Dim Tabla = Ctl(Of ListView)(l, "Tabla")
            Seleccionar(Tabla, "260001")
            Contestar(DialogResult.Yes)
            Boton(l, "AceptadoToolStripMenuItem")
            Assert.Equal("ACEPTADO", Consulta("SELECT Estado FROM Presupuestos").Rows(0)(0))
            Assert.Equal(Today, CDate(Consulta("SELECT FechaRespuesta FROM Presupuestos").Rows(0)(0)))
            Seleccionar(Tabla, "260001")
            Contestar(DialogResult.Yes)
            Boton(l, "btnArchivar")
            Assert.True(CBool(Consulta("SELECT Archivado FROM Presupuestos").Rows(0)(0)))
            Assert.Equal(0, Tabla.Items.Count)
            Pulsar(l, "btnArchivado")
            Pulsar(l, "btnFiltrar")
            Seleccionar(Tabla, "260001")
            Contestar(DialogResult.Yes)
            Boton(l, "btnEliminar")
        End Using
        Assert.Equal(0, Consulta("SELECT * FROM Presupuestos").Rows.Count)
        Assert.Equal(0, Consulta("SELECT * FROM DetallePresupuesto2").Rows.Count)
    End Sub

    ''' <summary>The quote's cover with its clauses, its summary, its main part (materials, then labour), its parts
    ''' and its articles' data sheets are shown by the report stand-in; the demo refuses a second quote.</summary>
    <Fact>
    Public Sub PresupuestoImpreso()
        PresupuestoGuardado()
        Ejecuta("INSERT INTO ClausulasPresupuesto (NPresupuesto, Indice, Clausula) VALUES ('260001', 0, 'Validez 30 dias')")
        Ejecuta("INSERT INTO PartidasPresupuesto (NPresupuesto, NPartida, Titulo, Total) VALUES ('260001', '01', 'BAÑO', 15)")
        Ejecuta("INSERT INTO DetallePartidaPresupuesto (NPresupuesto, NPartida, NConcepto, Cantidad, Referencia, NArticulo, Concepto, Precio, Importe) VALUES ('260001', '01', 1, 3, 'TEN', '2', 'TENAZAS', 5, 15)")
        Ejecuta("UPDATE Articulos SET Descripcion='Martillo de carpintero' WHERE NArticulo=1")
        Using p As New frmDetallePresupuesto With {.NPresupuesto = "260001"}
            Abrir(p)
            For Each Opcion In {"PortadaToolStripMenuItem", "ResumenValoraciónToolStripMenuItem", "PartidaPrincipalToolStripMenuItem", "PartidasToolStripMenuItem", "FichasDeArticToolStripMenuItem"}
                VerInforme()
                ' The main part and the parts are shown as two reports, materials then labour.
                If Opcion.StartsWith("Partida") Then VerInforme()
                Boton(p, Opcion)
            Next
            Boton(p, "btnNuevo")
        End Using
        Assert.Equal(7, Informes.Count)
        Assert.Contains("Validez 30 dias", Informes(0))
        Assert.Contains("Partida Principal | 30 | 20", Informes(1))
        Assert.Contains("BAÑO | 0 | 15", Informes(1))
        Assert.Contains("60,5 | 50 | 01 | 10,5", Informes(1))
        Assert.Contains("2 |  | MAR | MARTILLO | 0 | 10 | 20", Informes(2))
        Assert.Contains("1 |  | Montaje | 30 | 30", Informes(3))
        Assert.Contains("01 | 3 |  | TEN | TENAZAS |  | 5 | 15", Informes(4))
        Assert.Contains("01 | BAÑO", Informes(4))
        Assert.Contains("Martillo de carpintero", Informes(6))
        Assert.Equal({"En la versión demo no es posible crear mas un presupuesto."}, Mensajes.ToArray)
    End Sub

    ''' <summary>Generar Word fills the template's marks in the Word stand-in; Ver Word in the list opens the document
    ''' kept in the quotes' folder.</summary>
    <Fact>
    Public Sub PresupuestoEnWord()
        PresupuestoGuardado()
        ' The template beside the program.
        Dim Plantilla = Path.Combine(Application.StartupPath, "Presupuesto.dot")
        If Not File.Exists(Plantilla) Then File.Copy(Path.Combine(Path.GetDirectoryName(GetType(ModuloComun).Assembly.Location), "Presupuesto.dot"), Plantilla)
        Using p As New frmDetallePresupuesto With {.NPresupuesto = "260001"}
            Abrir(p)
            Boton(p, "btnGenerarWord")
        End Using
        Dim Word = Application.OpenForms.Cast(Of Form).First(Function(f) f.Text.EndsWith(" - Word"))
        Dim Texto = Word.Controls(0).Text
        Word.Close()
        Assert.Contains("1 de Marzo de 2026", Texto)
        Assert.Contains("BAR PEPE", Texto)
        Assert.Contains("C/ Mayor 1", Texto)
        Assert.Contains("28001 Madrid", Texto)
        Assert.Contains("260001", Texto)
        Assert.DoesNotContain("#*", Texto)

        File.WriteAllText(Path.Combine(Carpeta, "260001.doc"), "Presupuesto 260001")
        ModuloComun.RutaPresupuestos = Carpeta
        Using l As New frmPresupuestos
            Abrir(l)
            Seleccionar(Ctl(Of ListView)(l, "Tabla"), "260001")
            Boton(l, "btnGenerarWord")
        End Using
        Word = Application.OpenForms.Cast(Of Form).First(Function(f) f.Text = "260001.doc - Word")
        Assert.Equal("Presupuesto 260001", Word.Controls(0).Text)
        Word.Close()
        Assert.Empty(Mensajes)
    End Sub

    ''' <summary>An order with two lines is saved PENDIENTE with its lines, and its preview shows them, with their
    ''' prices and amounts only once "Ocultar importe al imprimir" is unticked.</summary>
    <Fact>
    Public Sub PedidoConDosLineasYSuVistaPrevia()
        Using p As New frmDetallePedido
            Abrir(p)
            Cliente(p, "000001")
            DosLineas(p)
            Contestar(DialogResult.Yes)
            Boton(p, "btnGuardar")
            VerInforme()
            Boton(p, "btnPrevisualizar")
            ' A new order hides its amounts in print ("Ocultar importe al imprimir"); unticked, they are shown.
            Boton(p, "btnModificar")
            Ctl(Of CheckBox)(p, "chOcultarImporte").Checked = False
            Contestar(DialogResult.Yes)
            Boton(p, "btnGuardar")
            VerInforme()
            Boton(p, "btnPrevisualizar")
        End Using
        Dim cab = Consulta("SELECT NPedido, Estado, BaseImponible FROM Pedidos")
        Assert.Equal("PENDIENTE", cab.Rows(0)("Estado"))
        Assert.Equal(24.05, CDbl(cab.Rows(0)("BaseImponible")), 2)
        Assert.Equal(2, Consulta("SELECT * FROM DetallePedido").Rows.Count)
        Assert.Contains("PedidoCliSinValorar", Informes(0))
        Assert.Contains("3 | 0 |  | Cable de red |  |  |  | 1", Informes(0))
        Assert.Contains("MAR | MARTILLO", Informes(1))
        Assert.Contains("Cable de red | 10 | 1,5 | 4,05", Informes(1))
    End Sub

    ''' <summary>Another customer typed into a saved order re-prices its lines, whose sale and net amounts are
    ''' worked out again.</summary>
    <Fact>
    Public Sub PedidoConOtroCliente()
        PedidoGuardado()
        Using p As New frmDetallePedido With {.NPedido = "10001"}
            Abrir(p)
            Boton(p, "btnModificar")
            Cliente(p, "000002")
            Dim Linea = Ctl(Of DataGridView)(p, "dgMateriales").Rows(0)
            Assert.Equal({"20,00", "12,00"}, {Linea.Cells("cImporteMaterial").Value, Linea.Cells("cImporteNetoMaterial").Value})
        End Using
    End Sub

    ''' <summary>Albaranar makes a delivery note of the order's lines and totals; saving it serves the order,
    ''' deleting it undoes that.</summary>
    <Fact>
    Public Sub PedidoAlbaranado()
        PedidoGuardado()
        Using l As New frmPedidos
            Abrir(l)
            Seleccionar(Ctl(Of ListView)(l, "Tabla"), "10001")
            Boton(l, "btnFacturar")
            Dim a = Ventana.MdiChildren.OfType(Of frmDetalleAlbaran).Single
            Ctl(Of ComboBox)(a, "cbTipoIVA").Text = "IVA 21%"
            Contestar(DialogResult.Yes)
            Boton(a, "btnGuardar")
        End Using
        ' The order's line, under a heading line that names the order.
        Dim lineas = Consulta("SELECT Concepto, NPedido, Cantidad, Importe FROM DetalleAlbaran ORDER BY NConcepto")
        Assert.StartsWith("PEDIDO N", CStr(lineas.Rows(0)("Concepto")))
        Assert.Equal("10001", lineas.Rows(1)("NPedido"))
        Assert.Equal(20.0, CDbl(lineas.Rows(1)("Importe")), 2)
        Assert.Equal("SERVIDO", Consulta("SELECT Estado FROM Pedidos").Rows(0)(0))
        Assert.Equal({"20", "24,2"}, Consulta("SELECT BaseImponible, Total FROM Albaranes").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
        Assert.Equal(8.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=1"))

        ' Deleted in the list of delivery notes, the order is pending again and the hammers back in stock.
        Using l As New frmAlbaranes
            Abrir(l)
            Seleccionar(Ctl(Of ListView)(l, "Tabla"), Consulta("SELECT NAlbaran FROM Albaranes").Rows(0)(0))
            Contestar(DialogResult.Yes)
            Boton(l, "btnEliminar")
        End Using
        Assert.Equal(0, Valor("SELECT COUNT(*) FROM DetalleAlbaran"))
        Assert.Equal("PENDIENTE", Consulta("SELECT Estado FROM Pedidos").Rows(0)(0))
        Assert.Equal(0.0, Valor("SELECT CantidadServida FROM DetallePedido"))
        Assert.Equal(10.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=1"))
    End Sub

    ''' <summary>A delivery note with two lines is saved with its lines and totals and takes the hammers out of
    ''' stock.</summary>
    <Fact>
    Public Sub AlbaranConDosLineas()
        Using a As New frmDetalleAlbaran
            Abrir(a)
            Cliente(a, "000001")
            DosLineas(a)
            Contestar(DialogResult.Yes)
            Boton(a, "btnGuardar")
            ' Saved again with a manual number that the database refuses (another note holds it, and it is unique
            ' there): nothing is saved and the note stays in editing.
            Ejecuta("INSERT INTO Albaranes (NAlbaran, NManual) VALUES ('A00009', '7'); CREATE UNIQUE INDEX Manual ON Albaranes (NManual)")
            Try
                Boton(a, "btnModificar")
                Ctl(Of TextBox)(a, "txtNManual").Text = "7"
                Contestar(DialogResult.Yes)
                Boton(a, "btnGuardar")
                Assert.True(Ctl(Of ToolStrip)(a, "ToolStrip1").Items("btnGuardar").Enabled)
            Finally
                Ejecuta("DROP INDEX Albaranes.Manual; DELETE FROM Albaranes WHERE NAlbaran='A00009'")
            End Try
        End Using
        Assert.Equal(1, Mensajes.RemoveAll(Function(m) m.StartsWith("Error al actualizar")))
        Dim cab = Consulta("SELECT BaseImponible, ImporteIVA, Total FROM Albaranes")
        Assert.Equal(24.05, CDbl(cab.Rows(0)("BaseImponible")), 2)
        Assert.Equal(5.05, CDbl(cab.Rows(0)("ImporteIVA")), 2)
        Assert.Equal(29.1, CDbl(cab.Rows(0)("Total")), 2)
        Assert.Equal(2, Consulta("SELECT * FROM DetalleAlbaran").Rows.Count)
        Assert.Equal(8.0, Valor("SELECT Stock FROM Articulos WHERE NArticulo=1"))
    End Sub

    ''' <summary>A delivery note whose customer name, observations, material concept and labour concept hold an
    ''' apostrophe is saved with them.</summary>
    <Fact>
    Public Sub AlbaranConApostrofos()
        Using a As New frmDetalleAlbaran
            Abrir(a)
            Cliente(a, "000001")
            DosLineas(a)
            Escribir(Ctl(Of DataGridView)(a, "dgMateriales"), 1, "cConceptoMaterial", "Cable d'antena")
            Escribir(Ctl(Of DataGridView)(a, "dgTrabajos"), 0, "cRefTrabajo", "0001")
            Escribir(Ctl(Of DataGridView)(a, "dgTrabajos"), 0, "cConceptoTrabajo", "Montaje d'antena")
            Ctl(Of TextBox)(a, "txtCliente").Text = "BAR O'BRIEN"
            Ctl(Of TextBox)(a, "txtObservaciones").Text = "Dejar en casa d'Ana"
            Contestar(DialogResult.Yes)
            Boton(a, "btnGuardar")
        End Using
        Assert.Equal({"BAR O'BRIEN", "Dejar en casa d'Ana"}, Consulta("SELECT Cliente, Observaciones FROM Albaranes").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
        Assert.Equal("Cable d'antena", Consulta("SELECT Concepto FROM DetalleAlbaran WHERE NConcepto=1").Rows(0)(0))
        Assert.Equal("Montaje d'antena", Consulta("SELECT Operario FROM DetalleAlbaran2").Rows(0)(0))
    End Sub

    ''' <summary>A delivery note valued at net prices (opNeto) with a labour line: its prices recalculated (RecalcularPrecios,
    ''' as a change of customer does) put the labour's net amount into the taxable base, as the materials' go.</summary>
    <Fact>
    Public Sub AlbaranNetoConManoDeObra()
        Ejecuta("UPDATE Operarios SET PrecioNeto=18 WHERE NOperario='0001'")
        Try
            Using a As New frmDetalleAlbaran
                Abrir(a)
                Cliente(a, "000001")
                Ctl(Of CheckBox)(a, "chValorado").Checked = True
                Ctl(Of RadioButton)(a, "opNeto").Checked = True
                Dim dg = Ctl(Of DataGridView)(a, "dgTrabajos")
                Escribir(dg, 0, "cRefTrabajo", "0001")
                Escribir(dg, 0, "cCantidadTrabajo", "2")
                Llamar(a, "RecalcularPrecios", a, EventArgs.Empty)
                Assert.Equal("36,00", Ctl(Of Label)(a, "lbBaseImponible").Text)
            End Using
        Finally
            Ejecuta("UPDATE Operarios SET PrecioNeto=NULL WHERE NOperario='0001'")
        End Try
    End Sub

    ''' <summary>The fees of a delivery note line (dlgTasasFactura, offered at the article's fee price) are saved
    ''' with the note and go on to the invoice made from it.</summary>
    <Fact>
    Public Sub TasasDelAlbaranFacturadas()
        Ejecuta("DELETE FROM Tasas; DELETE FROM TasasArticulos; DELETE FROM TasasAlbaran; DELETE FROM TasasFactura")
        Ejecuta("INSERT INTO Tasas (NTasa, Nombre, Precio) VALUES ('1', 'ECOTASA', 0), ('2', 'CANON', 0)")
        Ejecuta("INSERT INTO TasasArticulos (NArticulo, NTasa, Precio) VALUES ('1', '1', 0.5)")
        Dim Ofrecidas As String() = Nothing
        Using a As New frmDetalleAlbaran
            Abrir(a)
            Cliente(a, "000001")
            DosLineas(a)
            Dim dg = Ctl(Of DataGridView)(a, "dgMateriales")
            Responder(Of dlgTasasFactura)(Sub(d)
                                              Dim Filas = Ctl(Of DataGridView)(d, "dgConceptos").Rows.Cast(Of DataGridViewRow)
                                              Ofrecidas = Filas.Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Format("{0} {1}", r.Cells(0).Value, r.Cells(1).Value)).ToArray
                                              Pulsar(d, "Button1")
                                          End Sub)
            Llamar(a, "dgMateriales_CellClick", dg, New DataGridViewCellEventArgs(dg.Columns("cTasas").Index, 0))
            Contestar(DialogResult.Yes)
            Boton(a, "btnGuardar")
        End Using
        Assert.Equal({"ECOTASA 0,50", "CANON 0,00"}, Ofrecidas)
        Dim Tasa = Consulta("SELECT NConcepto, NArticulo, NTasa, Precio FROM TasasAlbaran")
        Assert.Equal(1, Tasa.Rows.Count)
        Assert.Equal({"0", "1", "1", "0,5"}, Tasa.Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)

        ' Only a validated note is invoiced.
        Ejecuta("UPDATE Albaranes SET Validado=1")
        Using l As New frmAlbaranes
            Abrir(l)
            Seleccionar(Ctl(Of ListView)(l, "Tabla"), Consulta("SELECT NAlbaran FROM Albaranes").Rows(0)(0))
            Boton(l, "btnFacturar")
            Dim f = Ventana.MdiChildren.OfType(Of frmDetalleFactura).Single
            Contestar(DialogResult.Yes)
            Boton(f, "btnGuardar")
            f.Close()
        End Using
        Dim Linea = Valor("SELECT NConcepto FROM DetalleFactura WHERE NArticulo='1'")
        Assert.Equal({CStr(Linea), "1", "0,5"}, Consulta("SELECT NConcepto, NTasa, Precio FROM TasasFactura").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
    End Sub

    ''' <summary>A delivery note's supplements (Suplementos, dlgAñadirSuplemento): a day's allowance of the operator,
    ''' priced at his group's rate, is saved with the note, and so is his labour line.</summary>
    <Fact>
    Public Sub AlbaranConSuplemento()
        Ejecuta("DELETE FROM GruposOperarios; DELETE FROM Operarios; DELETE FROM DetalleAlbaranSuplementos")
        Ejecuta("INSERT INTO GruposOperarios (Codigo, Nombre, Dieta, Km) VALUES ('01', 'OFICIALES', 15, 0.3)")
        Ejecuta("INSERT INTO Operarios (NOperario, Nombre, NombreVenta, NGrupo) VALUES ('0001', 'JUAN', 'OFICIAL', '01')")
        Dim Precio As String = Nothing
        Using a As New frmDetalleAlbaran
            Abrir(a)
            Cliente(a, "000001")
            DosLineas(a)
            ' His labour, typed by his code into the new row of the labour grid.
            Escribir(Ctl(Of DataGridView)(a, "dgTrabajos"), 0, "cRefTrabajo", "0001")
            Responder(Of dlgSuplementos)(Sub(d)
                                             Responder(Of dlgAñadirSuplemento)(Sub(s)
                                                                                   Ctl(Of ComboBox)(s, "cbTipo").SelectedIndex = 4
                                                                                   Precio = Ctl(Of TextBox)(s, "txtPrecio").Text
                                                                                   Ctl(Of TextBox)(s, "txtCantidad").Text = "2"
                                                                                   Pulsar(s, "btnAceptar")
                                                                               End Sub)
                                             Pulsar(d, "btnAñadirLinea1")
                                             Pulsar(d, "btnCerrar")
                                         End Sub)
            Pulsar(a, "btnSuplementos")
            Assert.Equal(Drawing.Color.LightGreen, Ctl(Of Button)(a, "btnSuplementos").BackColor)
            Contestar(DialogResult.Yes)
            Boton(a, "btnGuardar")
        End Using
        Assert.Equal("15", Precio)
        Assert.Equal({"0001", "2", "4", "15"}, Consulta("SELECT NOperario, Cantidad, Tipo, Precio FROM DetalleAlbaranSuplementos").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
        Assert.Equal({"0001", "OFICIAL"}, Consulta("SELECT Referencia, Operario FROM DetalleAlbaran2").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
    End Sub

    ''' <summary>A line's options (dlgOpcionesArticulo): its net price taken from the last purchase (dlgUltimasCompras,
    ''' the supplier's price less his discount), and its price kept as the customer's special price.</summary>
    <Fact>
    Public Sub UltimaCompraYPrecioEspecial()
        Ejecuta("DELETE FROM FacturasProveedor; DELETE FROM DetalleFacturaProveedor; DELETE FROM Proveedores; DELETE FROM DescuentosClientes")
        Ejecuta("INSERT INTO Proveedores (NProveedor, Nombre) VALUES ('0001', 'SUMINISTROS SA')")
        Ejecuta("INSERT INTO FacturasProveedor (NFactura, FacturaProveedor, Fecha, NProveedor) VALUES ('E260001', 'F-77', '01/02/2026', '0001')")
        Ejecuta("INSERT INTO DetalleFacturaProveedor (NFactura, NConcepto, NArticulo, Cantidad, Dto, Precio, Importe) VALUES ('E260001', 1, '1', 10, 20, 7.5, 60)")
        Using a As New frmDetalleAlbaran
            Abrir(a)
            Cliente(a, "000001")
            DosLineas(a)
            Dim dg = Ctl(Of DataGridView)(a, "dgMateriales")
            Dim Opcion = Sub(Boton As String, Despues As Action)
                             Responder(Of dlgOpcionesArticulo)(Sub(d)
                                                                   Ctl(Of RadioButton)(d, Boton).Checked = True
                                                                   Despues()
                                                                   Pulsar(d, "btnAceptar")
                                                               End Sub)
                             Llamar(a, "dgMateriales_CellClick", dg, New DataGridViewCellEventArgs(dg.Columns("cBoton").Index, 0))
                         End Sub
            Opcion("rbUltimasCompras", Sub() Responder(Of dlgUltimasCompras)(Sub(d)
                                                                                Seleccionar(Ctl(Of ListView)(d, "TablaFraEntrada"), "E260001")
                                                                                Pulsar(d, "Button1")
                                                                            End Sub))
            Assert.Equal("6,0000", dg.Rows(0).Cells("cPrecioNetoMaterial").Value)
            Opcion("RadioButton1", Sub() Exit Sub)
            ' Pliers, which have no family, subfamily or group, are priced for the customer at their sale price.
            Escribir(dg, 2, "cReferenciaMaterial", "TEN")
            Assert.Equal("5,0000", dg.Rows(2).Cells("cPrecioMaterial").Value)
        End Using
        Assert.Equal({"Precio especial insertado correctamente."}, Mensajes.ToArray)
        Assert.Equal({"0", "1", "1", "10"}, Consulta("SELECT Tipo, Codigo, PVP, Neto FROM DescuentosClientes WHERE NCliente='000001'").Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray)
    End Sub

    ''' <summary>A serial number in stock picked for a line (dlgNumerosSerie, dlgBuscadorNumsSerie) leaves with the
    ''' delivery note.</summary>
    <Fact>
    Public Sub AlbaranConNumeroDeSerie()
        Ejecuta("DELETE FROM NumerosSerie")
        Ejecuta("INSERT INTO NumerosSerie (NArticulo, NumSerie, NAlbaranEntrada, MesesGarantia, Comentario) VALUES ('1', 'SN-001', 'E00001', 24, 'DE L''EXPOSICIO')")
        Using a As New frmDetalleAlbaran
            Abrir(a)
            Cliente(a, "000001")
            DosLineas(a)
            Dim dg = Ctl(Of DataGridView)(a, "dgMateriales")
            Responder(Of dlgNumerosSerie)(Sub(d)
                                              Responder(Of dlgBuscadorNumsSerie)(Sub(b)
                                                                                     Ctl(Of DataGridView)(b, "dgConceptos").Rows(0).Selected = True
                                                                                     Boton(b, "btnSeleccionar")
                                                                                 End Sub)
                                              Pulsar(d, "btnBuscarArticulos1")
                                              Pulsar(d, "Button1")
                                          End Sub)
            Llamar(a, "dgMateriales_CellClick", dg, New DataGridViewCellEventArgs(dg.Columns("cNumsSerie").Index, 0))
            Contestar(DialogResult.Yes)
            Boton(a, "btnGuardar")
        End Using
        Assert.Equal(Consulta("SELECT NAlbaran FROM Albaranes").Rows(0)(0), Consulta("SELECT NAlbaranSalida FROM NumerosSerie WHERE NumSerie='SN-001'").Rows(0)(0))
        Assert.Equal("DE L'EXPOSICIO", Consulta("SELECT Comentario FROM NumerosSerie WHERE NumSerie='SN-001'").Rows(0)(0))
    End Sub

    ''' <summary>The demo edition makes no fourth delivery note or invoice.</summary>
    <Fact>
    Public Sub LimitesDeLaDemo()
        For Each N In {"A00001", "A00002", "A00003"}
            AlbaranGuardado(N)
            Ejecuta("INSERT INTO Facturas (NFactura, Fecha, NCliente) VALUES ('F" & N & "', '04/03/2026', '000001')")
        Next
        ' The new document is not opened for editing: there is nothing to save.
        For Each Nuevo As Form In {New frmDetalleAlbaran, New frmDetalleFactura}
            Using Nuevo
                Abrir(Nuevo)
                Assert.False(Ctl(Of ToolStrip)(Nuevo, "ToolStrip1").Items("btnGuardar").Enabled)
            End Using
        Next
        Assert.Equal({"En la versión demo no es posible crear mas de tres albaranes.", "En la versión demo no es posible crear mas de tres facturas."}, Mensajes.ToArray)
    End Sub

    ''' <summary>From its own window a delivery note not validated is not invoiced; Validar marks it, and Facturar
    ''' then opens the invoice of its lines.</summary>
    <Fact>
    Public Sub AlbaranValidadoYFacturadoDesdeSuFicha()
        AlbaranGuardado()
        Ejecuta("UPDATE Albaranes SET Validado=0")
        Using a As New frmDetalleAlbaran With {.NAlbaran = "A00001"}
            Abrir(a)
            Boton(a, "btnFacturar")
            Assert.Equal({"No se pueden facturar albaranes no validados."}, Mensajes.ToArray)
            Pulsar(a, "btnValidar")
            Assert.True(CBool(Consulta("SELECT Validado FROM Albaranes").Rows(0)(0)))
            Boton(a, "btnFacturar")
            Dim f = Ventana.MdiChildren.OfType(Of frmDetalleFactura).Single
            Contestar(DialogResult.Yes)
            Boton(f, "btnGuardar")
            f.Close()
        End Using
        Assert.Equal(Consulta("SELECT NFactura FROM Facturas").Rows(0)(0), Consulta("SELECT NFactura FROM Albaranes").Rows(0)(0))
        Assert.Equal(50.0, Valor("SELECT SUM(Importe) FROM DetalleFactura"), 2)
    End Sub

    ''' <summary>Facturar in the list opens an invoice with the note's lines; saved, the note is invoiced, and the
    ''' list refuses to invoice it again.</summary>
    <Fact>
    Public Sub AlbaranFacturadoUnaSolaVez()
        AlbaranGuardado()
        Using l As New frmAlbaranes
            Abrir(l)
            Dim Tabla = Ctl(Of ListView)(l, "Tabla")
            Seleccionar(Tabla, "A00001")
            Boton(l, "btnFacturar")
            Dim f = Ventana.MdiChildren.OfType(Of frmDetalleFactura).Single
            Contestar(DialogResult.Yes)
            Boton(f, "btnGuardar")
            f.Close()
            ' The invoiced note is listed once "Mostrar alb. facturados" is ticked.
            Ctl(Of CheckBox)(l, "chFacturacion").Checked = True
            Seleccionar(Tabla, "A00001")
            Boton(l, "btnFacturar")
            Assert.Single(Ventana.MdiChildren)
        End Using
        Assert.Contains("No se pueden facturar albaranes ya facturados", Mensajes)
        Dim fra = Consulta("SELECT NFactura, BaseImponible, ImporteIVA, Total FROM Facturas")
        Assert.Equal(1, fra.Rows.Count)
        Assert.Equal(60.5, CDbl(fra.Rows(0)("Total")), 2)
        Assert.Equal(fra.Rows(0)("NFactura"), Consulta("SELECT NFactura FROM Albaranes").Rows(0)(0))
        ' The note's lines, under its heading line.
        Assert.Equal(50.0, Valor("SELECT SUM(Importe) FROM DetalleFactura"), 2)
        Assert.StartsWith("ALBARAN N", CStr(Consulta("SELECT Concepto FROM DetalleFactura ORDER BY NConcepto").Rows(0)(0)))
        ' The article's line takes the database's starting sales subaccount.
        Assert.Equal("1", CStr(Consulta("SELECT NCuenta FROM DetalleFactura WHERE Referencia='MAR'").Rows(0)(0)))
    End Sub

    ''' <summary>A maintenance contract's invoice (procedeMantenimiento) takes the period's delivery note of the contract's
    ''' order: its labour line with no quantity is listed, blank.</summary>
    <Fact>
    Public Sub FacturaDeMantenimientoConManoDeObraSinCantidad()
        AlbaranGuardado()
        Ejecuta("UPDATE Albaranes SET NOrden='O1'; UPDATE DetalleAlbaran2 SET Cantidad=NULL; DELETE FROM OrdenesMantenimiento")
        Ejecuta("INSERT INTO OrdenesMantenimiento (NCliente, IncluirAlbaranes, NMantenimiento, NOrden) VALUES ('000001', 1, '1', 'O1')")
        Using f As New frmDetalleFactura With {.procedeMantenimiento = True, .NCliente = "000001", .NMantenimiento = "1", .fechaInicioMant = #3/1/2026#, .fechaFinMant = #3/31/2026#}
            Abrir(f)
            Dim Montaje = Ctl(Of DataGridView)(f, "dgConceptos").Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("cConcepto").Value) = "Montaje")
            Assert.Equal("", CStr(Montaje.Cells("cCantidad").Value))
        End Using
    End Sub

    ''' <summary>A delivery note not validated is refused by Facturar in the list: no invoice is opened.</summary>
    <Fact>
    Public Sub AlbaranNoValidadoNoSeFactura()
        AlbaranGuardado()
        Ejecuta("UPDATE Albaranes SET Validado=0")
        Using l As New frmAlbaranes
            Abrir(l)
            Seleccionar(Ctl(Of ListView)(l, "Tabla"), "A00001")
            Boton(l, "btnFacturar")
            Assert.Single(Ventana.MdiChildren)
        End Using
        Assert.Contains("No se pueden facturar albaranes no validados.", Mensajes)
    End Sub

    ''' <summary>Asociar Factura joins a delivery note to an invoice of its customer picked in dlgAsociarFactura.</summary>
    <Fact>
    Public Sub AlbaranAsociadoAFactura()
        AlbaranGuardado()
        FacturaGuardada()
        Ejecuta("UPDATE Facturas SET NCliente='000001'")
        Dim Listadas As String() = Nothing
        Using l As New frmAlbaranes
            Abrir(l)
            Seleccionar(Ctl(Of ListView)(l, "Tabla"), "A00001")
            Responder(Of dlgAsociarFactura)(Sub(d)
                                                Dim Tabla = Ctl(Of ListView)(d, "Tabla")
                                                Listadas = Tabla.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(2).Text).ToArray
                                                Seleccionar(Tabla, "A260001")
                                                Contestar(DialogResult.Yes)
                                                Pulsar(d, "Button1")
                                            End Sub)
            Boton(l, "btnAsociarFactura")
        End Using
        Assert.Equal({"A260001 BAR PEPE"}, Listadas)
        Assert.Equal("A260001", Consulta("SELECT NFactura FROM Albaranes").Rows(0)(0))
    End Sub

    ''' <summary>An invoice for the customer who pays by receipts, with two lines: its totals, VAT, lines and two due
    ''' dates (30 and 60 days) that add up to the total.</summary>
    <Fact>
    Public Sub FacturaConDosLineasYSusVencimientos()
        Using f As New frmDetalleFactura
            Abrir(f)
            Cliente(f, "000002")
            Ctl(Of CheckBox)(f, "chDescuento").Checked = True
            Dim dg = Ctl(Of DataGridView)(f, "dgConceptos")
            Escribir(dg, 0, "cReferencia", "MAR")
            Escribir(dg, 0, "cCantidad", "2")
            Escribir(dg, 1, "cCantidad", "3")
            Escribir(dg, 1, "cConcepto", "Cable de red")
            Escribir(dg, 1, "cPrecio", "1,5")
            Escribir(dg, 1, "cDto", "10")
            Contestar(DialogResult.Yes)
            Boton(f, "btnGuardar")
            ' Saved again with the prompt payment discount typed as "2%": the invoice's row is refused, so nothing is
            ' saved and the invoice stays in editing.
            Boton(f, "btnModificar")
            Ctl(Of TextBox)(f, "txtDtoPPago").Text = "2%"
            Boton(f, "btnGuardar")
            Assert.True(Ctl(Of ToolStrip)(f, "ToolStrip1").Items("btnGuardar").Enabled)
            ' Nor is anything saved when the save stops on an exception: two tax types of one name fail its lookup.
            Ctl(Of TextBox)(f, "txtDtoPPago").Text = ""
            Ejecuta("INSERT INTO TiposIVA (NIVA, Nombre, Valor) VALUES ('02', 'IVA 21%', 21)")
            Try
                Assert.ThrowsAny(Of Exception)(Sub() Boton(f, "btnGuardar"))
            Finally
                Ejecuta("DELETE FROM TiposIVA WHERE NIVA='02'")
            End Try
        End Using
        Assert.Equal(1, Mensajes.RemoveAll(Function(m) m.StartsWith("Error al actualizar")))
        Assert.Empty(Mensajes.Where(Function(m) Not m.StartsWith("Atenci")))
        Dim fra = Consulta("SELECT NFactura, BaseImponible, ImporteIVA, Total FROM Facturas")
        Assert.Equal(24.05, CDbl(fra.Rows(0)("BaseImponible")), 2)
        Assert.Equal(5.05, CDbl(fra.Rows(0)("ImporteIVA")), 2)
        Assert.Equal(29.1, CDbl(fra.Rows(0)("Total")), 2)
        Assert.Equal(29.1, Valor("SELECT Total FROM IvaFactura"), 2)
        Assert.Equal(24.05, Valor("SELECT SUM(Importe) FROM DetalleFactura"), 2)
        Dim vtos = Consulta("SELECT Fecha, Total, Clase FROM VencimientosFacturas ORDER BY Numero")
        Assert.Equal(2, vtos.Rows.Count)
        Assert.Equal(Today.AddDays(30), CDate(vtos.Rows(0)("Fecha")))
        Assert.Equal(Today.AddDays(60), CDate(vtos.Rows(1)("Fecha")))
        Assert.Equal(29.1, CDbl(vtos.Rows(0)("Total")) + CDbl(vtos.Rows(1)("Total")), 2)
    End Sub

    ''' <summary>The agent typed by the end of his code before the customer is chosen: his code, name and commission
    ''' are loaded.</summary>
    <Fact>
    Public Sub ComercialAntesQueElCliente()
        Using f As New frmDetalleFactura
            Abrir(f)
            Dim txt = Ctl(Of TextBox)(f, "txtNComercial")
            txt.Text = "1"
            Llamar(f, "txtNComercial_KeyDown", txt, New KeyEventArgs(Keys.Return))
            Assert.Equal({"0001", "JUAN", "0,00"}, {txt.Text, Ctl(Of Label)(f, "lbComercial").Text, Ctl(Of TextBox)(f, "txtPorcentaje").Text})
        End Using
    End Sub

    ''' <summary>A line's net price taken from the article's last purchase (dlgOpcionesArticulo, dlgUltimasCompras).</summary>
    <Fact>
    Public Sub UltimaCompraEnLaFactura()
        Ejecuta("DELETE FROM FacturasProveedor; DELETE FROM DetalleFacturaProveedor; DELETE FROM Proveedores")
        Ejecuta("INSERT INTO Proveedores (NProveedor, Nombre) VALUES ('0001', 'SUMINISTROS SA'); INSERT INTO FacturasProveedor (NFactura, FacturaProveedor, Fecha, NProveedor) VALUES ('E260001', 'F-77', '01/02/2026', '0001'); INSERT INTO DetalleFacturaProveedor (NFactura, NConcepto, NArticulo, Cantidad, Dto, Precio, Importe) VALUES ('E260001', 1, '1', 10, 20, 7.5, 60)")
        Using f As New frmDetalleFactura
            Abrir(f)
            Cliente(f, "000002")
            Dim dg = Ctl(Of DataGridView)(f, "dgConceptos")
            Escribir(dg, 0, "cReferencia", "MAR")
            Responder(Of dlgOpcionesArticulo)(Sub(d)
                                                  Ctl(Of RadioButton)(d, "rbUltimasCompras").Checked = True
                                                  Responder(Of dlgUltimasCompras)(Sub(u)
                                                                                     Seleccionar(Ctl(Of ListView)(u, "TablaFraEntrada"), "E260001")
                                                                                     Pulsar(u, "Button1")
                                                                                 End Sub)
                                                  Pulsar(d, "btnAceptar")
                                              End Sub)
            Llamar(f, "dgConceptos_CellClick", dg, New DataGridViewCellEventArgs(dg.Columns("cBoton").Index, 0))
            Assert.Equal("6,0000", dg.Rows(0).Cells("cPrecioNeto").Value)
        End Using
    End Sub

    ''' <summary>The due dates of a customer with fixed payment days (5 and 20): each instalment moves to the first
    ''' payment day not before its own date, so an invoice of 01/03 at 30 and 60 days falls due on 05/04 and 05/05.</summary>
    <Fact>
    Public Sub VencimientosEnDiasDePagoFijos()
        Ejecuta("UPDATE Clientes SET DiaPago1=5, DiaPago2=20 WHERE NCliente='000002'")
        Try
            Using f As New frmDetalleFactura
                Abrir(f)
                Cliente(f, "000002")
                Ctl(Of DateTimePicker)(f, "dpFecha").Value = #3/1/2026#
                Dim Vtos = Ctl(Of DataGridView)(f, "dgVencimientos2")
                Assert.Equal({"05/04/2026", "05/05/2026"}, Vtos.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("cFecha").Value)).ToArray)
            End Using
        Finally
            Ejecuta("UPDATE Clientes SET DiaPago1=NULL, DiaPago2=NULL WHERE NCliente='000002'")
        End Try
    End Sub

    ''' <summary>The invoice's due dates changed by hand: with one of them removed the sum no longer matches the
    ''' total and the invoice is not saved; with the rest put on the other, it is saved with that one due date.</summary>
    <Fact>
    Public Sub VencimientosCambiadosAMano()
        Using f As New frmDetalleFactura
            Abrir(f)
            Cliente(f, "000002")
            Dim dg = Ctl(Of DataGridView)(f, "dgConceptos")
            Escribir(dg, 0, "cCantidad", "2")
            Escribir(dg, 0, "cReferencia", "MAR")
            Dim Vtos = Ctl(Of DataGridView)(f, "dgVencimientos2")
            Assert.Equal(2, Vtos.Rows.Count)
            Vtos.ClearSelection()
            Vtos.Rows(1).Selected = True
            Contestar(DialogResult.Yes)
            Pulsar(f, "btnEliminarVto")
            Boton(f, "btnGuardar")
            Assert.Contains("Atención: La suma de vencimientos no coincide con el total de la factura", Mensajes)
            Assert.Equal(0, Valor("SELECT COUNT(*) FROM Facturas"))
            Escribir(Vtos, 0, "cTotal", "24,2")
            Contestar(DialogResult.Yes)
            Boton(f, "btnGuardar")
        End Using
        Assert.Equal(24.2, Valor("SELECT Total FROM Facturas"), 2)
        Assert.Equal({"1 24,2"}, Consulta("SELECT Numero, Total FROM VencimientosFacturas").Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)).ToArray)
    End Sub

    ''' <summary>The invoice printed (Imprimir Factura, in the layout of Informes\Factura.rpt) shows its lines and totals.</summary>
    <Fact>
    Public Sub FacturaImpresa()
        FacturaGuardada()
        PlantillaFactura()
        Using f As New frmDetalleFactura With {.NFactura = "A260001"}
            Abrir(f)
            VerInforme()
            Boton(f, "btnImprimir")
        End Using
        Assert.Contains("Factura", Informes(0))
        Assert.Contains("TALLERES SUR SL | B12345678 | C/ Sol 2", Informes(0))
        Assert.Contains("MARTILLO", Informes(0))
        Assert.Contains("Cable de red", Informes(0))
        Assert.Contains("29,1", Informes(0))
    End Sub

    ''' <summary>The invoice list printed (Imprimir in the list) and the invoice's summary (Imprimir Resumen) with
    ''' the delivery note it invoices.</summary>
    <Fact>
    Public Sub ListaDeFacturasYResumenImpresos()
        FacturaGuardada()
        AlbaranGuardado()
        Ejecuta("UPDATE Albaranes SET NFactura='A260001'")
        Using l As New frmFacturas
            Abrir(l)
            VerInforme()
            Boton(l, "btnImprimir")
        End Using
        Using f As New frmDetalleFactura With {.NFactura = "A260001"}
            Abrir(f)
            VerInforme()
            Boton(f, "btnImprimirResumen")
        End Using
        Assert.Contains("A260001 | 04/03/2026 0:00:00 |  | TALLERES SUR SL | 24,05 |  | 5,05 | 29,1", Informes(0))
        Assert.Contains("000001 | BAR PEPE |  |  |  |  |  |  |  | A00001 | 03/03/2026 0:00:00 | 60,5", Informes(1))
        Assert.Contains("A260001 | 000002 | TALLERES SUR SL", Informes(1))
    End Sub

    ''' <summary>Simulación Fact. opens the invoice to try changes: printed as on screen, nothing saved; Contabilizar
    ''' marks the invoice as booked.</summary>
    <Fact>
    Public Sub FacturaSimuladaYContabilizada()
        FacturaGuardada()
        PlantillaFactura()
        Using l As New frmFacturas
            Abrir(l)
            Dim Tabla = Ctl(Of ListView)(l, "Tabla")
            Seleccionar(Tabla, "A260001", 1)
            Boton(l, "btnSimular")
            Dim f = Ventana.MdiChildren.OfType(Of frmDetalleFactura).Single
            Esperar()
            Assert.False(Ctl(Of ToolStrip)(f, "ToolStrip1").Items("btnGuardar").Visible)
            Escribir(Ctl(Of DataGridView)(f, "dgConceptos"), 1, "cPrecio", "2")
            VerInforme()
            Boton(f, "btnImprimir")
            f.Close()

            ' With the invoice deselected (the buttons stay enabled) Contabilizar does nothing.
            Seleccionar(Tabla, "", 1)
            Boton(l, "btnContabilidad")
            Seleccionar(Tabla, "A260001", 1)
            Contestar(DialogResult.Yes)
            Boton(l, "btnContabilidad")
        End Using
        Assert.Contains("3 | Cable de red | 2 | 10 | 5,40", Informes(0))
        Assert.Equal(4.05, Valor("SELECT Importe FROM DetalleFactura WHERE NConcepto=1"), 2)
        Assert.True(CBool(Consulta("SELECT Contabilizada FROM Facturas").Rows(0)(0)))
    End Sub

    ''' <summary>Generar E-Factura in the list writes the invoice's Facturae file (GarreTo) in the folder chosen:
    ''' seller, buyer, both lines, the totals and each due date's means of payment; none without the account a transfer
    ''' needs.</summary>
    <Fact>
    Public Sub FacturaElectronica()
        FacturaGuardada()
        Using l As New frmFacturas
            Abrir(l)
            Dim Generar = Sub()
                              Seleccionar(Ctl(Of ListView)(l, "Tabla"), "A260001", 1)
                              Dim Carpetas = CType(l.GetType.GetProperty("fbFactura", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(l), FolderBrowserDialog)
                              Carpetas.SelectedPath = Carpeta
                              Responder(Of Form)(Sub(d) d.DialogResult = DialogResult.OK)
                              Boton(l, "ToolStripButton3")
                          End Sub
            Generar()
            Dim xml = File.ReadAllText(Path.Combine(Carpeta, "A260001.xml"))
            Assert.Contains("A11111111", xml)
            Assert.Contains("B12345678", xml)
            Assert.Contains("MARTILLO", xml)
            Assert.Contains("Cable de red", xml)
            Assert.Contains("29.10", xml)
            ' Both due dates by bank receipt (Clase 2) are paid by transfer (04).
            Assert.Equal(2, Text.RegularExpressions.Regex.Matches(xml, "<PaymentMeans>04</PaymentMeans>").Count)

            ' Paid by transfer, the invoice is refused without the customer's account.
            File.Delete(Path.Combine(Carpeta, "A260001.xml"))
            Ejecuta("UPDATE Facturas SET NCuenta=''")
            Generar()
            Assert.False(File.Exists(Path.Combine(Carpeta, "A260001.xml")))
            Assert.Contains("No se puede generar la factura electronica debido a que la forma de pago requiere que se indique la cuenta bancaria del cliente.", Mensajes)
        End Using
    End Sub

    ''' <summary>The first due date collected in cash (Cobrado, dlgCobrarVencimiento with the whole amount); the
    ''' second refused as collected by remittance, then collected in part: the rest is left due in a new due date.</summary>
    <Fact>
    Public Sub VencimientoCobrado()
        FacturaGuardada()
        Dim v = Vencimientos()
        Dim Tabla = Ctl(Of ListView)(v, "Tabla")
        Dim Cobrar = Sub(Numero As String, Tipo As String, Cantidad As String)
                         Seleccionar(Tabla, Numero, 5)
                         Responder(Of dlgCobrarVencimiento)(Sub(d)
                                                                Ctl(Of ComboBox)(d, "cmbTipo").Text = Tipo
                                                                Ctl(Of DateTimePicker)(d, "dtFechaCobro").Checked = True
                                                                Ctl(Of RadioButton)(d, If(Cantidad = "", "opCobroTotal", "opCobroParcial")).Checked = True
                                                                Ctl(Of TextBox)(d, "txtCantidad").Text = Cantidad
                                                                Pulsar(d, "btnAceptar")
                                                                ' Refused, the window stays open.
                                                                If d.Visible Then Pulsar(d, "btnCancelar")
                                                            End Sub)
                         Barra(v, 8)
                         Esperar(1500)
                     End Sub
        Cobrar("1", "Contado", "")
        Cobrar("2", "Remesa", "")
        Assert.Equal({"Para marcar como cobrada una remesa tiene que proceder a la generación de la misma"}, Mensajes.ToArray)
        Cobrar("2", "Contado", "10")
        Dim vto = Consulta("SELECT Cobrado, CantidadCobrada, Clase, Total FROM VencimientosFacturas ORDER BY Numero")
        Assert.Equal(3, vto.Rows.Count)
        Assert.True(CBool(vto.Rows(0)("Cobrado")))
        Assert.Equal(3, CInt(vto.Rows(0)("Clase")))
        Assert.Equal(14.55, CDbl(vto.Rows(0)("CantidadCobrada")), 2)
        Assert.True(CBool(vto.Rows(1)("Cobrado")))
        Assert.Equal(10.0, CDbl(vto.Rows(1)("Total")), 2)
        Assert.NotEqual(True, vto.Rows(2)("Cobrado"))
        Assert.Equal(4.55, CDbl(vto.Rows(2)("Total")), 2)

        ' The invoice modified (its notes and the pending due date's date) and saved keeps what was collected.
        v.Close()
        Using f As New frmDetalleFactura With {.NFactura = "A260001"}
            Abrir(f)
            Boton(f, "btnModificar")
            Ctl(Of TextBox)(f, "txtObservaciones").Text = "Revisada"
            Escribir(Ctl(Of DataGridView)(f, "dgVencimientos2"), 2, "cFecha", "10/06/2026")
            Boton(f, "btnGuardar")
        End Using
        vto = Consulta("SELECT Cobrado, CantidadCobrada, Fecha FROM VencimientosFacturas ORDER BY Numero")
        Assert.Equal(3, vto.Rows.Count)
        Assert.True(CBool(vto.Rows(0)("Cobrado")))
        Assert.Equal(14.55, CDbl(vto.Rows(0)("CantidadCobrada")), 2)
        Assert.True(CBool(vto.Rows(1)("Cobrado")))
        Assert.Equal(10.0, CDbl(vto.Rows(1)("CantidadCobrada")), 2)
        Assert.Equal(#6/10/2026#, CDate(vto.Rows(2)("Fecha")))
    End Sub

    ''' <summary>Devolución refuses a due date not collected and booked; the collected one, booked (Contabilizar),
    ''' is returned with its expenses (dlgDevolucion) and listed as returned.</summary>
    <Fact>
    Public Sub VencimientoDevuelto()
        FacturaGuardada()
        Ejecuta("UPDATE VencimientosFacturas SET Cobrado=1, CantidadCobrada=14.55, FechaCobro='10/04/2026' WHERE Numero=1")
        Dim v = Vencimientos()
        Dim Tabla = Ctl(Of ListView)(v, "Tabla")
        Seleccionar(Tabla, "2", 5)
        Barra(v, 13)
        Assert.Equal({"El vencimiento debe de estar pagado y contabilizado para poder incluir la devolución."}, Mensajes.ToArray)
        Seleccionar(Tabla, "1", 5)
        Contestar(DialogResult.Yes)
        Barra(v, 10)
        Seleccionar(Tabla, "1", 5)
        Responder(Of dlgDevolucion)(Sub(d)
                                        Ctl(Of TextBox)(d, "txtGasto").Text = "3,5"
                                        Pulsar(d, "btnAceptar")
                                    End Sub)
        Barra(v, 13)
        Dim dev = Consulta("SELECT NVto, Numero, Gasto, FechaCobro FROM DevolucionesVencimientos")
        Assert.Equal(1, dev.Rows.Count)
        Assert.Equal(1, CInt(dev.Rows(0)("NVto")))
        Assert.Equal(1, CInt(dev.Rows(0)("Numero")))
        Assert.Equal(3.5, CDbl(dev.Rows(0)("Gasto")), 2)
        Assert.Equal(#4/10/2026#, CDate(dev.Rows(0)("FechaCobro")))
        Assert.Equal("Si", Tabla.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(5).Text = "1").SubItems(11).Text)
    End Sub

    ''' <summary>Eliminar adds a due date's amount to the other one still to collect; the last one left is refused.</summary>
    <Fact>
    Public Sub VencimientoEliminado()
        FacturaGuardada()
        Dim v = Vencimientos()
        Dim Tabla = Ctl(Of ListView)(v, "Tabla")
        Seleccionar(Tabla, "2", 5)
        Contestar(DialogResult.Yes)
        Barra(v, 3)
        Esperar(1500)
        Assert.Equal({"1 29,1"}, Consulta("SELECT Numero, Total FROM VencimientosFacturas").Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)).ToArray)
        Seleccionar(Tabla, "1", 5)
        Contestar(DialogResult.Yes)
        Barra(v, 3)
        Assert.Contains("No se puede eliminar el vencimiento porque es el único que queda por cobrar.", Mensajes)
        Assert.Equal(1, Valor("SELECT COUNT(*) FROM VencimientosFacturas"))
    End Sub

    ''' <summary>Both due dates remitted to the bank (Remesar, dlgGenerarRemesa, norm 19): the CSB 19 file's records
    ''' and the due dates marked as remitted and collected.</summary>
    <Fact>
    Public Sub RemesaNorma19()
        FacturaGuardada()
        Dim v = Vencimientos()
        For Each i As ListViewItem In Ctl(Of ListView)(v, "Tabla").Items
            i.Selected = True
        Next
        ' Cancelled in the save dialog: no file is written and no due date is remitted.
        Responder(Of dlgGenerarRemesa)(Sub(d) Pulsar(d, "btnAceptar"))
        Responder(Of Form)(Sub(d) d.Close())
        Dim Antes = Environment.CurrentDirectory
        Environment.CurrentDirectory = Carpeta
        Try
            Barra(v, 12)
        Finally
            Environment.CurrentDirectory = Antes
        End Try
        Assert.Empty(Directory.GetFiles(Carpeta))
        Assert.Equal(0.0, Valor("SELECT COUNT(*) FROM VencimientosFacturas WHERE Cobrado=1"))
        ' Saved: the file goes where the save dialog says, under the name it suggests.
        CType(ArticulosTests.Campo(v, "sdGuardarFichero"), SaveFileDialog).InitialDirectory = Carpeta
        Responder(Of dlgGenerarRemesa)(Sub(d) Pulsar(d, "btnAceptar"))
        Responder(Of Form)(Sub(d) PulsarEnFichero(d, "Save"))
        Contestar(DialogResult.No)
        Barra(v, 12)
        Dim Lineas = File.ReadAllLines(Directory.GetFiles(Carpeta, "*.txt").Single)
        Assert.Equal({"5180", "5380", "5680", "5686", "5680", "5686", "5880", "5980"}, Lineas.Select(Function(r) r.Substring(0, 4)).ToArray)
        Assert.StartsWith("5180A11111111000", Lineas(0))
        Assert.Contains("FERRETERIA LUNA", Lineas(0))
        Assert.Contains("00490002340987654321", Lineas(1))
        Assert.Contains("TALLERES SUR SL", Lineas(2))
        Assert.Contains("21000001121234567890" & "0000001455", Lineas(2))
        Assert.Contains("C/ SOL 2", Lineas(3))
        Assert.Contains("0000002910", Lineas(6))
        Assert.Contains("0000000002" & "0000000006", Lineas(6))
        Assert.Contains("0000000002" & "0000000008", Lineas(7))
        Dim vtos = Consulta("SELECT Norma, NRemesa, Cobrado FROM VencimientosFacturas")
        Assert.All(vtos.Rows.Cast(Of DataRow), Sub(r)
                                                    Assert.Equal("19", r("Norma"))
                                                    Assert.True(CBool(r("Cobrado")))
                                                End Sub)
    End Sub

    ''' <summary>The delivery note printed shows its lines; the dot-matrix print goes as raw text to the printer of
    ''' delivery notes (the raw printer stand-in writes it to a file).</summary>
    <Fact>
    Public Sub AlbaranImpresoYEnMatricial()
        AlbaranGuardado()
        Environment.SetEnvironmentVariable("NORNELOR_DISPOSITIVOS", Carpeta)
        ModuloComun.ImpresoraAlbaran = "EPSON LX"
        ' Valued at net price (as saved, ValoradoPVP 0): the two hammers at a net 5 less 10 %.
        Ejecuta("UPDATE DetalleAlbaran SET Neto=5, DtoNeto=10, ImporteNeto=9 WHERE NAlbaran='A00001'")
        Using a As New frmDetalleAlbaran With {.NAlbaran = "A00001"}
            Abrir(a)
            VerInforme()
            Boton(a, "btnImprimir")
            Boton(a, "btnImprimirMatricial")
        End Using
        Assert.Contains("2 | MARTILLO | 0 | 10 | 20 | MAR", Informes(0))
        Assert.Contains("Montaje", Informes(0))
        Dim Papel = File.ReadAllText(Path.Combine(Carpeta, "EPSON LX.prn"), Text.Encoding.GetEncoding(1252))
        Assert.Contains("A00001", Papel)
        Assert.Contains("MARTILLO", Papel)
        Assert.Contains("BAR PEPE", Papel)
        Assert.Contains("MARTILLO".PadRight(39) & "    4,5000", Papel)
    End Sub

    ''' <summary>Cambio Nº Fra. refuses a short number or another year's date, then moves the invoice, its lines,
    ''' tax, due dates and delivery note to the new number and date; deleting it frees the delivery note.</summary>
    <Fact>
    Public Sub FacturaRenumeradaYEliminada()
        FacturaGuardada()
        AlbaranGuardado()
        Ejecuta("UPDATE Albaranes SET NFactura='A260001'")
        Using l As New frmFacturas
            Abrir(l)
            Dim Tabla = Ctl(Of ListView)(l, "Tabla")
            Seleccionar(Tabla, "A260001", 1)
            Responder(Of dlgCambioNFactura)(Sub(d)
                                                ' Refused: a number of three digits, then a date of another year than the number's.
                                                Ctl(Of TextBox)(d, "txtNumero").Text = "007"
                                                Pulsar(d, "btnAceptar")
                                                Ctl(Of TextBox)(d, "txtNumero").Text = "0007"
                                                Ctl(Of DateTimePicker)(d, "dtFecha").Value = #3/5/2025#
                                                Pulsar(d, "btnAceptar")
                                                Ctl(Of DateTimePicker)(d, "dtFecha").Value = #3/5/2026#
                                                Contestar(DialogResult.Yes)
                                                Pulsar(d, "btnAceptar")
                                            End Sub)
            Boton(l, "btnCambioNFactura")
            Assert.Equal({"El número de factura debe tener 4 dígitos", "La serie del año de la factura debe coincidir con el año de la fecha de factura"}, Mensajes.Take(2).ToArray)
            For Each t In {"Facturas", "DetalleFactura", "IvaFactura", "VencimientosFacturas", "Albaranes"}
                Assert.Equal({"A260007"}, Consulta("SELECT DISTINCT NFactura FROM " & t).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray)
            Next
            Assert.Equal(#3/5/2026#, CDate(Consulta("SELECT Fecha FROM Facturas").Rows(0)(0)))

            Seleccionar(Tabla, "A260007", 1)
            Contestar(DialogResult.Yes)
            Contestar(DialogResult.Yes)
            Boton(l, "btnEliminar")
        End Using
        Assert.Equal(0, Consulta("SELECT * FROM Facturas").Rows.Count)
        Assert.Equal(0, Consulta("SELECT * FROM VencimientosFacturas").Rows.Count)
        Assert.True(IsDBNull(Consulta("SELECT NFactura FROM Albaranes").Rows(0)(0)))
    End Sub

    ''' <summary>The due dates' list and the receipt of one of them (its amount in words) in the report stand-in.</summary>
    <Fact>
    Public Sub ListaDeVencimientosYRecibo()
        FacturaGuardada()
        Dim v = Vencimientos()
        VerInforme()
        Barra(v, 5)
        Seleccionar(Ctl(Of ListView)(v, "Tabla"), "2", 5)
        VerInforme()
        Barra(v, 6)
        Assert.Contains("A260001 |  | TALLERES SUR SL | 1 | 03/04/2026", Informes(0))
        Assert.Contains("Todos los Vencimientos", Informes(0))
        Assert.Contains("********14,55 EUR | 03/05/2026 | TALLERES SUR SL", Informes(1))
        Assert.Contains("CATORCE EUROS CON CINCUENTA Y CINCO CÉNTIMOS", Informes(1))
    End Sub

    ''' <summary>The invoiced articles in the statistics (Facturación de Artículos), listed and printed; the month's
    ''' sales by customer and by article, the year's summaries (Imprimir Resumen), the units sold to each customer.</summary>
    <Fact>
    Public Sub EstadisticaDeFacturacionDeArticulos()
        FacturaGuardada()
        Using s As New dlgEstadisticas
            Abrir(s)
            Pulsar(s, "btnVerPedido")
            Dim Tabla = Ctl(Of ListView)(s, "TablaArt")
            Assert.Equal(1, Tabla.Items.Count)
            Assert.Equal({"1", "MAR", "MARTILLO", "2,00", "20,00"}, Tabla.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text).ToArray)
            VerInforme()
            Boton(s, "btnImprimir")

            ' The month's sales by customer (Ventas Mensuales Clientes) and the year's summary by month, printed, with the
            ' month and year the tab starts at (today's): the invoice is dated today while they are filtered.
            AlFrente(Ctl(Of Button)(s, "btnFiltrar5"))
            Ejecuta("UPDATE Facturas SET Fecha='" & Format(Today, "dd/MM/yyyy") & "'")
            Pulsar(s, "btnFiltrar5")
            Ejecuta("UPDATE Facturas SET Fecha='04/03/2026'")
            Dim Filas = Function(Lista As String) Ctl(Of ListView)(s, Lista).Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" | ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))).ToArray
            Assert.Equal({"TALLERES SUR SL | 24,05 | 5,05 | 29,10"}, Filas("Tabla3"))
            Assert.Equal({UCase(MonthName(Today.Month)) & " | 24,05 | 5,05 | 29,10"}, Filas("TablaResumen2"))
            VerInforme()
            Pulsar(s, "Button3")

            ' The units of each article sold to each customer (Consumos Artículos, with the customer's detail).
            AlFrente(Ctl(Of Button)(s, "btnFiltrar"))
            Ctl(Of CheckBox)(s, "chDetalleCliente").Checked = True
            Pulsar(s, "btnFiltrar")
            Assert.Equal({" | TALLERES SUR SL | ", "MAR | MARTILLO | 2,00"}, Filas("lstConsumos"))
            ' Filtered by this tab's dates (March, the invoice's month); the first tab's dates are elsewhere.
            Ctl(Of DateTimePicker)(s, "dtDesde").Value = #1/1/2020#
            Ctl(Of DateTimePicker)(s, "dtHasta").Value = #1/1/2020#
            Ctl(Of CheckBox)(s, "chFechaInicio").Checked = True
            Ctl(Of DateTimePicker)(s, "dtDesde2").Value = #3/1/2026#
            Ctl(Of DateTimePicker)(s, "dtHasta2").Value = #3/31/2026#
            Pulsar(s, "btnFiltrar")
            Assert.Equal({" | TALLERES SUR SL | ", "MAR | MARTILLO | 2,00"}, Filas("lstConsumos"))

            ' The year's sales of each article by month (Ventas Artículos Mensuales) and their summary, printed, with the
            ' month and year the tab starts at (today's).
            AlFrente(Ctl(Of Button)(s, "btnFiltrar2"))
            Ejecuta("UPDATE Facturas SET Fecha='" & Format(Today, "dd/MM/yyyy") & "'")
            Pulsar(s, "btnFiltrar2")
            Assert.Equal({"1 | MAR | MARTILLO | 2,00 | 20,00"}, Filas("Tabla2"))
            Assert.Equal({UCase(MonthName(Today.Month)) & " | 2,00 | 20,00"}, Filas("lstResumenMeses"))
            VerInforme()
            Pulsar(s, "Button1")
        End Using
        Assert.Contains(UCase(MonthName(Today.Month)) & " | 2 | 20", Informes(2))
        Assert.Contains("Facturación de Artículos", Informes(0))
        Assert.Contains("1 | MAR | MARTILLO | 2,00 | 20,00", Informes(0))
        Assert.Contains("Resumen Ventas Mensuales Clientes", Informes(1))
        Assert.Contains(UCase(MonthName(Today.Month)) & " | 0 | 29,1 | 24,05 | 5,05", Informes(1))
    End Sub

    ''' <summary>The day's TPV tickets imported as an invoice (Importar Ventas TPV): a ticket of two hammers becomes
    ''' an invoice with its line, tax and a collected due date; exported again, it is not invoiced twice.</summary>
    <Fact>
    Public Sub VentasDelTPVImportadas()
        ' The point of sale's own database (an outside system's): the tables the import reads.
        Ejecuta("IF NOT EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = 'VentasTPV') CREATE DATABASE VentasTPV", "master")
        For Each Tabla In {"Terminal (Codigo nvarchar(50))", "TiposIva (Valor float, Defecto bit)", "Clientes (NCliente nvarchar(50), CIF nvarchar(50), Nombre nvarchar(255), Direccion nvarchar(255), CPostal nvarchar(50), Poblacion nvarchar(255), Provincia nvarchar(255), Pais nvarchar(255))",
                           "CabTicket (NTicket nvarchar(50), Cliente nvarchar(50), Total float, TotalSinDescuento float, FechaCobro datetime)", "Tickets (NTicket nvarchar(50), CodArticulo nvarchar(50), Concepto nvarchar(255), Cantidad float, PVP float, Cobrar bit)",
                           "Articulos (CodArticulo nvarchar(50), Impuestos float, CodigoBarras nvarchar(50), Reffab nvarchar(50))"}
            Ejecuta("IF OBJECT_ID('" & Tabla.Split(" "c)(0) & "') IS NOT NULL DROP TABLE " & Tabla.Split(" "c)(0), "VentasTPV")
            Ejecuta("CREATE TABLE " & Tabla, "VentasTPV")
        Next
        Dim NTicket = "T" & Format(Today, "yy") & "0101000001"
        Ejecuta("INSERT INTO Terminal VALUES ('01'); INSERT INTO TiposIva VALUES (21, 1); INSERT INTO Clientes (NCliente, CIF, Nombre) VALUES ('1', '12345678Z', 'BAR PEPE'); " &
                "INSERT INTO CabTicket VALUES ('" & NTicket & "', '1', 24.2, 24.2, '" & Format(Today, "dd/MM/yyyy") & " 10:00:00'); " &
                "INSERT INTO Tickets VALUES ('" & NTicket & "', 'M1', 'MARTILLO', 2, 12.1, 1); INSERT INTO Articulos VALUES ('M1', 21, '', 'MAR')", "VentasTPV")
        ModuloComun.ConexionTPV = New Data.SqlClient.SqlConnection(Servidor & "initial catalog=VentasTPV;")
        Using l As New frmFacturas
            Abrir(l)
            Responder(Of dlgImportarVentasTPV)(Sub(d)
                                                   Pulsar(d, "btnExportar")
                                                   ' Exported again: the ticket already invoiced is not invoiced twice.
                                                   Pulsar(d, "btnExportar")
                                                   Pulsar(d, "btnCancelar")
                                               End Sub)
            Boton(l, "btnEnviarTPV")
        End Using
        Dim fra = Consulta("SELECT NFactura, NCliente, Total FROM Facturas")
        Assert.Equal(1, fra.Rows.Count)
        Assert.Equal(24.2, CDbl(fra.Rows(0)("Total")), 2)
        Assert.Equal(20.0, Valor("SELECT SUM(Importe) FROM DetalleFactura"), 2)
        Assert.True(CBool(Consulta("SELECT Cobrado FROM VencimientosFacturas").Rows(0)(0)))
    End Sub

    ''' <summary>The remittance stops at a customer without a bank account and marks nothing, not even the due dates
    ''' before it; in norm 58 it writes its own records, each due date with its date.</summary>
    <Fact>
    Public Sub RemesaSinCuentaYNorma58()
        FacturaGuardada()
        ' A second invoice without a bank account, after the first in the list of both.
        Ejecuta("INSERT INTO Facturas (NFactura, Fecha, NCliente, FPago, CPago, NCuenta, TipoIVA, BaseImponible, ImporteIVA, Total, Importe) VALUES ('A260002', '05/03/2026', '000002', 1, 'R3060', '', '01', 10, 2.1, 12.1, 10)")
        Ejecuta("INSERT INTO VencimientosFacturas (NFactura, Numero, Clase, Fecha, Total, Cobrado) VALUES ('A260002', 1, 2, '05/04/2026', 12.1, 0)")
        Dim v = Vencimientos()
        CType(ArticulosTests.Campo(v, "sdGuardarFichero"), SaveFileDialog).InitialDirectory = Carpeta
        Ctl(Of CheckBox)(v, "chNFactura").Checked = False
        Esperar(Function() Ctl(Of ListView)(v, "Tabla").Items.Count = 3)
        Dim Remesar = Sub(Norma58 As Boolean, Generada As Boolean)
                          For Each i As ListViewItem In Ctl(Of ListView)(v, "Tabla").Items
                              i.Selected = True
                          Next
                          Responder(Of dlgGenerarRemesa)(Sub(d)
                                                             Ctl(Of RadioButton)(d, "opNorma58").Checked = Norma58
                                                             Pulsar(d, "btnAceptar")
                                                         End Sub)
                          Responder(Of Form)(Sub(d) PulsarEnFichero(d, "Save"))
                          ' "Remesa generada correctamente. ¿Desea imprimirla?"
                          If Generada Then Contestar(DialogResult.No)
                          Barra(v, 12)
                      End Sub
        Remesar(False, False)
        Assert.Contains("Debe introducir la cuenta bancaria para el cliente", Mensajes)
        Assert.Equal(0, Valor("SELECT COUNT(*) FROM VencimientosFacturas WHERE Cobrado=1"))

        Ejecuta("UPDATE Facturas SET NCuenta='1'")
        Remesar(True, True)
        Dim Lineas = File.ReadAllLines(Directory.GetFiles(Carpeta, "*.txt").Single)
        Assert.Equal({"5170", "5370", "5670", "5676", "5670", "5676", "5670", "5676", "5870", "5970"}, Lineas.Select(Function(r) r.Substring(0, 4)).ToArray)
        Assert.Contains("0000001455" & Space(16) & "FRA. A260001  VTO. FECHA 03/05/2026", Lineas(4))
        Assert.Contains("030526", Lineas(4))
        Assert.Contains("C/ SOL 2", Lineas(5))
        Assert.Equal(3, Valor("SELECT COUNT(*) FROM VencimientosFacturas WHERE Cobrado=1 AND Norma='58'"))
    End Sub

    ''' <summary>Delivery notes of two customers are not invoiced together, and a note without a customer is not saved.</summary>
    <Fact>
    Public Sub AlbaranesQueNoSeFacturanONoSeGuardan()
        AlbaranGuardado("A00001")
        AlbaranGuardado("A00002")
        Ejecuta("UPDATE Albaranes SET NCliente='000002', Cliente='TALLERES SUR SL' WHERE NAlbaran='A00002'")
        Using l As New frmAlbaranes
            Abrir(l)
            For Each i As ListViewItem In Ctl(Of ListView)(l, "Tabla").Items
                i.Selected = True
            Next
            Boton(l, "btnFacturar")
            Assert.Single(Ventana.MdiChildren)
        End Using
        Assert.Equal({"No se pueden facturar albaranes de distintos clientes"}, Mensajes.ToArray)

        Using a As New frmDetalleAlbaran
            Abrir(a)
            DosLineas(a)
            Boton(a, "btnGuardar")
        End Using
        Assert.Contains("Debe seleccionar un cliente para el albarán.", Mensajes)
        Assert.Equal(2, Valor("SELECT COUNT(*) FROM Albaranes"))
    End Sub
End Class
