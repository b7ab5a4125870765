' Handles the article record on this form: creating, editing, searching, cancelling, deleting and
' loading one article into the controls. Keyboard shortcuts and toolbar actions lead into Nuevo,
' Modificar, Guardar, Eliminar, Buscar and Cancelar, which switch edit mode through Bloquear and
' Habilitar and show a record through CargarArticulo. CargarArticulo fills the controls from one
' joined query and then loads the related lists. The cargando, Bloq and BloqImp flags are raised
' around the field assignments. When moduloIccat is set, it resets the online caches and starts a
' background thread on CargaDatosOnline, and a thread that is still running is stopped on the next
' load or when the form closes.
Imports System.Data.SqlClient
Imports System.Threading
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' True when editing began from an existing article (Modificar) and False for a new one
    ''' (Nuevo). Cancelar reads it to choose between reloading lbCodigo's article and clearing the
    ''' form.
    ''' </summary>
    Dim Modificado As Boolean
    ''' <summary>
    ''' Set True while CargarArticulo assigns the record's fields, and reset to False before the
    ''' related lists are loaded.
    ''' </summary>
    Dim Bloq As Boolean
    ''' <summary>
    ''' Raised only around the assignment of cbTipoIVA.Text in CargarArticulo.
    ''' </summary>
    Dim BloqImp As Boolean

    ''' <summary>
    ''' Results of the last Buscar dialog: its ordered data, its ListView and the selected position,
    ''' all copied out before the dialog is disposed.
    ''' </summary>
    Dim DatosSeleccion As DataSet
    Dim DatosSeleccion2 As ListView
    Dim NSeleccion As Integer
    ''' <summary>
    ''' Background thread running CargaDatosOnline. A live thread is aborted and waited on before a
    ''' new one starts and on closing, so at most one runs at a time.
    ''' </summary>
    Dim hilo As Thread
    ''' <summary>
    ''' urlOnline comes from Url_Imagen, and only when moduloIccat is set. NMarcaOnline and
    ''' NArticuloOnline come from CodMarcaExt and CodExterno of the loaded row.
    ''' </summary>
    Dim urlOnline As String
    Dim NMarcaOnline As String
    Dim NArticuloOnline As String
    ''' <summary>
    ''' Mirrors the row's CalculoMargenPvp flag, which also selects rbPvp or rbNeto.
    ''' </summary>
    Dim calculoMargenPvp As Boolean

    ''' <summary>
    ''' Related-article and characteristics data, cleared on every article load when moduloIccat is
    ''' set.
    ''' </summary>
    Private rel As New dsRelacionados.RelacionadosDataTable
    Private car As New dsCaracteristicas
    ''' <summary>
    ''' Gates both the out-of-market highlighting and the online loading in CargarArticulo.
    ''' </summary>
    Dim moduloIccat As Boolean
    ''' <summary>
    ''' CargarArticulo sets the loading flags True and the loaded flags False before starting the
    ''' online thread.
    ''' </summary>
    Dim cargandoRelacionados As Boolean
    Dim relacionadosCargados As Boolean
    Dim cargandoCaracteristicas As Boolean
    Dim caracteristicasCargadas As Boolean

    ''' <summary>
    ''' True for the whole of CargarArticulo, including when no row is found.
    ''' </summary>
    Public cargando As Boolean
    Public imagenArt As Image
    Public imagenMarca As Image
    ''' <summary>
    ''' CargarArticulo waits until this is False before it touches the online thread.
    ''' </summary>
    Public descargando As Boolean
    Public img As Image
    Public imgM As Image
    ''' <summary>
    ''' Reset to empty, and combosCargados to False, on each online load.
    ''' </summary>
    Dim familias As String
    Dim subfamilias As String
    Dim grupos As String
    Dim combosCargados As Boolean

    Friend WithEvents lbNMarca As System.Windows.Forms.Label
    Friend WithEvents lbMarca As System.Windows.Forms.Label
    Friend WithEvents lbNGrupo As System.Windows.Forms.Label
    Friend WithEvents lbNSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbNFamilia As System.Windows.Forms.Label
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents lbGrupo As System.Windows.Forms.Label
    Friend WithEvents lbSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents txtStockMinimo As System.Windows.Forms.TextBox
    Friend WithEvents txtStockActual As System.Windows.Forms.TextBox
    Friend WithEvents txtPrecio As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtBeneficio As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtBeneficio1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtPrecioCoste As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents btnSiguiente As System.Windows.Forms.Button
    Friend WithEvents lbArticulo As System.Windows.Forms.Label

    ''' <summary>
    ''' In the demo version, a new article is refused when Articulos already holds six or more rows.
    ''' For example, a count of 6 shows the message and exits, while 5 goes on to a cleared,
    ''' editable form with a code from AsignarCodigoArticulo.
    ''' </summary>
    Private Sub Nuevo()
        Dim AuxDV As DataSet
        If VersionDemostrativa Then
            AuxDV = New DataSet

            ConsultaSQL("Select Count(*) From Articulos", AuxDV)
            If AuxDV.Tables(0).Rows.Count > 0 Then
                ' The default of 0 lets a null count pass the check.
                If ExtraeCampo(AuxDV.Tables(0).Rows(0).Item(0), 0) >= 6 Then
                    MsgBox("En la versión demo no es posible crear mas de seis articulos.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If
        Bloquear(True)
        Habilitar(True)
        Limpiar()
        lbCodigo.Text = AsignarCodigoArticulo()
        ' Marks the record as new, so Cancelar clears the form instead of reloading.
        Modificado = False
        txtReferencia.Enabled = True
        txtReferencia.BackColor = Color.White
        txtReferencia.Focus()

    End Sub

    Private Sub Modificar()
        Modificado = True
        Bloquear(True)
        Habilitar(True)
    End Sub

    ''' <summary>
    ''' The scanner timer is stopped while the modal dialog is open and restarted afterwards,
    ''' whether or not an article was chosen.
    ''' </summary>
    Private Sub Buscar()
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        Dim Mostrar As New dlgBuscarArticulo
        Mostrar.ManoObra = False
        Mostrar.SeleccionMultiple = False
        Mostrar.Owner = Me
        Mostrar.ShowDialog()
        If Mostrar.Ok Then
            ' A chosen article enables navigation, edit, delete and send actions before it is
            ' loaded.
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
            btnAnterior.Enabled = True
            btnSiguiente.Enabled = True
            btnEnviarTPV.Enabled = True

            CargarArticulo(Mostrar.NArticulo)

            DatosSeleccion = Mostrar.DatoOrd
            DatosSeleccion2 = Mostrar.Tabla
            NSeleccion = Mostrar.NSeleccion
            ' The kept list is taken out of the dialog so it outlives the dialog.
            If DatosSeleccion2 IsNot Nothing Then DatosSeleccion2.Parent = Nothing

        End If
        ' Disposed only after its results have been copied into the form's fields.
        Mostrar.Dispose()
        tmrEscaner.Start()
        tmrEscaner.Enabled = True
    End Sub

    ''' <summary>
    ''' Leaves edit mode. An edit of an existing article restores the stored values from the
    ''' database, and an abandoned new article clears the form and disables the record actions.
    ''' </summary>
    Private Sub Cancelar()
        Bloquear(False)
        Habilitar(False)
        If Modificado Then
            CargarArticulo(lbCodigo.Text)
        Else
            Me.Limpiar()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnAnterior.Enabled = False
            btnSiguiente.Enabled = False
        End If
    End Sub



    ''' <summary>
    ''' Discards any scanner input gathered before the form became active.
    ''' </summary>
    Private Sub frmArticulos_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DatosEscaner = ""
    End Sub

    ''' <summary>
    ''' Aborts the online thread and waits until it has ended before the form closes, then clears
    ''' ultimaBusqueda.
    ''' </summary>
    Private Sub frmArticulos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not IsNothing(hilo) Then
            If hilo.IsAlive() Then
                hilo.Abort()
                While hilo.IsAlive()
                End While
            End If
        End If

        ultimaBusqueda = Nothing
    End Sub

    ''' <summary>
    ''' Maps F2 to F6 and Escape to the toolbar actions. Each runs only when its button is enabled
    ''' and visible, so a shortcut follows the same rules as the button.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim odt As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                odt = Me.btnNuevo
                If Not odt Is Nothing Then
                    If odt.Enabled And odt.Visible Then
                        Nuevo()
                    End If
                End If
            Case Keys.F3
                odt = Me.btnModificar
                If Not odt Is Nothing Then
                    If odt.Enabled And odt.Visible Then
                        Modificar()

                    End If
                End If
            ' Escape cancels while editing (Cancelar enabled) and otherwise closes the form
            ' through btnCerrar.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    odt = Me.btnCancelar
                    If Not odt Is Nothing Then
                        If odt.Enabled And odt.Visible Then
                            Cancelar()
                        End If
                    End If
                Else
                    odt = Me.btnCerrar
                    If Not odt Is Nothing Then
                        If odt.Enabled And odt.Visible Then
                            Me.Close()
                        End If
                    End If
                End If
            Case Keys.F4
                odt = Me.btnGuardar
                If Not odt Is Nothing Then
                    If odt.Enabled And odt.Visible Then
                        Guardar()
                    End If
                End If
            Case Keys.F5
                odt = Me.btnEliminar
                If Not odt Is Nothing Then
                    If odt.Enabled And odt.Visible Then
                        Eliminar()
                    End If
                End If
            Case Keys.F6
                odt = Me.btnBuscar
                If Not odt Is Nothing Then
                    If odt.Enabled And odt.Visible Then
                        Buscar()
                    End If
                End If
            ' Enter moves focus through SendEnter, except in txtDescripcion, where the key is left
            ' to the text box.
            Case Keys.Enter
                If Me.ActiveControl.Name = "txtDescripcion" Then
                    Exit Sub
                End If
                SendEnter(Me)
        End Select
    End Sub


    ''' <summary>
    ''' After a Yes answer, deletes the article and its DescuentosArticulos rows by code, with
    ''' single quotes doubled inside the literal. It then leaves edit mode and clears the form.
    ''' </summary>
    Private Sub Eliminar()
        Dim Dv As DataSet
        Dim Resp
        Resp = MsgBox("¿Desea eliminar el artículo '" & lbCodigo.Text & "'?", vbQuestion + vbCritical + vbYesNo)
        If Resp = vbYes Then
            EjecutaSQL("DELETE Articulos WHERE NArticulo='" & Replace(lbCodigo.Text, "'", "''") & "'")
            EjecutaSQL("DELETE DescuentosArticulos WHERE NArticulo='" & Replace(lbCodigo.Text, "'", "''") & "'")
            Bloquear(False)
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnAnterior.Enabled = False
            btnSiguiente.Enabled = False
            Limpiar()
        End If
    End Sub


    ''' <summary>
    ''' Inner joins to Familias, Grupos and Subfamilias mean an article lacking any of them returns
    ''' no row, and the form stays unchanged. The left joins to label model, IVA types and brand can
    ''' yield nulls, which ExtraeCampo replaces with the given defaults.
    ''' </summary>
    Private Sub CargarArticulo(ByVal NArticulo As String)
        cargando = True
        Dim Dv As DataSet
        Dim DV2 As DataSet
        ConsultaSQL("SELECT Articulos.* ,Marcas.CodExterno AS CodMarcaExt, ModelosEtiquetas.Nombre AS NombreEtiq, " & _
                    " Familias.Nombre AS Familia, Grupos.Nombre AS Grupo, Subfamilias.Nombre AS Subfamilia, " & _
                    " Marcas.Nombre AS Marca, TiposIVA.Nombre AS IVAVenta, TiposIVA_1.Nombre AS IVACompra" & _
                    " FROM Subfamilias INNER JOIN Grupos INNER JOIN Articulos INNER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia ON Grupos.NGrupo = Articulos.NGrupo ON " & _
                    " Subfamilias.NSubfamilia = Articulos.NSubfamilia LEFT OUTER JOIN " & _
                    " ModelosEtiquetas ON Articulos.NModelo = ModelosEtiquetas.NModelo " & _
                    " LEFT OUTER JOIN TiposIVA TiposIVA_1 ON Articulos.TipoIVACompra = TiposIVA_1.NIVA LEFT OUTER JOIN TiposIVA ON Articulos.TipoIVAVenta = TiposIVA.NIVA LEFT OUTER JOIN " & _
                    " Marcas ON Articulos.NMarca = Marcas.NMarca WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", Dv)

        ' With no row, only the cargando flag is toggled.
        If Dv.Tables(0).Rows.Count > 0 Then
            Limpiar()
            Bloq = True

            lbCodigo.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("NArticulo"), "")
            lbCodigo.Tag = ExtraeCampo(Dv.Tables(0).Rows(0)("CodExterno"), "")
            ' The catalog labels and update date appear only for articles with a non-empty
            ' CodExterno.
            If ExtraeCampo(Dv.Tables(0).Rows(0)("CodExterno"), "") <> "" Then
                Me.lbCatalogo.Visible = True
                Me.lbFechaActu.Visible = True
                Me.lbFechaActu.Text = "Fecha Actualización : " & ExtraeCampo(Dv.Tables(0).Rows(0)("Modificado"), "")
            Else
                Me.lbCatalogo.Visible = False
                Me.lbFechaActu.Visible = False
                Me.lbFechaActu.Text = ""
            End If
            lbNFamilia.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("NFamilia"), "")
            lbNFamilia.Tag = ExtraeCampo(Dv.Tables(0).Rows(0)("IdFamiliaExt"), "")
            lbFamilia.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Familia"), "")

            lbNSubfamilia.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("NSubFamilia"), "")
            lbNSubfamilia.Tag = ExtraeCampo(Dv.Tables(0).Rows(0)("IdSubfamiliaExt"), "")
            lbSubfamilia.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("SubFamilia"), "")

            cbSubcuentaVentas.SelectedValue = ExtraeCampo(Dv.Tables(0).Rows(0)("NCuenta"), 0)

            lbNGrupo.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("NGrupo"), "")
            lbNGrupo.Tag = ExtraeCampo(Dv.Tables(0).Rows(0)("IdGrupoExt"), "")

            lbGrupo.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Grupo"), "")

            lbNMarca.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("NMarca"), "")
            lbNMarca.Tag = ExtraeCampo(Dv.Tables(0).Rows(0)("IdMarcaExt"), "")
            BloqImp = True

            cbTipoIVA.Text = ExtraeNombreIVA(ExtraeCampo(Dv.Tables(0).Rows(0)("NIVA"), ""))
            BloqImp = False
            ' Shows "<NINGUNA>" when no brand was joined.
            lbMarca.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Marca"), "<NINGUNA>")
            txtNombre.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Nombre"), "")

            txtReferencia.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Referencia"), "")
            txtDescripcion.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Descripcion"), "")
            NArticuloOnline = ExtraeCampo(Dv.Tables(0).Rows(0)("CodExterno"), "")
            NMarcaOnline = ExtraeCampo(Dv.Tables(0).Rows(0)("CodMarcaExt"), "")
            lbDescripcion.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Descripcion"), "")
            lbNombreFicha.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Nombre"), "")

            ' Stock comes from Articulos.Stock unless moduloAlmacenes is set, in which case it is
            ' summed over StockUbicacion. A SUM without GROUP BY returns one row even with no
            ' locations, so the text falls back to "" on null.
            If Not moduloAlmacenes Then
                txtStockActual.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Stock"), "")
            Else
                ConsultaSQL("Select Sum(Cantidad) AS Cant from StockUbicacion Where NArticulo='" & Replace(NArticulo, "'", "''") & "'", DV2)
                If DV2.Tables(0).Rows.Count > 0 Then
                    txtStockActual.Text = ExtraeCampo(DV2.Tables(0).Rows(0).Item("Cant"), "")
                End If
            End If
            txtRefProp.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("RefAsociada"), "")

            txtStockMinimo.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("StockMinimo"), "")

            ' FindStringExact returns -1 for an unknown unit, which leaves no unit selected. A
            ' null Medida searches for "Uni".
            cmbMedida.SelectedIndex = cmbMedida.FindStringExact(ExtraeCampo(Dv.Tables(0).Rows(0)("Medida"), "Uni"))

            ' Cost and price show four decimals and Beneficio1 shows two, with its raw value kept
            ' in Tag. For example, 12.5 appears as "12.50" with Tag 12.5.
            txtPrecioCoste.Text = Format(ExtraeCampo(Dv.Tables(0).Rows(0)("CosteSinIVA"), 0), "0.0000")
            txtBeneficio1.Text = Format(ExtraeCampo(Dv.Tables(0).Rows(0)("Beneficio1"), 0), "0.00")
            txtBeneficio1.Tag = ExtraeCampo(Dv.Tables(0).Rows(0)("Beneficio1"), 0)

            txtBeneficio.Text = Format(ExtraeCampo(Dv.Tables(0).Rows(0)("Beneficio"), 0), "0.0000")
            txtPrecio.Text = Format(ExtraeCampo(Dv.Tables(0).Rows(0)("Precio"), 0), "0.0000")
            Me.CalculoImpuestos(0)
            ' Tag keeps the loaded price in formatted form, e.g. 10 becomes "10.0000".
            txtPrecio.Tag = Format(ExtraeCampo(Dv.Tables(0).Rows(0)("Precio"), 0), "0.0000")
            txtPvpRecomendado.Text = Format(ExtraeCampo(Dv.Tables(0).Rows(0)("PvpRecomendado"), 0), "0.0000")

            lbReferencia.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Referencia"), "")
            lbArticulo.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("Nombre"), "")
            ' A True flag means the margin is calculated on PVP (rbPvp), and otherwise on net
            ' (rbNeto).
            If ExtraeCampo(Dv.Tables(0).Rows(0)("CalculoMargenPvp"), False) Then
                rbNeto.Checked = False
                rbPvp.Checked = True
                calculoMargenPvp = True
            Else
                rbNeto.Checked = True
                rbPvp.Checked = False
                calculoMargenPvp = False

            End If
            imgWeb.Tag = ExtraeCampo(Dv.Tables(0).Rows(0)("Url_Imagen"), "")
            ' The file image is copied into a new Bitmap inside Using, so the file is released
            ' once loading ends.
            If System.IO.File.Exists(imgWeb.Tag) Then
                Using fic As Image = Image.FromFile(imgWeb.Tag)
                    imagenArt = New Bitmap(fic)
                End Using
            End If
            ' TipoActualizacion values 0 to 3 select one of the four radios. Any other value
            ' changes none of them.
            Select Case ExtraeCampo(Dv.Tables(0).Rows(0)("TipoActualizacion"), 0)
                Case 0
                    rbHeredarMargen.Checked = True
                Case 1
                    rbFijarMargen.Checked = True
                Case 2
                    rbFijarPvp.Checked = True
                Case 3
                    rbFijarPvpRecomendado.Checked = True
            End Select

            ' Shown as "Nombre - NModelo". An article without a model gives " - ".
            cbModelo.Text = ExtraeCampo(Dv.Tables(0).Rows(0)("NombreEtiq"), "") & " - " & ExtraeCampo(Dv.Tables(0).Rows(0)("NModelo"), "")

            Me.chAExtinguir.Checked = ExtraeCampo(Dv.Tables(0).Rows(0)("AExtinguir"), False)

            Me.chObligar.Checked = ExtraeCampo(Dv.Tables(0).Rows(0)("ObligarNumSerie"), False)

            If moduloIccat Then
                ' Highlighted only when Catalogo is True and EnMercado is False. A null EnMercado
                ' defaults to True and is not flagged.
                If ExtraeCampo(Dv.Tables(0).Rows(0)("Catalogo"), False) And ExtraeCampo(Dv.Tables(0).Rows(0)("EnMercado"), True) = False Then
                    Me.lbReferencia.BackColor = Color.LightSalmon
                    Me.lbArticulo.BackColor = Color.LightSalmon
                    Me.lbFueraMercado.Visible = True
                Else
                    Me.lbReferencia.BackColor = Color.LightSteelBlue
                    Me.lbArticulo.BackColor = Color.LightSteelBlue
                    Me.lbFueraMercado.Visible = False
                End If
            End If

            ' Caches, images and flags from the previous article are cleared before the new thread
            ' starts.
            If moduloIccat Then
                urlOnline = ExtraeCampo(Dv.Tables(0).Rows(0)("Url_Imagen"), "")
                rel.Rows.Clear()
                car.Caracteristicas.Rows.Clear()
                car.Grupos.Rows.Clear()
                car.General.Rows.Clear()
                imgFicha.Image = Nothing
                imgMarca.Image = Nothing
                imgWeb.Image = Nothing
                img = Nothing
                imgM = Nothing
                imagenArt = Nothing
                imagenMarca = Nothing
                familias = ""
                subfamilias = ""
                grupos = ""
                relacionadosCargados = False
                caracteristicasCargadas = False
                combosCargados = False

                cargandoRelacionados = True
                cargandoCaracteristicas = True
                ' The thread gets its own connection, built from CadenaConexion.
                conHilo = New SqlClient.SqlConnection(CadenaConexion)
                Application.DoEvents()
                ' Spins until descargando turns False.
                While descargando
                End While

                ' A previous online thread still running is aborted and waited on, so only the new
                ' one works on the shared fields.
                If Not hilo Is Nothing Then
                    If hilo.IsAlive() Then
                        hilo.Abort()
                        While hilo.IsAlive()
                        End While
                    End If
                End If
                hilo = New Thread(AddressOf CargaDatosOnline)
                hilo.Start()
            End If


            ' Cleared before the related lists load.
            Bloq = False

            ' The first four lists are loaded by article code. The rest take no argument, and
            ' presupuestos load only when that module is on.
            CargarCodigosBarras(NArticulo)
            CargaReferencias(NArticulo)
            CargaTasas(NArticulo)
            CargarNumerosSerie(NArticulo)
            CargarAlbEntrada()
            CargarFraEntrada()
            CargarAlbSalida()
            CargarFraEmitida()
            CargarPedido()
            If ModuloComun.moduloPresupuestos Then CargarPresupuesto()

        End If
        ' Reset on both the found and the not-found paths.
        cargando = False
    End Sub


End Class
