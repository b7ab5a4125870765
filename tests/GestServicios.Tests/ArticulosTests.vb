Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GestServicios

''' <summary>Articles, catalogue, prices, labels and warehouses, in the demo edition, on a database
''' made by ActuBD.sql in the SQL Server stand-in.</summary>
Public Class ArticulosTests
    Inherits PruebaDeVentanas

    Private Shared Sembrada As Boolean

    Public Sub New()
        MyBase.New("ArticulosPruebas")
        If Not Sembrada Then Sembrar() : Sembrada = True
        Ejecuta("DELETE FROM Articulos; DELETE FROM CodigosBarras; DELETE FROM ReferenciasProveedores; DELETE FROM TasasArticulos; DELETE FROM Tasas; DELETE FROM DescuentosClientes")
        ModuloComun.VersionDemostrativa = True
        ModuloComun.calculoRespectoPvp = False
        ' The main window, unshown: the article forms ask it for its active child.
        If ModuloComun.Principal Is Nothing OrElse ModuloComun.Principal.IsDisposed Then ModuloComun.Principal = New frmPrincipal
        Dim Permisos As New DataTable
        Permisos.Columns.Add("ID")
        Permisos.Columns.Add("Nombre")
        Permisos.Columns.Add("Valor", GetType(Boolean))
        ModuloComun.DatosPermisos = Permisos
        ModuloComun.DatosSubpermisos = Permisos.Clone
    End Sub

    ''' <summary>A tax type, a family tree of one branch and a brand.</summary>
    Private Sub Sembrar()
        Ejecuta("INSERT INTO TiposIVA (NIVA, Nombre, Valor, ValorRecargo, Predefinido) VALUES ('01', 'IVA 21%', 21, 0, 1)")
        Ejecuta("INSERT INTO Familias (NFamilia, Nombre, Margen, AplicarMargen) VALUES ('01', 'FERRETERIA', 30, 1)")
        Ejecuta("INSERT INTO Subfamilias (NFamilia, NSubfamilia, Nombre, Margen, AplicarMargen) VALUES ('01', '0101', 'HERRAMIENTAS', 25, 1)")
        Ejecuta("INSERT INTO Grupos (NFamilia, NSubfamilia, NGrupo, Nombre, Margen, AplicarMargen) VALUES ('01', '0101', '010101', 'MANUALES', 20, 1)")
        Ejecuta("INSERT INTO Grupos (NFamilia, NSubfamilia, NGrupo, Nombre) VALUES ('01', '0101', '010102', 'ELECTRICAS')")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre) VALUES ('000001', 'BAR PEPE')")
        Ejecuta("INSERT INTO Proveedores (NProveedor, Nombre) VALUES ('000001', 'SUMINISTROS')")
        Ejecuta("INSERT INTO Marcas (NMarca, Nombre) VALUES ('0001', 'BELLOTA')")
    End Sub

    ''' <summary>A field of the form's designer (a toolbar's item, a dialog...).</summary>
    Friend Shared Function Campo(ByVal f As Form, ByVal Nombre As String) As Object
        Return f.GetType.GetProperty(Nombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>A toolbar button pressed: a ToolStrip's item clicked, or the ButtonClick of an old ToolBar raised.</summary>
    Friend Shared Sub Barra(ByVal f As Form, ByVal Boton As String)
        Dim b = Campo(f, Boton)
        If TypeOf b Is ToolStripItem Then
            DirectCast(b, ToolStripItem).PerformClick()
        Else
            Dim t = DirectCast(b, ToolBarButton).Parent
            GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New ToolBarButtonClickEventArgs(b)})
        End If
    End Sub

    ''' <summary>In a dialog of codes (families, brands...), the row of that code selected and taken (Validar).</summary>
    Private Shared Sub Validar(ByVal d As Form, ByVal Codigo As String)
        For Each i As ListViewItem In Ctl(Of ListView)(d, "Tabla").Items
            If i.Text = Codigo Then i.Selected = True
        Next
        Barra(d, "btnValidar")
    End Sub

    ''' <summary>The next article finder answered once it is up: its Load and first activation pump messages
    ''' (DoEvents) and then clear the choice, so the answer waits a second.</summary>
    Private Sub Buscador(ByVal Accion As Action(Of dlgBuscarArticulo))
        Responder(Of dlgBuscarArticulo)(Sub(d)
                                            Dim Espera As New Timer With {.Interval = 1000, .Enabled = True}
                                            AddHandler Espera.Tick, Sub()
                                                                        Espera.Dispose()
                                                                        Try
                                                                            Accion(d)
                                                                        Finally
                                                                            If d.Visible Then d.Close()
                                                                        End Try
                                                                    End Sub
                                        End Sub)
    End Sub

    ''' <summary>The window that Abrir opens in a tab of the main window (a main window of the test's own, with the column
    ''' widths the program's start reads), closed with it.</summary>
    Private Shared Function EnLaVentanaPrincipal(Of T As Form)(ByVal Abrir As Action) As T
        ModuloComun.GenerarDatasetEstadoControles()
        Dim Anterior = ModuloComun.Principal
        ModuloComun.Principal = New frmPrincipal
        Try
            Abrir()
            Return ModuloComun.Principal.MdiChildren.OfType(Of T).Single
        Finally
            For Each Hija In ModuloComun.Principal.MdiChildren
                Hija.Dispose()
            Next
            ModuloComun.Principal.Dispose()
            ' Back to the test's main window: the windows of other tests still open ask it on their timers.
            ModuloComun.Principal = Anterior
        End Try
    End Function

    ''' <summary>frmArticulos as the menu opens it: its load opens the article finder, here closed empty.</summary>
    Private Function AbrirArticulos() As frmArticulos
        Responder(Of dlgBuscarArticulo)(Sub(d) Pulsar(d, "btnCancelar"))
        Dim f As New frmArticulos
        f.Show()
        Return f
    End Function

    ''' <summary>From an article's family buttons, a family made in dlgFamilias (first without its name, which
    ''' is refused), a subfamily, a group and a brand made and chosen.</summary>
    <Fact>
    Public Sub FamiliaSubfamiliaGrupoYMarcaDesdeElArticulo()
        Using f = AbrirArticulos()
            Barra(f, "btnNuevo")
            Responder(Of dlgFamilias)(Sub(d)
                                          Barra(d, "btnNuevo")
                                          Contestar(DialogResult.No)
                                          Barra(d, "btnGuardar")
                                          Ctl(Of TextBox)(d, "txtNombre").Text = "JARDIN"
                                          Barra(d, "btnGuardar")
                                          Validar(d, "02")
                                      End Sub)
            Pulsar(f, "btnFamilias")
            Responder(Of dlgSubfamilias)(Sub(d)
                                             Barra(d, "btnNuevo")
                                             Ctl(Of TextBox)(d, "txtNombre").Text = "RIEGO"
                                             Contestar(DialogResult.No)
                                             Barra(d, "btnGuardar")
                                             Validar(d, "0201")
                                         End Sub)
            Pulsar(f, "btnSubfamilias")
            Responder(Of dlgGrupos)(Sub(d)
                                        Barra(d, "btnNuevo")
                                        Ctl(Of TextBox)(d, "txtNombre").Text = "MANGUERAS"
                                        Contestar(DialogResult.No)
                                        Barra(d, "btnGuardar")
                                        Validar(d, "020101")
                                    End Sub)
            Pulsar(f, "Button1")
            Responder(Of dlgMarcas)(Sub(d)
                                        Barra(d, "btnNuevo")
                                        Ctl(Of TextBox)(d, "txtNombre").Text = "GARDENA"
                                        Barra(d, "btnGuardar")
                                        Validar(d, "0002")
                                    End Sub)
            Pulsar(f, "btnMarcas")
            Assert.Equal({"02", "0201", "020101", "0002"}, {Ctl(Of Label)(f, "lbNFamilia").Text, Ctl(Of Label)(f, "lbNSubfamilia").Text, Ctl(Of Label)(f, "lbNGrupo").Text, Ctl(Of Label)(f, "lbNMarca").Text})
        End Using
        Assert.Equal({"Debe introducir el nombre de la familia"}, Mensajes.Where(Function(m) Not m.Contains("¿")))
        Assert.Equal("JARDIN", Consulta("SELECT Nombre FROM Familias WHERE NFamilia='02'").Rows(0)(0))
        Assert.Equal("RIEGO", Consulta("SELECT Nombre FROM Subfamilias WHERE NSubfamilia='0201' AND NFamilia='02'").Rows(0)(0))
        Assert.Equal("MANGUERAS", Consulta("SELECT Nombre FROM Grupos WHERE NGrupo='020101' AND NSubfamilia='0201'").Rows(0)(0))
        Assert.Equal("GARDENA", Consulta("SELECT Nombre FROM Marcas WHERE NMarca='0002'").Rows(0)(0))
    End Sub

    ''' <summary>The seeded family, subfamily and group, chosen in the dialogs the buttons beside the fields open.</summary>
    Private Sub ElegirFamilia(ByVal f As Form)
        Responder(Of dlgFamilias)(Sub(d) Validar(d, "01"))
        Pulsar(f, "btnFamilias")
        Responder(Of dlgSubfamilias)(Sub(d) Validar(d, "0101"))
        Pulsar(f, "btnSubfamilias")
        Responder(Of dlgGrupos)(Sub(d) Validar(d, "010101"))
        Pulsar(f, "Button1")
    End Sub

    ''' <summary>The family, subfamily and group codes typed in their boxes as a user does, each with Enter and the focus
    ''' then moving on: leaving a code box keeps the code.</summary>
    Private Shared Sub TeclearFamilia(ByVal f As Form)
        Dim Cajas = {"lbNFamilia", "lbNSubfamilia", "lbNGrupo", "txtReferencia"}
        Dim Codigos = {"01", "0101", "010101"}
        For i = 0 To 2
            Ctl(Of Control)(f, Cajas(i)).Focus()
            Ctl(Of Control)(f, Cajas(i)).Text = Codigos(i)
            Llamar(f, Cajas(i) & "_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
            Ctl(Of Control)(f, Cajas(i + 1)).Focus()
        Next
    End Sub

    ''' <summary>A new article in frmArticulos: family tree, reference, name and cost; its price follows from the
    ''' group's margin.</summary>
    Private Sub Nuevo(ByVal f As frmArticulos, ByVal Referencia As String, ByVal Nombre As String, ByVal Coste As String)
        Barra(f, "btnNuevo")
        ElegirFamilia(f)
        Ctl(Of TextBox)(f, "txtReferencia").Text = Referencia
        Ctl(Of TextBox)(f, "txtNombre").Text = Nombre
        Ctl(Of TextBox)(f, "txtPrecioCoste").Text = Coste
    End Sub

    ''' <summary>Two articles made in frmArticulos, the second first saved with the first's reference (refused),
    ''' the first with a barcode, a fee made in dlgTasas and its price from the cost and the group's 20 % margin; then the first found in the
    ''' finder and renamed.</summary>
    <Fact>
    Public Sub DosArticulosNuevosYUnoModificado()
        Using f = AbrirArticulos()
            Nuevo(f, "MAR-1", "MARTILLO", "8")
            Ctl(Of DataGridView)(f, "dgCodigosBarras").Rows.Add("8412345678905")
            Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 1
            Responder(Of dlgTasas)(Sub(d)
                                       Ctl(Of TextBox)(d, "txtNombre").Text = "ECOTASA"
                                       Ctl(Of TextBox)(d, "txtPrecio").Text = "0,5"
                                       Pulsar(d, "btnGuardar")
                                       Pulsar(d, "btnCerrar")
                                   End Sub)
            Pulsar(f, "Button5")
            Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 0
            Barra(f, "btnGuardar")
            Nuevo(f, "MAR-1", "TENAZAS", "4")
            Barra(f, "btnGuardar")
            Ctl(Of TextBox)(f, "txtReferencia").Text = "TEN-1"
            Barra(f, "btnGuardar")

            Buscador(Sub(d)
                         Ctl(Of TextBox)(d, "txtReferencia").Text = "MAR-1"
                         Pulsar(d, "btnBuscar")
                         Ctl(Of ListView)(d, "Tabla").Items(0).Selected = True
                         Pulsar(d, "btnAceptar")
                     End Sub)
            Barra(f, "btnBuscar")
            Assert.Equal("8412345678905", Ctl(Of DataGridView)(f, "dgCodigosBarras").Rows(0).Cells(0).Value)
            Barra(f, "btnModificar")
            Ctl(Of TextBox)(f, "txtNombre").Text = "MARTILLO DE BOLA"
            Barra(f, "btnGuardar")
        End Using
        Assert.Equal({"Ya existe esta referencia para otro artículo"}, Mensajes)
        Dim a = Consulta("SELECT NArticulo, Referencia, Nombre, NGrupo, CosteSinIVA, Precio, NIVA FROM Articulos ORDER BY NArticulo")
        Assert.Equal(2, a.Rows.Count)
        Assert.Equal({"MAR-1", "MARTILLO DE BOLA", "010101"}, {a.Rows(0)("Referencia"), a.Rows(0)("Nombre"), a.Rows(0)("NGrupo")})
        Assert.Equal({"TEN-1", "TENAZAS", "01"}, {a.Rows(1)("Referencia"), a.Rows(1)("Nombre"), a.Rows(1)("NIVA")})
        Assert.Equal(9.6, CDbl(a.Rows(0)("Precio")), 4)
        Assert.Equal("1", CStr(Consulta("SELECT NArticulo FROM CodigosBarras WHERE CodigoBarras='8412345678905'").Rows(0)(0)))
        Assert.Equal(0.5, Valor("SELECT Precio FROM Tasas WHERE Nombre='ECOTASA'"))
    End Sub


    ''' <summary>An article duplicated (Duplicar) and saved under a new reference, first with the original's
    ''' (refused); then the original deleted (Eliminar).</summary>
    <Fact>
    Public Sub ArticuloDuplicadoYElOriginalEliminado()
        DosArticulos()
        Using f = AbrirArticulos()
            Llamar(f, "CargarArticulo", "1")
            Barra(f, "btnDuplicar")
            Barra(f, "btnGuardar")
            Ctl(Of TextBox)(f, "txtReferencia").Text = "MAR-2"
            Barra(f, "btnGuardar")
            Llamar(f, "CargarArticulo", "1")
            Contestar(DialogResult.Yes)
            Barra(f, "btnEliminar")
        End Using
        Assert.Equal("Ya existe esta referencia para otro artículo", Mensajes(0))
        Dim a = Consulta("SELECT NArticulo, Referencia, Nombre, NGrupo FROM Articulos ORDER BY NArticulo")
        Assert.Equal({"2 TAL-1 TALADRO 010102", "3 MAR-2 MARTILLO 010101"}, a.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
    End Sub

    ''' <summary>A fee of the fees table given to an article (Tasas y Cánones, chosen in the finder), chosen a
    ''' second time (refused), kept with the article's price of it.</summary>
    <Fact>
    Public Sub TasaAsignadaAlArticulo()
        DosArticulos()
        Ejecuta("INSERT INTO Tasas (NTasa, Nombre, Precio) VALUES ('01', 'ECOTASA', 0.5)")
        Using f = AbrirArticulos()
            Llamar(f, "CargarArticulo", "1")
            Barra(f, "btnModificar")
            Dim Pestañas = Ctl(Of TabControl)(f, "TabControl1")
            Pestañas.SelectedTab = Pestañas.TabPages("tTasas")
            For i = 1 To 2
                Responder(Of dlgBuscador)(Sub(b)
                                              Ctl(Of ListView)(b, "Tabla").Items(0).Selected = True
                                              Pulsar(b, "btnAceptar")
                                          End Sub)
                Pulsar(f, "btnAñadirAdjunto")
            Next
            Barra(f, "btnGuardar")
        End Using
        Assert.Equal({"La tasa ya está asignada al artículo"}, Mensajes)
        Assert.Equal({"1 01 0,5"}, Consulta("SELECT NArticulo, NTasa, Precio FROM TasasArticulos").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
    End Sub

    ''' <summary>A picture chosen for a new article (Cargar Imagen, first pressed while not editing, which does
    ''' nothing) is kept by its path and shown again when the article is loaded.</summary>
    <Fact>
    Public Sub ImagenDelArticulo()
        Dim Foto = Path.Combine(Path.GetTempPath(), "articulo-foto.png")
        Using b As New Drawing.Bitmap(40, 30)
            b.Save(Foto, Drawing.Imaging.ImageFormat.Png)
        End Using
        Using f = AbrirArticulos()
            CType(Campo(f, "abrir"), OpenFileDialog).FileName = Foto
            Pulsar(f, "Button3")
            Nuevo(f, "MAR-1", "MARTILLO", "8")
            Responder(Of Form)(Sub(g) PulsarEnFichero(g, "Open"))
            Pulsar(f, "Button3")
            Barra(f, "btnGuardar")
            Llamar(f, "CargarArticulo", "1")
            Llamar(f, "tmrImg_Tick", Nothing, EventArgs.Empty)
            Assert.Equal(New Drawing.Size(40, 30), Ctl(Of PictureBox)(f, "imgWeb").Image.Size)
        End Using
        File.Delete(Foto)
        Assert.Equal(Foto, Consulta("SELECT Url_Imagen FROM Articulos").Rows(0)(0))
    End Sub

    ''' <summary>The articles found in the finder walked with ► and ◄ (► on the last one stays there).</summary>
    <Fact>
    Public Sub RecorridoDeLosArticulosEncontrados()
        DosArticulos()
        Using f = AbrirArticulos()
            Buscador(Sub(d)
                         Dim Arbol = Ctl(Of TreeView)(d, "Arbol")
                         Arbol.SelectedNode = Arbol.Nodes(0)
                         Pulsar(d, "btnBuscar")
                         Ctl(Of ListView)(d, "Tabla").Items(0).Selected = True
                         Pulsar(d, "btnAceptar")
                     End Sub)
            Barra(f, "btnBuscar")
            Dim Vistos As New List(Of String) From {Texto(f, "txtReferencia")}
            For Each b In {"btnSiguiente", "btnSiguiente", "btnAnterior"}
                Pulsar(f, b)
                Vistos.Add(Texto(f, "txtReferencia"))
            Next
            Assert.Equal({"MAR-1", "TAL-1", "TAL-1", "MAR-1"}, Vistos)
        End Using
    End Sub

    ''' <summary>The article's purchases (Alb. Entrada tab): this year's supplier delivery note, as the tab's date
    ''' filter starts, then last year's too once the filter is off; the note opened in the main window (Ver albarán).</summary>
    <Fact>
    Public Sub AlbaranesDeEntradaDelArticulo()
        DosArticulos()
        Ejecuta("DELETE FROM AlbaranesEntrada; DELETE FROM DetalleAlbaranEntrada")
        ModuloComun.DatosPermisos.Rows.Add("7", "ALBARANES PROVEEDORES", True)
        ModuloComun.DatosPermisos.Rows.Add("8", "FACTURAS PROVEEDORES", True)
        For Each a In {({"E-1", "10/06/" & (Now.Year - 1), "2"}), ({"E-2", "01/01/" & Now.Year, "3"})}
            Ejecuta("INSERT INTO AlbaranesEntrada (NAlbaran, AlbaranProveedor, Fecha, NProveedor) VALUES ('" & a(0) & "', 'P" & a(0) & "', '" & a(1) & "', '000001')")
            Ejecuta("INSERT INTO DetalleAlbaranEntrada (NAlbaran, Linea, Referencia, Cantidad, Precio, Dto, Importe) VALUES ('" & a(0) & "', 1, 'MAR-1', " & a(2) & ", 8, 0, " & a(2) & " * 8)")
        Next
        Using f = AbrirArticulos()
            Llamar(f, "CargarArticulo", "1")
            Dim Pestañas = Ctl(Of TabControl)(f, "TabControl1")
            Pestañas.SelectedTab = Pestañas.TabPages("tpAlbsEntrada")
            Dim Lista = Ctl(Of ListView)(f, "TablaAlbEntrada")
            Assert.Equal({"E-2"}, Lista.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Assert.Equal({"3", "24,00"}, {Texto(f, "lbTotalAlbEntrada"), Texto(f, "lbImporteAlbEntrada")})
            Ctl(Of CheckBox)(f, "chFechaAlbEntrada").Checked = False
            Assert.Equal({"E-1", "E-2"}, Lista.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Lista.Items(1).Selected = True
            Assert.Equal("E-2", EnLaVentanaPrincipal(Of frmDetalleAlbaranEntrada)(Sub() Pulsar(f, "btnVerAlbaranEntrada")).NAlbaran)
            ' A supplier invoice line with no quantity still lists, and counts 0.
            Ejecuta("DELETE FROM FacturasProveedor; DELETE FROM DetalleFacturaProveedor")
            Ejecuta("INSERT INTO FacturasProveedor (NFactura, FacturaProveedor, Fecha, NProveedor) VALUES ('F-1', 'PF-1', '01/01/" & Now.Year & "', '000001'); INSERT INTO DetalleFacturaProveedor (NFactura, Referencia, Precio, Dto, Importe) VALUES ('F-1', 'MAR-1', 8, 0, 16)")
            CType(Campo(f, "chFechaFraEntrada"), CheckBox).Checked = False
            Assert.Equal({"F-1"}, Ctl(Of ListView)(f, "TablaFraEntrada").Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Assert.Equal({"0", "16,00"}, {CType(Campo(f, "lbTotalFraEntrada"), Label).Text, Texto(f, "lbImporteFraEntrada")})
        End Using
    End Sub

    ''' <summary>An article's serial numbers (Numeros de Serie tab), filtered to those in stock, then by number,
    ''' and the sale delivery note of one opened from the list's menu in the main window.</summary>
    <Fact>
    Public Sub NumerosDeSerieDelArticulo()
        DosArticulos()
        Ejecuta("DELETE FROM NumerosSerie")
        Ejecuta("INSERT INTO NumerosSerie (NArticulo, NumSerie, NAlbaranSalida) VALUES ('1', 'SN-001', 'A-7'); INSERT INTO NumerosSerie (NArticulo, NumSerie) VALUES ('1', 'SN-002')")
        Using f = AbrirArticulos()
            Llamar(f, "CargarArticulo", "1")
            Dim Pestañas = Ctl(Of TabControl)(f, "TabControl1")
            Pestañas.SelectedTab = Pestañas.TabPages("tNumsSerie")
            Dim Lista = Ctl(Of DataGridView)(f, "dgNumsSerie")
            Ctl(Of CheckBox)(f, "chStock").Checked = True
            Pulsar(f, "btnFiltrar")
            Assert.Equal({"SN-002"}, Lista.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("cNumSerie").Value)))
            Ctl(Of CheckBox)(f, "chStock").Checked = False
            Ctl(Of CheckBox)(f, "chNumSerie").Checked = True
            Ctl(Of TextBox)(f, "txtNumSerie").Text = "001"
            Pulsar(f, "btnFiltrar")
            Assert.Equal({"SN-001"}, Lista.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("cNumSerie").Value)))
            Lista.Rows(0).Selected = True
            Assert.Equal("A-7", EnLaVentanaPrincipal(Of frmDetalleAlbaran)(Sub() CType(Campo(f, "VerAlbaranToolStripMenuItem"), ToolStripItem).PerformClick()).NAlbaran)
        End Using
    End Sub

    ''' <summary>Two articles of the seeded tree, one in each group.</summary>
    Private Sub DosArticulos()
        Ejecuta("INSERT INTO Articulos (NArticulo, Referencia, Nombre, NFamilia, NSubfamilia, NGrupo, NIVA, Precio, CosteSinIVA) VALUES (1, 'MAR-1', 'MARTILLO', '01', '0101', '010101', '01', 10, 8)")
        Ejecuta("INSERT INTO Articulos (NArticulo, Referencia, Nombre, NFamilia, NSubfamilia, NGrupo, NIVA, Precio, CosteSinIVA) VALUES (2, 'TAL-1', 'TALADRO', '01', '0101', '010102', '01', 50, 40)")
    End Sub

    ''' <summary>In the finder, the family tree walked down to a group and searched; articles moved to another
    ''' group (cut first with none chosen, which is refused) and one marked to be discontinued.</summary>
    <Fact>
    Public Sub BuscadorMueveArticulosDeGrupoYLosMarcaAExtinguir()
        DosArticulos()
        Using f = AbrirArticulos()
            Buscador(Sub(d)
                         Dim Arbol = Ctl(Of TreeView)(d, "Arbol")
                         Arbol.SelectedNode = Arbol.Nodes(0)
                         Arbol.SelectedNode = Arbol.Nodes(0).Nodes(0)
                         Pulsar(d, "btnBuscar")
                         Dim Tabla = Ctl(Of ListView)(d, "Tabla")
                         Assert.Equal(2, Tabla.Items.Count)
                         Pulsar(d, "btnCortarArticulos")
                         Tabla.Items(0).Selected = True
                         Pulsar(d, "btnCortarArticulos")
                         Arbol.SelectedNode = Arbol.Nodes(0).Nodes(0).Nodes(1)
                         Pulsar(d, "btnPegarArticulos")
                         Tabla.Items(0).Selected = False
                         Tabla.Items(1).Selected = True
                         Contestar(DialogResult.Yes)
                         Pulsar(d, "btnAExtinguir")
                         Pulsar(d, "btnCancelar")
                     End Sub)
            Barra(f, "btnBuscar")
        End Using
        Assert.Equal({"Debe seleccionar los artículos a cambiar de grupo", "Artículos cambiados correctamente de grupo", "¿Desea marcar los artículos seleccionados como a extinguir?"}, Mensajes)
        Assert.Equal("010102", Consulta("SELECT NGrupo FROM Articulos WHERE NArticulo=1").Rows(0)(0))
        Assert.Equal(True, Consulta("SELECT AExtinguir FROM Articulos WHERE NArticulo=2").Rows(0)(0))
    End Sub


    ''' <summary>In the finder, the serial numbers in stock of an article that has them (Ver S/N opens
    ''' dlgBuscadorNumsSerie on it); for one with none nothing opens.</summary>
    <Fact>
    Public Sub NumerosDeSerieDesdeElBuscador()
        DosArticulos()
        Ejecuta("DELETE FROM NumerosSerie")
        Ejecuta("INSERT INTO NumerosSerie (NArticulo, NumSerie) VALUES ('1', 'SN-001')")
        Dim Abiertos As New List(Of String)
        Using f = AbrirArticulos()
            Buscador(Sub(d)
                         Dim Arbol = Ctl(Of TreeView)(d, "Arbol")
                         Arbol.SelectedNode = Arbol.Nodes(0)
                         Pulsar(d, "btnBuscar")
                         Responder(Of dlgBuscadorNumsSerie)(Sub(n)
                                                                Abiertos.Add(n.NArticulo)
                                                                n.Close()
                                                            End Sub)
                         Dim Tabla = Ctl(Of ListView)(d, "Tabla")
                         Assert.Equal({"1", "0"}, Tabla.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(9).Text))
                         For Each i As ListViewItem In Tabla.Items
                             Tabla.SelectedItems.Clear()
                             i.Selected = True
                             Pulsar(d, "btnVerNumsSerie")
                         Next
                         Pulsar(d, "btnCancelar")
                     End Sub)
            Barra(f, "btnBuscar")
        End Using
        Assert.Equal({"1"}, Abiertos)
    End Sub

    ''' <summary>Articles made from lines of unknown reference, each dialog opened as its document does, the
    ''' family codes typed in their boxes: a sale line (dlgAgregarArticulo2, first closed without a family, which is
    ''' refused) keeps the customer's special price, a purchase line (dlgAgregarArticulo) the supplier's reference; each
    ''' dialog hands its line the new article's number.</summary>
    <Fact>
    Public Sub ArticulosDesdeLineasDeDocumentos()
        Using v As New dlgAgregarArticulo2 With {.Referencia = "CIN-1", .Concepto = "CINTA AISLANTE", .NCliente = "000001", .Cliente = "BAR PEPE", .Precio = 2.5}
            Responder(Of dlgAgregarArticulo2)(Sub(d)
                                                  Contestar(DialogResult.Yes)
                                                  Barra(d, "btnCerrar")
                                                  TeclearFamilia(d)
                                                  Ctl(Of CheckBox)(d, "chActualizar").Checked = True
                                                  Contestar(DialogResult.Yes)
                                                  Barra(d, "btnCerrar")
                                              End Sub)
            v.ShowDialog()
            Assert.True(v.guardado)
            Assert.Equal("1", v.NArticulo)
        End Using
        Using c As New dlgAgregarArticulo With {.Referencia = "BRO-1", .RefFabricante = "SU-778", .Concepto = "BROCA 6MM", .NProveedor = "000001", .Precio = 1.2}
            Responder(Of dlgAgregarArticulo)(Sub(d)
                                                 TeclearFamilia(d)
                                                 Contestar(DialogResult.Yes)
                                                 Contestar(DialogResult.Yes)
                                                 Barra(d, "btnCerrar")
                                             End Sub)
            c.ShowDialog()
            Assert.True(c.guardado)
            Assert.Equal("2", c.NArticulo)
        End Using
        Assert.Equal("Debe asignar una familia al artículo", Mensajes(1))
        Dim a = Consulta("SELECT Referencia, Nombre, NGrupo FROM Articulos ORDER BY NArticulo")
        Assert.Equal({"CIN-1", "CINTA AISLANTE", "010101"}, {a.Rows(0)(0), a.Rows(0)(1), a.Rows(0)(2)})
        Assert.Equal({"BRO-1", "BROCA 6MM", "010101"}, {a.Rows(1)(0), a.Rows(1)(1), a.Rows(1)(2)})
        Assert.Equal(2.5, Valor("SELECT Neto FROM DescuentosClientes WHERE NCliente='000001' AND Codigo='1'"))
        Assert.Equal("SU-778", Consulta("SELECT Referencia FROM ReferenciasProveedores WHERE NArticulo=2 AND NProveedor='000001'").Rows(0)(0))
    End Sub


    ''' <summary>A new article (dlgAgregarArticulo2, then dlgAgregarArticulo) whose number another user took while the dialog was open: the
    ''' save is refused and the other user's article stays.</summary>
    <Fact>
    Public Sub ArticuloNuevoConNumeroYaTomado()
        Using v As New dlgAgregarArticulo2 With {.Referencia = "CIN-1", .Concepto = "CINTA AISLANTE", .NCliente = "000001", .Cliente = "BAR PEPE", .Precio = 2.5}
            Responder(Of dlgAgregarArticulo2)(Sub(d)
                                                  TeclearFamilia(d)
                                                  Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia) VALUES (" & Texto(d, "lbCodigo") & ", 'BROCA 6MM', 'BRO-1')")
                                                  Contestar(DialogResult.Yes)
                                                  Barra(d, "btnCerrar")
                                                  Contestar(DialogResult.No)
                                                  Barra(d, "btnCerrar")
                                              End Sub)
            v.ShowDialog()
        End Using
        Using c As New dlgAgregarArticulo With {.Referencia = "TAL-1", .Concepto = "TALADRO", .Precio = 40}
            Responder(Of dlgAgregarArticulo)(Sub(d)
                                                 TeclearFamilia(d)
                                                 Ejecuta("INSERT INTO Articulos (NArticulo, Nombre, Referencia) VALUES (" & Texto(d, "lbCodigo") & ", 'BROCA 8MM', 'BRO-2')")
                                                 Contestar(DialogResult.Yes)
                                                 Barra(d, "btnCerrar")
                                                 Contestar(DialogResult.No)
                                                 Barra(d, "btnCerrar")
                                             End Sub)
            c.ShowDialog()
        End Using
        Assert.Contains("Ya existe este codigo para otro artículo", Mensajes)
        Assert.Equal({"BRO-1", "BRO-2"}, Consulta("SELECT Referencia FROM Articulos ORDER BY Referencia").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray)
    End Sub

    Private Shared Function Texto(ByVal f As Form, ByVal Caja As String) As String
        Return Ctl(Of Control)(f, Caja).Text
    End Function

    ''' <summary>The margin worked on the retail price, chosen in dlgCalculoMargen (the menu opens it as a dialog),
    ''' is kept in CalculoMargenes and a new article follows it: cost 60 at 25 % sells at 80.</summary>
    <Fact>
    Public Sub MargenCalculadoSobreElPVP()
        Responder(Of dlgCalculoMargen)(Sub(d)
                                           Ctl(Of RadioButton)(d, "rbPvp").Checked = True
                                           Pulsar(d, "Button1")
                                       End Sub)
        Call New dlgCalculoMargen().ShowDialog()
        Assert.Equal(True, Consulta("SELECT PVP FROM CalculoMargenes").Rows(0)(0))
        Using f = AbrirArticulos()
            Nuevo(f, "MAR-1", "MARTILLO", "60")
            Ctl(Of Control)(f, "txtBeneficio1").Text = "25"
            Assert.Equal("80,0000", Texto(f, "txtPrecio"))
        End Using
    End Sub

    ''' <summary>The price rules of frmArticulos: a margin on cost or on the retail price, the price with its tax, and the
    ''' price and margin worked back from a price with tax.</summary>
    <Fact>
    Public Sub PrecioSegunElMargenYElIVA()
        Using f = AbrirArticulos()
            Nuevo(f, "MAR-1", "MARTILLO", "60")
            Ctl(Of Control)(f, "txtBeneficio1").Text = "25"
            Assert.Equal({"75,0000", "90,7500"}, {Texto(f, "txtPrecio"), Texto(f, "txtPVP")})
            Ctl(Of RadioButton)(f, "rbPvp").Checked = True
            Assert.Equal({"80,0000", "96,8000", "20,0000"}, {Texto(f, "txtPrecio"), Texto(f, "txtPVP"), Texto(f, "txtBeneficio")})
            Ctl(Of Control)(f, "txtPVP").Text = "121"
            Assert.Equal({"100,0000", "40,00"}, {Texto(f, "txtPrecio"), Texto(f, "txtBeneficio1")})
            Ctl(Of Control)(f, "txtBeneficio").Text = "60"
            Assert.Equal({"120,0000", "50,00"}, {Texto(f, "txtPrecio"), Texto(f, "txtBeneficio1")})
        End Using
    End Sub


    ''' <summary>In dlgConfiguracionMargenesFamilias a fixed margin set on a family and taken off a subfamily,
    ''' after a first save with nothing chosen (refused).</summary>
    <Fact>
    Public Sub MargenesDeFamiliaYSubfamilia()
        Responder(Of dlgConfiguracionMargenesFamilias)(Sub(d)
                                                           Dim Arbol = Ctl(Of TreeView)(d, "Arbol")
                                                           Arbol.SelectedNode = Nothing
                                                           Pulsar(d, "Button1")
                                                           Arbol.SelectedNode = Arbol.Nodes(0)
                                                           Ctl(Of CheckBox)(d, "chAplicarMargen").Checked = True
                                                           Ctl(Of TextBox)(d, "txtMargen").Text = "35,5"
                                                           Pulsar(d, "Button1")
                                                           Arbol.SelectedNode = Arbol.Nodes(0).Nodes(0)
                                                           Assert.Equal("25", Texto(d, "txtMargen"))
                                                           Ctl(Of CheckBox)(d, "chAplicarMargen").Checked = False
                                                           Pulsar(d, "Button1")
                                                           Pulsar(d, "btnAceptar")
                                                       End Sub)
        Call New dlgConfiguracionMargenesFamilias().ShowDialog()
        Assert.Equal({"Seleccione una familia/subfamilia/grupo para poder guardar."}, Mensajes)
        Assert.Equal({True, 35.5}, {Consulta("SELECT AplicarMargen FROM Familias WHERE NFamilia='01'").Rows(0)(0), Valor("SELECT Margen FROM Familias WHERE NFamilia='01'")})
        Assert.Equal(False, Consulta("SELECT AplicarMargen FROM Subfamilias WHERE NSubfamilia='0101'").Rows(0)(0))
    End Sub


    ''' <summary>Two internal articles made in frmArticulosInt, the first saved once without its name (refused).</summary>
    <Fact>
    Public Sub ArticulosInternos()
        Ejecuta("DELETE FROM ArticulosInternos")
        Using f As New frmArticulosInt
            f.Show()
            For Each a In {({"GUA-1", "GUANTES", "3,5"}), ({"CAS-1", "CASCO", "12"})}
                Barra(f, "btnNuevo")
                Ctl(Of TextBox)(f, "txtReferencia").Text = a(0)
                If Mensajes.Count = 0 Then Barra(f, "btnGuardar")
                Ctl(Of TextBox)(f, "txtNombre").Text = a(1)
                Ctl(Of Control)(f, "txtPrecioCoste").Text = a(2)
                Ctl(Of TextBox)(f, "txtStockActual").Text = "10"
                Barra(f, "btnGuardar")
            Next
            ' A third one with the first's reference is refused.
            Barra(f, "btnNuevo")
            Ctl(Of TextBox)(f, "txtReferencia").Text = "GUA-1"
            Ctl(Of TextBox)(f, "txtNombre").Text = "GUANTES 2"
            Barra(f, "btnGuardar")
        End Using
        Assert.Equal({"Debe introducir un nombre para el artículo", "Ya existe esta referencia para otro artículo"}, Mensajes)
        Dim t = Consulta("SELECT NArticulo, Referencia, Nombre, Precio, Stock FROM ArticulosInternos ORDER BY NArticulo")
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal({"000001", "GUA-1", "GUANTES", "3,5", "10"}, t.Rows(0).ItemArray.Select(Function(v) CStr(v)))
        Assert.Equal({"000002", "CAS-1", "CASCO"}, t.Rows(1).ItemArray.Take(3).Select(Function(v) CStr(v)))
    End Sub


    ''' <summary>A cell of a form's grid clicked: made current, then its CellClick handler (Tabla_CellClick) called.</summary>
    Private Shared Sub Celda(ByVal f As Form, ByVal Tabla As String, ByVal Columna As Integer, ByVal Fila As Integer)
        Dim g = Ctl(Of DataGridView)(f, Tabla)
        g.CurrentCell = g(Columna, Fila)
        Llamar(f, Tabla & "_CellClick", g, New DataGridViewCellEventArgs(Columna, Fila))
    End Sub

    ''' <summary>A warehouse made in frmAlmacenes (first saved without its name, refused; a second one refused by
    ''' the demo) with its first aisle, row and level; a second row and a second level added, one level disabled, and the
    ''' stock of a level seen in dlgContenidoAltura; then the aisle deleted.</summary>
    <Fact>
    Public Sub AlmacenConHilerasYAlturas()
        Ejecuta("DELETE FROM Almacenes; DELETE FROM Pasillos; DELETE FROM Hileras; DELETE FROM Alturas; DELETE FROM StockUbicacion")
        ModuloComun.DatosPermisos.Rows.Add("8", "ALMACENES", True)
        DosArticulos()
        Using f As New frmAlmacenes
            f.Show()
            Barra(f, "btnNuevo")
            Barra(f, "btnGuardar")
            Ctl(Of TextBox)(f, "txtDescripcion").Text = "PRINCIPAL"
            Barra(f, "btnGuardar")
            Barra(f, "btnNuevo")
            Ctl(Of ListView)(f, "listaAlmacenes").Items(0).Selected = True
            Celda(f, "TablaPasillos", 0, 0)
            Barra(f, "btnAñadirHilera")
            Pulsar(f, "btnAñadirAltura")
            Celda(f, "TablaHileras", 1, 1)
            Pulsar(f, "btnDeshabilitarAltura")
            Ejecuta("INSERT INTO StockUbicacion (NAlmacen, nPasillo, hilera, altura, NArticulo, Cantidad, EAN) VALUES ('01', 1, 1, 1, '1', 5, '01010101')")
            Celda(f, "TablaHileras", 0, 0)
            Responder(Of dlgContenidoAltura)(Sub(d)
                                                 Assert.Equal({"1", "MAR-1", "MARTILLO", "5"}, Ctl(Of ListView)(d, "tabla").Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
                                                 Barra(d, "btnCerrar")
                                             End Sub)
            Pulsar(f, "btnVerArticulos")
        End Using
        Assert.Equal({"Debe introducir el nombre del almacén", "En la versión demo no es posible crear mas de un almacén."}, Mensajes)
        Assert.Equal("PRINCIPAL", Consulta("SELECT Nombre FROM Almacenes WHERE NAlmacen='01'").Rows(0)(0))
        Assert.Equal(2.0, Valor("SELECT COUNT(*) FROM Hileras WHERE NAlmacen='01' AND NPasillo='1'"))
        Dim Alturas = Consulta("SELECT Hilera, Altura, Activo, EAN FROM Alturas ORDER BY Hilera, Altura")
        Assert.Equal({"1 1 True 01010101", "1 2 True 01010102", "2 1 True 01010201", "2 2 False "}, Alturas.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        ' The aisle deleted takes its rows' levels with it.
        Using f As New frmAlmacenes
            f.Show()
            Ctl(Of ListView)(f, "listaAlmacenes").Items(0).Selected = True
            Celda(f, "TablaPasillos", 0, 0)
            Barra(f, "btnEliminarPasillo")
        End Using
        Assert.Equal(0.0, Valor("SELECT COUNT(*) FROM Alturas WHERE NAlmacen='01' AND NPasillo='1'"))
    End Sub


    ''' <summary>An article's stock line moved from one level of a row to the next (COPIAR, then PEGAR on the
    ''' other level), first pasted on the level it came from (refused).</summary>
    <Fact>
    Public Sub StockMovidoEntreUbicaciones()
        Ejecuta("DELETE FROM Almacenes; DELETE FROM Pasillos; DELETE FROM Hileras; DELETE FROM Alturas; DELETE FROM StockUbicacion")
        ModuloComun.DatosPermisos.Rows.Add("8", "ALMACENES", True)
        DosArticulos()
        Ejecuta("INSERT INTO Almacenes (NAlmacen, Nombre) VALUES ('01', 'PRINCIPAL'); INSERT INTO Pasillos (NAlmacen, NPasillo) VALUES ('01', 1); INSERT INTO Hileras (NAlmacen, NPasillo, Hilera) VALUES ('01', 1, 1)")
        Ejecuta("INSERT INTO Alturas (NAlmacen, NPasillo, Hilera, Altura, Activo, EAN) VALUES ('01', 1, 1, 1, 1, '01010101'); INSERT INTO Alturas (NAlmacen, NPasillo, Hilera, Altura, Activo, EAN) VALUES ('01', 1, 1, 2, 1, '01010102')")
        Ejecuta("INSERT INTO StockUbicacion (NAlmacen, nPasillo, hilera, altura, NArticulo, Cantidad, EAN) VALUES ('01', 1, 1, 1, '1', 5, '01010101')")
        Using f As New frmAlmacenes
            f.Show()
            Ctl(Of ListView)(f, "listaAlmacenes").Items(0).Selected = True
            Celda(f, "TablaPasillos", 0, 0)
            Celda(f, "TablaHileras", 0, 0)
            Ctl(Of ListView)(f, "tabla").Items(0).Selected = True
            Pulsar(f, "btnCopiar")
            Dim Pegar = CType(Campo(f, "PEGARToolStripMenuItem"), ToolStripItem)
            Pegar.PerformClick()
            Celda(f, "TablaHileras", 0, 1)
            Contestar(DialogResult.Yes)
            Pegar.PerformClick()
            Assert.Equal({"1", "MAR-1", "MARTILLO", "5"}, Ctl(Of ListView)(f, "tabla").Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
        End Using
        Assert.Equal({"Debe seleccionar una ubicación distinta para pegar", "Copiado correctamente"}, {Mensajes.First, Mensajes.Last})
        Assert.Equal({"1 1 2 5"}, Consulta("SELECT NArticulo, hilera, altura, Cantidad FROM StockUbicacion").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
    End Sub

    ''' <summary>The article listing of a family ticked in the tree, first exported with nothing listed (refused),
    ''' then previewed and exported as tab-separated text.</summary>
    <Fact>
    Public Sub ListadoDeArticulosExportado()
        DosArticulos()
        Dim Fichero = Path.Combine(Path.GetTempPath(), "listado-articulos.xls")
        File.Delete(Fichero)
        Using d As New dlgListadoArticulos
            d.Show()
            Barra(d, "ToolStripButton2")
            Ctl(Of TreeView)(d, "Arbol").Nodes(0).Checked = True
            Pulsar(d, "btnBuscar")
            Responder(Of frmImprimir)(Sub(p) p.Close())
            Barra(d, "ToolStripButton1")
            CType(Campo(d, "guardarExcel"), SaveFileDialog).FileName = Fichero
            ' The file dialog opens on the file named: the user presses Save.
            Responder(Of Form)(Sub(g) PulsarEnFichero(g, "Save"))
            Barra(d, "ToolStripButton2")
        End Using
        Assert.Equal({"No hay artículos seleccionados", "Listado exportado correctamente"}, Mensajes)
        ' Under the header (written in the system's encoding, UTF-8), a line an article.
        Assert.Equal({"Referencia	Artículo	Precio	Familia	Subfamilia	Grupo	Marca", "MAR-1	MARTILLO	10	FERRETERIA	HERRAMIENTAS	MANUALES	", "TAL-1	TALADRO	50	FERRETERIA	HERRAMIENTAS	ELECTRICAS	"}, File.ReadAllLines(Fichero))
    End Sub


    ''' <summary>In dlgFamiliasActPrecios a group's prices revised first without a margin set (refused), then with
    ''' 50 % set through Modificar margen (dlgMargenFamilia); then a supplier's price file (text, ';') imported through
    ''' dlgImportacionPrecios.</summary>
    <Fact>
    Public Sub MargenesYActualizacionDePrecios()
        DosArticulos()
        Dim Fichero = Path.Combine(Path.GetTempPath(), "precios-proveedor.csv")
        File.WriteAllLines(Fichero, {"MAR-1;12;7", "XXX-9;1;1", "TAL-1;70;45"})
        Using d As New dlgFamiliasActPrecios
            d.Show()
            Dim Arbol = Ctl(Of TreeView)(d, "Arbol")
            Arbol.SelectedNode = Arbol.Nodes(0)
            Arbol.SelectedNode = Arbol.Nodes(0).Nodes(0)
            Arbol.SelectedNode = Arbol.Nodes(0).Nodes(0).Nodes(1)
            Barra(d, "btnRevisar")
            Responder(Of dlgMargenFamilia)(Sub(m)
                                               Ctl(Of TextBox)(m, "txtMargen").Text = "50"
                                               Ctl(Of CheckBox)(m, "chAplicarMargen").Checked = True
                                               Pulsar(m, "btnAceptar")
                                           End Sub)
            Barra(d, "ModificarMargenF2ToolStripMenuItem")
            Contestar(DialogResult.Yes)
            Contestar(DialogResult.No)
            Barra(d, "btnRevisar")
            Assert.Equal(60.0, Valor("SELECT Precio FROM Articulos WHERE NArticulo=2"))
            Responder(Of dlgImportacionPrecios)(Sub(i)
                                                    Ctl(Of ComboBox)(i, "cbTipoArchivo").SelectedIndex = 0
                                                    Ctl(Of TextBox)(i, "txtRuta").Text = Fichero
                                                    Ctl(Of TextBox)(i, "txtSeparador").Text = ";"
                                                    Ctl(Of CheckBox)(i, "chEncabezados").Checked = False
                                                    Ctl(Of TextBox)(i, "txtReferencia").Text = "1"
                                                    Ctl(Of TextBox)(i, "txtPrecioV").Text = "2"
                                                    Ctl(Of TextBox)(i, "txtPrecioC").Text = "3"
                                                    Pulsar(i, "btnVer")
                                                    Assert.Equal(2, Ctl(Of DataGridView)(i, "dgArticulos").Rows.Count)
                                                    Contestar(DialogResult.Yes)
                                                    Pulsar(i, "btnImportar")
                                                    Barra(i, "btnCerrar")
                                                End Sub)
            Barra(d, "btnImportar")
        End Using
        File.Delete(Fichero)
        Assert.Equal("La familia seleccionada no tiene configurada la aplicación del margen.", Mensajes(0))
        Assert.Equal("Datos guardados correctamente", Mensajes.Last)
        Assert.Equal(True, Consulta("SELECT AplicarMargen FROM Grupos WHERE NGrupo='010102'").Rows(0)(0))
        Dim a = Consulta("SELECT CosteSinIVA, Precio FROM Articulos ORDER BY NArticulo")
        Assert.Equal({7.0, 12.0, 45.0, 70.0}, {CDbl(a.Rows(0)(0)), CDbl(a.Rows(0)(1)), CDbl(a.Rows(1)(0)), CDbl(a.Rows(1)(1))})
    End Sub


    ''' <summary>A supplier's price file with a price and no cost for one article (its cost stays), and a cost and no
    ''' price for another whose margin of 25 % is on the sale price (its price follows: 45 / 0,75).</summary>
    <Fact>
    Public Sub PreciosImportadosConCampoVacio()
        DosArticulos()
        Ejecuta("UPDATE Articulos SET CalculoMargenPvp=1, Beneficio1=25 WHERE NArticulo=2")
        Dim Fichero = Path.Combine(Path.GetTempPath(), "precios-incompletos.csv")
        File.WriteAllLines(Fichero, {"MAR-1;12;", "TAL-1;;45"})
        Using i As New dlgImportacionPrecios
            i.Show()
            Ctl(Of ComboBox)(i, "cbTipoArchivo").SelectedIndex = 0
            For Each c In {({"txtRuta", Fichero}), ({"txtSeparador", ";"}), ({"txtReferencia", "1"}), ({"txtPrecioV", "2"}), ({"txtPrecioC", "3"}), ({"txtCodBarras", ""})}
                Ctl(Of TextBox)(i, c(0)).Text = c(1)
            Next
            Ctl(Of CheckBox)(i, "chEncabezados").Checked = False
            Pulsar(i, "btnVer")
            Contestar(DialogResult.Yes)
            Pulsar(i, "btnImportar")
        End Using
        File.Delete(Fichero)
        Dim a = Consulta("SELECT CosteSinIVA, Precio FROM Articulos ORDER BY NArticulo")
        Assert.Equal({8.0, 12.0, 45.0, 60.0}, {CDbl(a.Rows(0)(0)), CDbl(a.Rows(0)(1)), CDbl(a.Rows(1)(0)), CDbl(a.Rows(1)(1))})
    End Sub

    ''' <summary>Lists the first group's articles in dlgFamiliasActPrecios (Ver artículos), the group's only one, and gives
    ''' it a fixed margin of 50 % in the list (Modificar, then Guardar).</summary>
    Private Sub FijarMargenEnLaLista()
        Using d As New dlgFamiliasActPrecios
            d.Show()
            Dim Arbol = Ctl(Of TreeView)(d, "Arbol")
            Arbol.SelectedNode = Arbol.Nodes(0)
            Arbol.SelectedNode = Arbol.Nodes(0).Nodes(0)
            Arbol.SelectedNode = Arbol.Nodes(0).Nodes(0).Nodes(0)
            Pulsar(d, "btnVerArticulos")
            Dim Lista = Ctl(Of DataGridView)(d, "dgArticulos")
            Assert.Equal(1, Lista.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Barra(d, "btnModificar")
            For Each c In {({"cTipoAct", "Fijar Margen"}), ({"cMargenPorc", "50"})}
                Lista.Rows(0).Cells(c(0)).Value = c(1)
                Llamar(d, "dgArticulos_CellEndEdit", Lista, New DataGridViewCellEventArgs(Lista.Columns(c(0)).Index, 0))
            Next
            Contestar(DialogResult.Yes)
            Barra(d, "btnGuardar")
        End Using
    End Sub

    ''' <summary>In dlgFamiliasActPrecios a group's articles listed (Ver artículos), one given a fixed margin of
    ''' 50 % in the list (Modificar, then Guardar): its price follows from its cost.</summary>
    <Fact>
    Public Sub MargenFijadoEnLaListaDeArticulos()
        DosArticulos()
        FijarMargenEnLaLista()
        Dim a = Consulta("SELECT Precio, Beneficio1, TipoActualizacion FROM Articulos WHERE NArticulo=1").Rows(0)
        Assert.Equal({12.0, 50.0, 1.0}, a.ItemArray.Select(Function(v) CDbl(v)))
        Assert.Equal(50.0, Valor("SELECT Precio FROM Articulos WHERE NArticulo=2"))
    End Sub

    ''' <summary>As above, with the margin taken on the sale price (Rspcto. Pvp): cost 8 at a fixed 50 % gives
    ''' a price of 16.</summary>
    <Fact>
    Public Sub MargenSobreElPvpFijadoEnLaListaDeArticulos()
        DosArticulos()
        Ejecuta("UPDATE Articulos SET CalculoMargenPvp=1 WHERE NArticulo=1")
        FijarMargenEnLaLista()
        Assert.Equal({16.0, 50.0}, Consulta("SELECT Precio, Beneficio1 FROM Articulos WHERE NArticulo=1").Rows(0).ItemArray.Select(Function(v) CDbl(v)))
    End Sub

    ''' <summary>Labels from a template with variables (and a blank line after them), sent to the label printer of PuertoImpresora (the Ezttnt
    ''' stand-in writes what port 1 is sent): two of an article from frmArticulos (first asked with a count that is not
    ''' a number, which prints nothing), then those of a purchase delivery note's lines (dlgImpresionEtiquetas), where
    ''' the line of an article with no label model is refused.</summary>
    <Fact>
    Public Sub EtiquetasDeArticulos()
        Dim Dispositivos = Path.Combine(Path.GetTempPath(), "articulos-dispositivos")
        Directory.CreateDirectory(Dispositivos)
        Environment.SetEnvironmentVariable("NORNELOR_DISPOSITIVOS", Dispositivos)
        Dim Spool = Path.Combine(Dispositivos, "Ezttnt-puerto1.txt")
        File.Delete(Spool)
        Dim Plantilla = Path.Combine(Dispositivos, "precio.lbl")
        File.WriteAllLines(Plantilla, {"V00,30,NOMARTICULO", "V01,10,PRECIO", "V02,13,EAN", "", "A50,10,0,3,1,1,N,""^V00""", "B50,40,0,E30,2,4,60,B,""^V02""", "A50,110,0,4,1,1,N,""^V01 EUR""", "P1"})
        Ejecuta("DELETE FROM ModelosEtiquetas; DELETE FROM PuertoImpresora; DELETE FROM DetalleAlbaranEntrada")
        Ejecuta("INSERT INTO ModelosEtiquetas (NModelo, Nombre, Ruta) VALUES ('01', 'PRECIO', '" & Plantilla & "')")
        Ejecuta("INSERT INTO PuertoImpresora (Puerto) VALUES ('COM1')")
        DosArticulos()
        Ejecuta("UPDATE Articulos SET NModelo='01' WHERE NArticulo=1")
        Ejecuta("INSERT INTO CodigosBarras (NArticulo, CodigoBarras) VALUES (1, '8412345678905')")
        Using f = AbrirArticulos()
            Llamar(f, "CargarArticulo", "1")
            For Each Cuantas In {"x", "2"}
                CType(Campo(f, "txtNumEtiq"), ToolStripTextBox).Text = Cuantas
                Barra(f, "btnImprimirEtiq")
            Next
        End Using
        Ejecuta("INSERT INTO DetalleAlbaranEntrada (NAlbaran, Linea, Referencia, Cantidad) VALUES ('E1', 1, 'MAR-1', 1)")
        Ejecuta("INSERT INTO DetalleAlbaranEntrada (NAlbaran, Linea, Referencia, Cantidad) VALUES ('E1', 2, 'TAL-1', 3)")
        Responder(Of dlgImpresionEtiquetas)(Sub(d)
                                                Barra(d, "btnImprimirEtiquetas")
                                                Barra(d, "btnCerrar")
                                            End Sub)
        Call New dlgImpresionEtiquetas With {.NAlbaran = "E1"}.ShowDialog()
        Assert.Equal({"Introduzca el modelo de etiqueta del artículo TALADRO"}, Mensajes)
        Dim Etiqueta = "V00,30,NOMARTICULO" & vbCr & "V01,10,PRECIO" & vbCr & "V02,13,EAN" & vbCr & "A50,10,0,3,1,1,N,""MARTILLO""" & vbCr & "B50,40,0,E30,2,4,60,B,""{0}""" & vbCr & "A50,110,0,4,1,1,N,""12,10 EUR""" & vbCr & "P1" & vbCr
        Assert.Equal(String.Format(Etiqueta, "8412345678905") & String.Format(Etiqueta, "8412345678905") & String.Format(Etiqueta, "MAR-1"), File.ReadAllText(Spool))
    End Sub


    ''' <summary>Articles sent from frmArticulos (Enviar a TPV, shown when TPV sync is on in the registry)
    ''' through dlgTipoEnvioTPV: first a range with no first article (refused), then the open article alone with its cost
    ''' and margin boxes emptied (sent with 0), then all of them to the TPV's database (dlgBarraProg) with a family named
    ''' L'HORTA, then two by number to an XML file, then the range from the first one, with the TPV's families gone:
    ''' the first article, already there, is sent again under a new code, and the send stops at the second.</summary>
    <Fact>
    Public Sub ArticulosEnviadosAlTPV()
        Ejecuta("IF EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = 'TPVArticulos') DROP DATABASE TPVArticulos", "master")
        Ejecuta("CREATE DATABASE TPVArticulos", "master")
        ' The TPV program's tables, with the columns the article forms write.
        Ejecuta("CREATE TABLE Familias (Codigo nvarchar(50), Familia nvarchar(255), MostrarTPV bit)", "TPVArticulos")
        Ejecuta("CREATE TABLE CodigosBarras (CodArticulo nvarchar(50), CodigoBarras nvarchar(50))", "TPVArticulos")
        Ejecuta("CREATE TABLE Articulos (CodArticulo nvarchar(50), Nombre nvarchar(25), Descripcion nvarchar(255), CodigoFam nvarchar(50), Observaciones nvarchar(255), Coste float, PVP float, Beneficio float, Impuestos float, Precio float, Compuesto bit, LstCompuesto nvarchar(255), CodigoBarras nvarchar(50), CodigoMarca nvarchar(50), RefFab nvarchar(50), PVP1 float, PVP2 float, PVP3 float, PrecioActual float, Recargo float, ImpuestosR float, CosteR float, PedirCantidad bit, PedirPrecio bit, PedirDescripcion bit, Detalle nvarchar(255), GrupoTallas nvarchar(50), UsarTallas bit, ACocina bit, UsarEnvases bit, IAE nvarchar(50), RutaEtiq nvarchar(255), TipoEtiq nvarchar(50), PasarAWeb bit, FechaAlta datetime)", "TPVArticulos")
        DosArticulos()
        Ejecuta("INSERT INTO Familias (NFamilia, Nombre) VALUES ('99', 'L''HORTA')")
        SincronizarTPV("TPVArticulos")
        Dim Fichero = Path.Combine(Path.GetTempPath(), "articulos-tpv.xml")
        File.Delete(Fichero)
        Dim EnTPV = Function(Sql As String)
                        Dim t As New DataTable
                        Using da As New SqlClient.SqlDataAdapter(Sql, Servidor & "initial catalog=TPVArticulos;")
                            da.Fill(t)
                        End Using
                        Return t.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))
                    End Function
        Try
            Using f = AbrirArticulos()
                Llamar(f, "CargarArticulo", "1")
                Assert.True(CType(Campo(f, "btnEnviarTPV"), ToolStripItem).Available)
                For Each Envio In {"rbIntervalo", "rbUnico", "rbTodos", "rbArticulosSueltos", "Desde1"}
                    Dim Tipo = Envio
                    If Tipo = "Desde1" Then Ejecuta("DELETE FROM Familias", "TPVArticulos")
                    Responder(Of dlgTipoEnvioTPV)(Sub(d)
                                                      Ctl(Of TextBox)(d, "txtServidor").Text = "(local)"
                                                      Ctl(Of TextBox)(d, "txtBaseDatos").Text = "TPVArticulos"
                                                      Ctl(Of RadioButton)(d, If(Tipo = "Desde1", "rbIntervalo", Tipo)).Checked = True
                                                      If Tipo = "Desde1" Then Ctl(Of TextBox)(d, "lbCodigo").Text = "1"
                                                      Ctl(Of TextBox)(d, "txtSueltos").Text = "1,2"
                                                      If Tipo = "rbArticulosSueltos" Then Ctl(Of ComboBox)(d, "cbDestino").SelectedIndex = 1
                                                      Pulsar(d, "btnAceptar")
                                                      If Tipo = "rbIntervalo" Then Pulsar(d, "btnCancelar")
                                                  End Sub)
                    Contestar(DialogResult.Yes)
                    If Tipo = "Desde1" Then
                        Contestar(DialogResult.Yes)
                        Contestar(DialogResult.No)
                    End If
                    If Tipo = "rbArticulosSueltos" Then
                        CType(Campo(f, "save"), SaveFileDialog).FileName = Fichero
                        Responder(Of Form)(Sub(g) PulsarEnFichero(g, "Save"))
                    End If
                    If Tipo = "rbUnico" Then
                        Ctl(Of TextBox)(f, "txtPrecioCoste").Text = ""
                        Ctl(Of TextBox)(f, "txtBeneficio1").Text = ""
                    End If
                    Barra(f, "btnEnviarTPV")
                    If Tipo = "rbUnico" Then Assert.Equal({"MARTILLO 0 0 0"}, EnTPV("SELECT Nombre, Coste, Beneficio, CosteR FROM Articulos"))
                    If Tipo = "rbTodos" Then Assert.Equal({"L'HORTA"}, EnTPV("SELECT Familia FROM Familias WHERE Codigo='99'"))
                Next
            End Using
        Finally
            ' Left on, every later start of the program would check the TPV's connection.
            SincronizarTPV(Nothing)
            Ejecuta("DELETE FROM Familias WHERE NFamilia='99'")
        End Try
        Assert.Equal("Debe indicar un articulo inicial para poder exportarlos.", Mensajes(0))
        Assert.Equal("Importación finalizada correctamente", Mensajes.Last)
        Dim Tpv As New DataTable
        Using da As New SqlClient.SqlDataAdapter("SELECT Articulos.CodArticulo, Nombre, Precio, PVP, CodigosBarras.CodigoBarras, Familia FROM Articulos INNER JOIN CodigosBarras ON CodigosBarras.CodArticulo=Articulos.CodArticulo INNER JOIN Familias ON Familias.Codigo=Articulos.CodigoFam ORDER BY Articulos.CodArticulo", Servidor & "initial catalog=TPVArticulos;")
            da.Fill(Tpv)
        End Using
        Assert.Equal({"000003 MARTILLO 10 12,1 MAR-1 FERRETERIA", "2 TALADRO 50 60,5 TAL-1 FERRETERIA"}, Tpv.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Dim Exportado As New Exportacion
        Exportado.ReadXml(Fichero)
        Assert.Equal({"MAR-1", "TAL-1"}, Exportado.Articulos.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Referencia"))))
    End Sub


    ''' <summary>The article's sheet from frmArticulos (Imprimir, dlgOpcionesImpresion): previewed with its
    ''' price, then kept as a PDF in a customer's follow-up, first asked with no customer chosen (refused).</summary>
    <Fact>
    Public Sub FichaDelArticuloVistaYGuardadaEnElCliente()
        DosArticulos()
        Ejecuta("DELETE FROM SeguimientoClientes; DELETE FROM AdjuntosSeguimientoClientes")
        Dim Vista As String = ""
        Using f = AbrirArticulos()
            Llamar(f, "CargarArticulo", "1")
            For Each Cliente In {"vista", "", "000001"}
                Dim Elegido = Cliente
                Responder(Of dlgOpcionesImpresion)(Sub(o)
                                                       Ctl(Of RadioButton)(o, If(Elegido = "vista", "chImprimir", "chGuardarDocCliente")).Checked = True
                                                       Ctl(Of CheckBox)(o, "chIvaIncluido").Checked = True
                                                       ' The customer as its finder (Buscar) leaves it chosen.
                                                       Ctl(Of Label)(o, "lblNombre").Tag = Elegido
                                                       Pulsar(o, "btnAceptar")
                                                   End Sub)
                If Elegido = "vista" Then Responder(Of frmImprimir)(Sub(p)
                                                                        Vista = CType(CType(Campo(p, "Impresora"), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Texto
                                                                        p.Close()
                                                                    End Sub)
                Barra(f, "btnImprimir")
            Next
        End Using
        Assert.Contains("MARTILLO", Vista)
        Assert.Contains("12,10 € (IVA incluido)", Vista)
        Assert.Equal({"Debe seleccionar un cliente", "Ficha guardada correctamente"}, Mensajes)
        Assert.Equal("FICHA DE ARTICULO", Consulta("SELECT Asunto FROM SeguimientoClientes WHERE NCliente=1").Rows(0)(0))
        Dim Adjunto = Consulta("SELECT Nombre, Documento FROM AdjuntosSeguimientoClientes WHERE NCliente=1 AND IndiceSeguimiento=1")
        Assert.Equal("FICHA.pdf", CStr(Adjunto.Rows(0)(0)).Trim)
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(CType(Adjunto.Rows(0)(1), Byte()), 0, 4))
    End Sub

    ''' <summary>The sheet of a catalogue article from the finder (Ver Ficha del Artículo, dlgFichaArticulo) previewed
    ''' through its Imprimir; an article that is not of the catalogue opens no sheet.</summary>
    <Fact>
    Public Sub FichaDesdeElBuscador()
        DosArticulos()
        Ejecuta("UPDATE Articulos SET CodExterno='101' WHERE NArticulo=2")
        Dim Vista As String = ""
        Dim Fichas As Integer
        Using f = AbrirArticulos()
            Buscador(Sub(d)
                         Dim Arbol = Ctl(Of TreeView)(d, "Arbol")
                         Arbol.SelectedNode = Arbol.Nodes(0)
                         Pulsar(d, "btnBuscar")
                         ' One answer, for the one sheet that opens.
                         Responder(Of dlgFichaArticulo)(Sub(h)
                                                           Fichas += 1
                                                           Responder(Of dlgOpcionesImpresion)(Sub(o)
                                                                                                  Ctl(Of RadioButton)(o, "chImprimir").Checked = True
                                                                                                  Pulsar(o, "btnAceptar")
                                                                                              End Sub)
                                                           Responder(Of frmImprimir)(Sub(p)
                                                                                         Vista = CType(CType(Campo(p, "Impresora"), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Texto
                                                                                         p.Close()
                                                                                     End Sub)
                                                           Barra(h, "btnImprimir")
                                                           h.Close()
                                                       End Sub)
                         Dim Tabla = Ctl(Of ListView)(d, "Tabla")
                         For Each i As ListViewItem In Tabla.Items
                             Tabla.SelectedItems.Clear()
                             i.Selected = True
                             Pulsar(d, "Button1")
                         Next
                         Pulsar(d, "btnCancelar")
                     End Sub)
            Barra(f, "btnBuscar")
        End Using
        Assert.Equal(1, Fichas)
        Assert.Contains("TALADRO", Vista)
    End Sub

    ''' <summary>An article of the catalogue (ICECAT permission) shows its product sheet in frmArticulos (Ficha
    ''' Producto): the name, the description without its marks, the features by group (the source line left out) and the
    ''' related products that are on file, read from the catalogue server through a local proxy.</summary>
    <Fact>
    Public Sub FichaProductoDelCatalogo()
        DosArticulos()
        Ejecuta("UPDATE Articulos SET CodExterno='101' WHERE NArticulo=1; UPDATE Articulos SET CodExterno='202' WHERE NArticulo=2")
        ModuloComun.DatosPermisos.Rows.Add("18", "ICECAT", True)
        ' The loader's own connection, as the login leaves it.
        ModuloComun.CadenaConexion = Servidor & "initial catalog=" & Base & ";"
        Dim Grupo = "<CategoryFeatureGroup ID=""{0}""><FeatureGroup ID=""{0}""><Name ID=""{0}"" Value=""{1}"" langid=""6""/></FeatureGroup></CategoryFeatureGroup>"
        Dim Rasgo = "<ProductFeature ID=""{0}"" CategoryFeatureGroup_ID=""{1}"" Presentation_Value=""{3}""><Feature ID=""{0}""><Name ID=""{0}"" Value=""{2}"" langid=""6""/></Feature></ProductFeature>"
        Dim Ficha = "<ICECAT-interface><Product ID=""101"" Name=""MARTILLO""><ProductDescription ID=""1"" ShortDesc=""Martillo de carpintero"" LongDesc=""&lt;b&gt;Acero&lt;/b&gt; forjado"" URL=""http://www.bellota.com/m1"" ManualPDFURL="""" langid=""6""/>" &
            String.Format(Grupo, 10, "Cabeza") & String.Format(Grupo, 11, "Otros") & String.Format(Rasgo, 100, 10, "Peso", "500 g") & String.Format(Rasgo, 101, 10, "Material", "Acero") & String.Format(Rasgo, 102, 11, "Source data-sheet", "ICEcat") &
            "<ProductRelated ID=""1"" Preferred=""1""><Product ID=""202"" Prod_ID=""TAL-1""/></ProductRelated><ProductRelated ID=""2"" Preferred=""0""><Product ID=""999"" Prod_ID=""NO-HAY""/></ProductRelated></Product></ICECAT-interface>"
        Using Catalogo As New ServidorDePrueba(New Dictionary(Of String, String) From {{"data.icecat.biz/export/freexml.int/ES/101.xml", Ficha}})
            Using f = AbrirArticulos()
                Llamar(f, "CargarArticulo", "1")
                ' The loader's thread first asks the name server for the catalogue, which can't be had here: the sheet is
                ' read as that thread would read it, and the form's timer shows it.
                Threading.Thread.Sleep(500)
                Llamar(f, "CargarRelacionados", "101")
                Llamar(f, "Timer1_Tick", Nothing, EventArgs.Empty)
                Assert.Equal({"Martillo de carpintero", "Acero forjado"}, {Texto(f, "lbNombreFicha"), Texto(f, "lbDescripcion")})
                Assert.Equal("http://www.bellota.com/m1", Ctl(Of Control)(f, "lbPaginaProducto").Tag)
                Dim Arbol = Ctl(Of TreeView)(f, "Caracteristicas")
                Assert.Equal({"Cabeza"}, Arbol.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                Assert.Equal({"Peso > 500 g", "Material > Acero"}, Arbol.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                Assert.Equal({"TAL-1"}, Ctl(Of ListView)(f, "Relacionados").Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
            End Using
        End Using
    End Sub

    ''' <summary>The reference price sources set in dlgPreciosReferencia: the TechData customer and a supplier's
    ''' price file (dlgAñadirFicheroPrecios, first given a file that doesn't exist, refused); then the article's
    ''' reference prices in frmArticulos, TechData's price and stock read from its XML service through a local proxy
    ''' for a reference with a # in it, as vendors' part numbers have (the spreadsheet would need the Jet provider,
    ''' which Mono lacks).</summary>
    <Fact>
    Public Sub PreciosDeReferencia()
        Ejecuta("DELETE FROM ServidoresPrecios; DELETE FROM FicherosPrecios")
        DosArticulos()
        Dim Tarifa = Path.Combine(Path.GetTempPath(), "tarifa-ingram.xls")
        File.WriteAllText(Tarifa, "")
        Responder(Of dlgPreciosReferencia)(Sub(d)
                                               Ctl(Of TextBox)(d, "txtUsuarioTechdata").Text = "C12345"
                                               Responder(Of dlgAñadirFicheroPrecios)(Sub(a)
                                                                                        Ctl(Of TextBox)(a, "txtProveedor").Text = "INGRAM"
                                                                                        For Each Ruta In {Tarifa & ".no", Tarifa}
                                                                                            Ctl(Of TextBox)(a, "txtArchivo").Text = Ruta
                                                                                            Ctl(Of TextBox)(a, "txtHoja").Text = "1"
                                                                                            Ctl(Of TextBox)(a, "txtColReferencia").Text = "1"
                                                                                            Ctl(Of TextBox)(a, "txtColPrecio").Text = "3"
                                                                                            Ctl(Of TextBox)(a, "txtColStock").Text = "4"
                                                                                            Pulsar(a, "btnAceptar")
                                                                                        Next
                                                                                    End Sub)
                                               Pulsar(d, "btnAñadirContacto")
                                               Pulsar(d, "btnAceptar")
                                           End Sub)
        Call New dlgPreciosReferencia().ShowDialog()
        Assert.Equal({"El archivo indicado no existe, comprueba la ruta."}, Mensajes)
        Assert.Equal("C12345", Consulta("SELECT Usuario FROM ServidoresPrecios WHERE Servidor='TECHDATA'").Rows(0)(0))
        Assert.Equal({"INGRAM", Tarifa, "1", "1", "3", "4"}, Consulta("SELECT Proveedor, Ruta, Hoja, ColReferencia, ColPrecio, ColStock FROM FicherosPrecios").Rows(0).ItemArray.Select(Function(v) CStr(v)))
        ' Mono has no OleDb (Jet) to open the spreadsheet with, and its stand-in fails again when collected: the file
        ' is gone before the prices load, so the program passes it by.
        File.Delete(Tarifa)
        Ejecuta("UPDATE Articulos SET Referencia='MAR-1#ABE' WHERE NArticulo=1")
        Using TechData As New ServidorDePrueba(New Dictionary(Of String, String) From {{"newintouch.techdata.com/xml/xmlonl.asp", "<XML_Response><RealData><ITEM><REF>MAR-1</REF><DESC>MARTILLO</DESC><PRICE>7,25</PRICE><AVAIL>14</AVAIL></ITEM></RealData></XML_Response>"}}),
              f = AbrirArticulos()
            Llamar(f, "CargarArticulo", "1")
            ' As the article's catalogue data, once loaded, has it done.
            Llamar(f, "CargaPreciosReferencia")
            Dim Precios = CType(Campo(f, "dgPreciosReferencia"), DataGridView)
            Assert.Equal({"TECHDATA", "7,25", "14"}, Precios.Rows(0).Cells.Cast(Of DataGridViewCell).Take(3).Select(Function(c) CStr(c.Value)))
            Assert.Equal(1, Precios.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal("http://newintouch.techdata.com/xml/xmlonl.asp?custid=C12345&vp=MAR-1%23ABE&Country=40", TechData.Pedidos(0))
        End Using
    End Sub

    ''' <summary>Baselec's catalogue (Agregar Artículos, shown with the ARTICULOS BASELEC permission): with no
    ''' catalogue file yet, dlgConfigTraspaso asks for it and its password and keeps them; then dlgTraspaso, asked to add
    ''' with no group chosen, refuses, and a group is chosen in the family and subfamily chosen first. Reading the Access
    ''' file itself needs the Jet provider, which Mono lacks.</summary>
    <Fact>
    Public Sub CatalogoBaselecConfigurado()
        ModuloComun.DatosPermisos.Rows.Add("20", "ARTICULOS BASELEC", True)
        ModuloComun.RutaArchivoBaselec = ""
        Dim Catalogo = Path.Combine(Path.GetTempPath(), "baselec.mde")
        Dim Grupo As String = Nothing
        Using f = AbrirArticulos()
            Responder(Of dlgConfigTraspaso)(Sub(c)
                                                ' The file as the Examinar dialog leaves it chosen.
                                                Ctl(Of Label)(c, "lbRuta").Text = Catalogo
                                                Ctl(Of TextBox)(c, "txtContraseña").Text = "clave"
                                                Pulsar(c, "Button1")
                                            End Sub)
            Responder(Of dlgTraspaso)(Sub(t)
                                          Assert.Equal(Catalogo, Ctl(Of Label)(t, "lbRuta").Text)
                                          Pulsar(t, "btnAceptar")
                                          For Each Eleccion In {"btnFamilia 01", "btnSubfamilia 0101", "btnGrupo 010102"}
                                              Dim Codigo = Eleccion.Split(" "c)(1)
                                              Responder(Of dlgBuscador)(Sub(b)
                                                                            Ctl(Of ListView)(b, "Tabla").Items.Cast(Of ListViewItem).First(Function(i) i.Text = Codigo).Selected = True
                                                                            Pulsar(b, "btnAceptar")
                                                                        End Sub)
                                              Pulsar(t, Eleccion.Split(" "c)(0))
                                          Next
                                          Grupo = Ctl(Of Label)(t, "lbGrupo").Text
                                          Pulsar(t, "btnCancelar")
                                      End Sub)
            Barra(f, "btnAgregarArticulos")
        End Using
        Assert.Equal({"Debe seleccionar el grupo de los artículos"}, Mensajes)
        Assert.Equal("010102 - ELECTRICAS", Grupo)
        Assert.Equal({Catalogo, "clave"}, {ModuloComun.RutaArchivoBaselec, ModuloComun.ContraseñaBaselec})
        Dim Clave = If(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Quavoria Technology\GestServicios\Configuracion\RutaBaselec"), Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Quavoria Technology\GestServicios\Configuracion\RutaBaselec"))
        Assert.Equal(Catalogo, Clave.GetValue("Ruta"))
    End Sub

End Class

''' <summary>A plain HTTP proxy on 127.0.0.1 standing for the catalogue and price servers that can't be had: answers
''' GET http://host/path with the sample text given for that host and path, or 404. The program's web requests reach
''' it as the machine's proxy (what http_proxy sets for a run).</summary>
Friend Class ServidorDePrueba
    Implements IDisposable
    Private ReadOnly Escucha As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly Respuestas As Dictionary(Of String, String)
    Private ReadOnly ProxyAnterior As IWebProxy = WebRequest.DefaultWebProxy
    ''' <summary>The addresses asked for, in order.</summary>
    Public ReadOnly Pedidos As New List(Of String)

    Public Sub New(ByVal Respuestas As Dictionary(Of String, String))
        Me.Respuestas = Respuestas
        Escucha.Start()
        Dim Hilo As New Threading.Thread(AddressOf Atender) With {.IsBackground = True}
        Hilo.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(Escucha.LocalEndpoint, IPEndPoint).Port)
    End Sub

    Private Sub Atender()
        Try
            Do
                Using Cliente = Escucha.AcceptTcpClient(), Flujo = Cliente.GetStream()
                    Dim Lector As New StreamReader(Flujo, Encoding.ASCII)
                    Dim Direccion As New Uri(Lector.ReadLine().Split(" "c)(1))
                    Pedidos.Add(Direccion.OriginalString)
                    Do While Lector.ReadLine() <> ""
                    Loop
                    Dim Cuerpo As String = Nothing
                    Dim Estado = If(Respuestas.TryGetValue(Direccion.Host & Direccion.AbsolutePath, Cuerpo), "200 OK", "404 Not Found")
                    Dim Bytes = Encoding.UTF8.GetBytes(If(Cuerpo, ""))
                    Dim Cabecera = Encoding.ASCII.GetBytes("HTTP/1.0 " & Estado & vbCrLf & "Content-Type: text/xml" & vbCrLf & "Content-Length: " & Bytes.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    Flujo.Write(Cabecera, 0, Cabecera.Length)
                    Flujo.Write(Bytes, 0, Bytes.Length)
                End Using
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WebRequest.DefaultWebProxy = ProxyAnterior
        Escucha.Stop()
    End Sub
End Class

''' <summary>The catalogue imports, which replace the families, brands and articles: on a database of their
''' own.</summary>
Public Class CatalogoTests
    Inherits PruebaDeVentanas

    Public Sub New()
        MyBase.New("CatalogoPruebas")
        ModuloComun.CadenaConexion = Servidor & "initial catalog=" & Base & ";"
        Ejecuta("DELETE FROM Articulos; DELETE FROM CodigosBarras; DELETE FROM Marcas; DELETE FROM Familias; DELETE FROM Subfamilias; DELETE FROM Grupos")
    End Sub

    ''' <summary>The ICECAT import (dlgImportacionArticulos) from the catalogue's files, where the code looks for
    ''' them (E:\iccat, here a file of that name in the program's working folder): its brands and categories (Importar
    ''' Datos), then its articles on the market in Spain, each read from the catalogue server (a product off the market
    ''' is left out): first while the server can't give one of them (the import fails and the old articles and barcodes
    ''' stay as they were), then once it can.</summary>
    <Fact>
    Public Sub ImportacionICECAT()
        ' Mono reads the drives of these paths as folders of the working folder: E:\iccat, and C: where the product
        ' read from the server is kept.
        Directory.CreateDirectory("E:/iccat")
        Directory.CreateDirectory("c:")
        File.WriteAllText("E:/iccat/export_urls_rich2.xml", "<ICECAT-interface><SuppliersList><Supplier supplier_id=""1"" Name=""hp""/><Supplier supplier_id=""5"" Name=""sony""/></SuppliersList></ICECAT-interface>")
        Dim Categoria = "<Category ID=""{0}"" Visible=""1""><ParentCategory ID=""{1}""><Names><Name ID=""1"" langid=""6"">x</Name></Names></ParentCategory><Name ID=""{0}"" Value=""{2}"" langid=""6""/></Category>"
        File.WriteAllText("E:/iccat/categories.xml", "<ICECAT-interface><Response ID=""1""><CategoriesList>" & String.Format(Categoria, 1, 1, "") & String.Format(Categoria, 220, 1, "monitores") & String.Format(Categoria, 1078, 220, "televisores lcd") & String.Format(Categoria, 2001, 1078, "de 32 pulgadas") & "</CategoriesList></Response></ICECAT-interface>")
        Dim Fichero = "<file path=""export/freexml.int/ES/{0}.xml"" Product_ID=""{0}"" Prod_ID=""{1}"" Supplier_id=""{2}"" Catid=""{3}"" On_Market=""{4}""><EAN_UPCS><EAN_UPC Value=""{5}""/></EAN_UPCS><Country_Markets><Country_Market Value=""ES""/></Country_Markets></file>"
        File.WriteAllText("E:/iccat/files.index.xml", "<ICECAT-interface><files.index Generated=""20251215"">" & String.Format(Fichero, 101, "KDL-32", 5, 2001, 1, "4905524000001") & String.Format(Fichero, 102, "L1940", 1, 220, 1, "0882780000002") & String.Format(Fichero, 103, "OLD-1", 1, 220, 0, "0882780000003") & "</files.index></ICECAT-interface>")
        Dim Producto = "<ICECAT-interface><Product ID=""{0}"" Name=""{1}"" LowPic=""http://images.icecat.biz/{0}.jpg"" HighPic=""http://images.icecat.biz/{0}g.jpg""><ProductDescription LangId=""1"" ShortDesc=""{1} TV""/><ProductDescription LangId=""6"" ShortDesc=""{2}""/></Product></ICECAT-interface>"
        Ejecuta("INSERT INTO Articulos (NArticulo, Referencia, Nombre) VALUES (90, 'VIEJO-1', 'VIEJO'); INSERT INTO CodigosBarras (NArticulo, CodigoBarras) VALUES (90, '8400000000090')")
        Dim Productos As New Dictionary(Of String, String) From {
                {"data.icecat.biz/export/freexml.int/ES/101.xml", String.Format(Producto, 101, "KDL-32 BRAVIA", "Televisor 32 pulgadas")}}
        Using Catalogo As New ServidorDePrueba(Productos)
            Responder(Of dlgImportacionArticulos)(Sub(d)
                                                      Pulsar(d, "btnImportar")
                                                      Assert.ThrowsAny(Of Net.WebException)(Sub() Pulsar(d, "btnImportarArticulos"))
                                                      Assert.Equal({"90 VIEJO"}, Consulta("SELECT NArticulo, Nombre FROM Articulos").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
                                                      Assert.Equal(1.0, Valor("SELECT COUNT(*) FROM CodigosBarras WHERE NArticulo=90"))
                                                      Productos.Add("data.icecat.biz/export/freexml.int/ES/102.xml", String.Format(Producto, 102, "L1940", "Monitor 19 pulgadas"))
                                                      Pulsar(d, "btnImportarArticulos")
                                                      Pulsar(d, "btnCerrar")
                                                  End Sub)
            Call New dlgImportacionArticulos().ShowDialog()
        End Using
        Directory.Delete("E:", True)
        Directory.Delete("c:", True)
        Assert.Equal({"Fin de la importacion."}, Mensajes)
        Assert.Equal({"0001 HP", "0005 SONY"}, Consulta("SELECT NMarca, Nombre FROM Marcas ORDER BY NMarca").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Equal({"01 MONITORES 220"}, Consulta("SELECT NFamilia, Nombre, CodExterno FROM Familias").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Equal("0101", Consulta("SELECT NSubfamilia FROM Subfamilias WHERE CodExterno=1078").Rows(0)(0))
        Assert.Equal("010101", Consulta("SELECT NGrupo FROM Grupos WHERE CodExterno=2001").Rows(0)(0))
        Dim a = Consulta("SELECT NArticulo, Referencia, Nombre, NGrupo, NMarca, Descripcion FROM Articulos ORDER BY NArticulo")
        Assert.Equal({"101 KDL-32 KDL-32 BRAVIA 010101 0005 Televisor 32 pulgadas", "102 L1940 L1940 010000 0001 Monitor 19 pulgadas"}, a.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Equal("101", CStr(Consulta("SELECT NArticulo FROM CodigosBarras WHERE CodigoBarras='4905524000001'").Rows(0)(0)))
    End Sub

    ''' <summary>A catalogue export of the program's own format (dsDatosTraspaso with its schema): one brand, one branch of the
    ''' family tree and the articles given as (number, reference, name, external code, modified on), each with a barcode.</summary>
    Private Shared Function Exportacion(ByVal Fichero As String, ByVal ParamArray Articulos()() As Object) As String
        Dim Ds As New dsDatosTraspaso
        For Each Tabla In {"Marcas", "Familias", "Subfamilias", "Grupos"}
            Dim Fila = Ds.Tables(Tabla).NewRow
            For Each Campo In {"NMarca|0001", "NFamilia|01", "NSubFamilia|0101", "NGrupo|010101", "Nombre|" & Tabla.ToUpper, "CodExterno|" & (Array.IndexOf({"Marcas", "Familias", "Subfamilias", "Grupos"}, Tabla) + 1)}
                If Fila.Table.Columns.Contains(Campo.Split("|"c)(0)) Then Fila(Campo.Split("|"c)(0)) = Campo.Split("|"c)(1)
            Next
            Ds.Tables(Tabla).Rows.Add(Fila)
        Next
        For Each a In Articulos
            Dim Fila = Ds.Articulos.NewRow
            For Each Columna As DataColumn In Ds.Articulos.Columns
                If Columna.DataType Is GetType(String) Then Fila(Columna) = ""
            Next
            Fila("NArticulo") = a(0) : Fila("Referencia") = a(1) : Fila("Nombre") = a(2) : Fila("CodExterno") = a(3) : Fila("Modificado") = a(4)
            Fila("NFamilia") = "01" : Fila("NSubfamilia") = "0101" : Fila("NGrupo") = "010101" : Fila("NMarca") = "0001" : Fila("EnMercado") = True : Fila("Pvp") = "100,5"
            Fila("IdMarcaExt") = "1" : Fila("IdFamiliaExt") = "2" : Fila("IdSubfamiliaExt") = "3" : Fila("IdGrupoExt") = "4"
            Ds.Articulos.Rows.Add(Fila)
            Dim Codigo = Ds.CodigosBarras.NewRow
            Codigo("NArticulo") = CStr(a(0))
            Codigo("CodigoBarras") = "84000000" & a(0)
            Ds.CodigosBarras.Rows.Add(Codigo)
        Next
        Ds.WriteXml(Fichero, XmlWriteMode.WriteSchema)
        Return Fichero
    End Function

    ''' <summary>frmImportacionICCAT: the whole catalogue from a file (Importar Fichero de Todo) twice, after one of last
    ''' year (the window then shows today's as the last), the first a long one while which a file of changes (Importar
    ''' Fichero Manual) is asked for (not merged: the import holds the update lock); then the file of changes first
    ''' while another computer holds the update lock (nothing is done, nor is the whole catalogue imported), again
    ''' once unlocked (Desbloquear Actualizaciones); its log seen in dlgLogActualizaciones.</summary>
    <Fact>
    Public Sub ImportacionDeFicherosYRegistro()
        Ejecuta("DELETE FROM FechasImportaciones; DELETE FROM LogActualizaciones; DELETE FROM DetalleLogActualizaciones; DELETE FROM BloqueoActu")
        Ejecuta("INSERT INTO FechasImportaciones (FechaTotal) VALUES ('" & New Date(Today.Year - 1, 1, 31).ToString("dd/MM/yyyy") & "')")
        Dim Todo = Exportacion(Path.Combine(Path.GetTempPath(), "catalogo-todo.xml"), {101, "L1940", "MONITOR L1940", "9001", #12/1/2025#}, {102, "L2245", "MONITOR L2245", "9002", #12/1/2025#})
        Dim Cambios = Exportacion(Path.Combine(Path.GetTempPath(), "catalogo-cambios.xml"), {101, "L1940", "MONITOR L1940 HP", "9001", #12/10/2025#}, {7, "W2207", "MONITOR W2207", "9003", #12/10/2025#})
        Dim Largo = Exportacion(Path.Combine(Path.GetTempPath(), "catalogo-largo.xml"), Enumerable.Range(101, 1500).Select(Function(n) New Object() {n, "L" & n, "MONITOR L" & n, CStr(8900 + n), #12/1/2025#}).ToArray())
        Using f As New frmImportacionICCAT
            f.Show()
            Dim Abrir = CType(ArticulosTests.Campo(f, "Abrir"), OpenFileDialog)
            ' A file that is no catalogue export is refused, and the program goes on.
            Assert.True(Esperar(Function() Ctl(Of Label)(f, "lbEstado").Text = "Esperando...", 30))
            Abrir.FileName = Path.Combine(Path.GetTempPath(), "catalogo-no.xml")
            File.WriteAllText(Abrir.FileName, "no")
            Responder(Of Form)(Sub(g) PulsarEnFichero(g, "Open"))
            Contestar(DialogResult.Yes)
            Pulsar(f, "Button1")
            Assert.True(Esperar(Function() Mensajes.Contains("El fichero indicado no es valido."), 30))
            File.Delete(Abrir.FileName)
            ' Twice: once a whole import has ended, the window is idle again for the next one.
            For Each Vez In {1, 2}
                ' The window reads itself idle from its status label, which its timer fills.
                Assert.True(Esperar(Function() Ctl(Of Label)(f, "lbEstado").Text = "Esperando...", 30))
                Abrir.FileName = If(Vez = 1, Largo, Todo)
                Responder(Of Form)(Sub(g) PulsarEnFichero(g, "Open"))
                Contestar(DialogResult.Yes)
                Pulsar(f, "Button1")
                If Vez = 1 Then
                    ' The file of changes, asked for while the long import writes its barcodes.
                    Assert.True(Esperar(Function()
                                            Llamar(f, "tmrEstado_Tick", Nothing, EventArgs.Empty)
                                            Return Ctl(Of Label)(f, "lbEstado").Text.StartsWith("Importando C")
                                        End Function, 30))
                    Abrir.FileName = Cambios
                    Responder(Of Form)(Sub(g) PulsarEnFichero(g, "Open"))
                    Pulsar(f, "Button3")
                End If
                Assert.True(Esperar(Function() Valor("SELECT COUNT(*) FROM FechasImportaciones") = Vez + 1, 60))
                Assert.Equal(0.0, Valor("SELECT COUNT(*) FROM LogActualizaciones"))
                ' The timer's tick (every 3 s), which the user's pause before the next import lets run.
                Llamar(f, "tmrEstado_Tick", Nothing, EventArgs.Empty)
            Next
            ' The dates as the window shows them when opened.
            Llamar(f, "CargaFechas")
            Assert.Equal(Today, CDate(Ctl(Of Label)(f, "lbFechaActFiles").Text))
            Ejecuta("DELETE FROM BloqueoActu; INSERT INTO BloqueoActu (Bloqueo, NomEquipo) VALUES (1, 'OTRO-PC')")
            For Each Desbloquear In {False, True}
                If Desbloquear Then
                    Contestar(DialogResult.Yes)
                    ArticulosTests.Barra(f, "ToolStripButton2")
                Else
                    Abrir.FileName = Todo
                    Responder(Of Form)(Sub(g) PulsarEnFichero(g, "Open"))
                    Contestar(DialogResult.Yes)
                    Contestar(DialogResult.OK)
                    Mensajes.Clear()
                    Pulsar(f, "Button1")
                    Assert.True(Esperar(Function() Mensajes.Contains("El proceso de actualización esta en marcha. Espere a que acabe."), 30))
                    Assert.Equal(3.0, Valor("SELECT COUNT(*) FROM FechasImportaciones"))
                End If
                Abrir.FileName = Cambios
                Responder(Of Form)(Sub(g) PulsarEnFichero(g, "Open"))
                Pulsar(f, "Button3")
                Threading.Thread.Sleep(1500)
                Assert.Equal(If(Desbloquear, 1.0, 0.0), Valor("SELECT COUNT(*) FROM LogActualizaciones"))
            Next
            Assert.True(Esperar(Function() Equals(Consulta("SELECT Ok FROM LogActualizaciones").Rows(0)(0), True), 30))
            Responder(Of dlgLogActualizaciones)(Sub(d)
                                                    Ctl(Of ComboBox)(d, "cbActualizaciones").SelectedIndex = 1
                                                    Assert.Equal("Importación OK", Ctl(Of Label)(d, "lbMensaje").Text)
                                                    Assert.Equal(2, Ctl(Of ListView)(d, "Tabla").Items.Count)
                                                    ArticulosTests.Barra(d, "btnCerrar")
                                                End Sub)
            ArticulosTests.Barra(f, "ToolStripButton1")
        End Using
        File.Delete(Todo)
        File.Delete(Cambios)
        File.Delete(Largo)
        Dim a = Consulta("SELECT NArticulo, Referencia, Nombre, PvpRecomendado FROM Articulos ORDER BY NArticulo")
        Assert.Equal({"101 L1940 MONITOR L1940 HP 100,5", "102 L2245 MONITOR L2245 100,5", "103 W2207 MONITOR W2207 100,5"}, a.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Equal("103", CStr(Consulta("SELECT NArticulo FROM CodigosBarras WHERE CodigoBarras='840000007'").Rows(0)(0)))
        Assert.Equal(False, Consulta("SELECT Bloqueo FROM BloqueoActu").Rows(0)(0))
    End Sub

End Class
