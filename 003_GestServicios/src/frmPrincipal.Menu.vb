' Builds the main window's permission-filtered navigation and opens the windows it points to, and
' also loads startup defaults and handles shutdown. CargarMenu turns the granted permission rows
' into the shared Permisos list, adds one group button per visible menu group and clicks the first
' one. A group click rebuilds ArbolMenu through the recursive AgregarNodos, which stores each
' entry's form name, dialog flag and parameter in the node Tag. A node click hands that data to
' AbrirVentana, which creates the form by reflection, either as a modal dialog or as a maximized
' MDI child tracked by tabs. CargarMenu must fill Permisos before any tree is built, because every
' menu query embeds it.
Imports System
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Threading
Imports System.IO.Ports
Imports GarreTo
Imports System.Xml
Imports MySql.Data.MySqlClient


Imports Microsoft.Win32

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies the first row of three configuration tables into shared defaults; a table with no
    ''' rows leaves its values unchanged. The same DataSet is passed to every query, and only
    ''' Tables(0) is read after each one, so each read relies on ConsultaSQL putting the new result
    ''' in the first table.
    ''' </summary>
    Private Sub CargaDatosXDefecto()
        Dim ds As New DataSet

        ConsultaSQL("Select * from ConfiguracionHoras", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            HorasAlbaranes = ExtraeCampo(ds.Tables(0).Rows(0)("HorasAlbaranes"), False)
        End If

        ConsultaSQL("Select * from ConfiguracionIva", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            IvaXLineaVentasDef = ExtraeCampo(ds.Tables(0).Rows(0)("IvaXLineaVentas"), False)
            IvaXLineaComprasDef = ExtraeCampo(ds.Tables(0).Rows(0)("IvaXLineaCompras"), False)
            GastoXLineaDef = ExtraeCampo(ds.Tables(0).Rows(0)("GastoXLinea"), False)
        End If

        ConsultaSQL("Select * from ConfiguracionGeneral", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            NumsSerieConcepto = ExtraeCampo(ds.Tables(0).Rows(0)("NumsSerieEnConcepto"), False)
            NumsSerieConceptoAlbaran = ExtraeCampo(ds.Tables(0).Rows(0)("NumsSerieEnConceptoAlbaran"), False)
            NumsSerieConceptoAlbaranEntrada = ExtraeCampo(ds.Tables(0).Rows(0)("NumsSerieEnConceptoAlbaranEntrada"), False)
            NumsSerieConceptoFacturaEntrada = ExtraeCampo(ds.Tables(0).Rows(0)("NumsSerieEnConceptoFacturaEntrada"), False)
            NumsSerieConceptoTicket = ExtraeCampo(ds.Tables(0).Rows(0)("NumsSerieEnConceptoTicket"), False)
        End If
    End Sub
    ''' <summary>
    ''' Closing is blocked while the update thread hilo is still running. Otherwise the user must
    ''' confirm through Salir, and only then are the helper thread, the scanner port and the saved
    ''' settings dealt with.
    ''' </summary>
    Private Sub frmPrincipal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not hilo Is Nothing Then
            If hilo.IsAlive Then
                MsgBox("Espere a que acaben las actualizaciones para apagar el programa, si fuerza el cerrado se quedarán bloqueadas las actualizaciones.", vbExclamation)
                e.Cancel = True
                Exit Sub
            End If
        End If

        If Salir() = False Then
            e.Cancel = True
        Else
            'SALVAVIDAS
            If Not hilo3 Is Nothing Then
                ' Abort is repeated until hilo3 reports it is no longer alive, so the settings
                ' below are only written once that thread has ended.
                Do While hilo3.IsAlive

                    hilo3.Abort()
                Loop
            End If

            If escaner.IsOpen = True Then
                escaner.Close()
            End If

            GuardarDatasetEstadoControles()

            ' Connection, TPV and scanner settings are written as XML into the executable's folder
            ' on every confirmed close.
            dsConex.WriteXml(Application.StartupPath + "\conexiones.xml")
            dsTPV.WriteXml(Application.StartupPath + "\ConfigTpv.xml")

            dsLector.WriteXml(Application.StartupPath + "\ConfigEscaner.xml")
        End If
    End Sub

    ''' <summary>
    ''' When GetAvailableName accepts the title, the form becomes a maximized MDI child registered
    ''' through AddChildForm. Otherwise the new instance is disposed and the existing tab with that
    ''' title is selected instead.
    ''' </summary>
    Sub AbrirForm(ByVal f As Form, ByVal Nombre As String)
        If GetAvailableName(Nombre) = True Then
            f.Text = Nombre
            f.WindowState = FormWindowState.Maximized
            ' ChildFormClosing removes the form from the child tracking when it closes, which
            ' keeps the tabs in step with the open windows.
            AddHandler f.Closing, AddressOf ChildFormClosing
            f.Focus()
            f.MdiParent = Me
            AddChildForm(f)
        Else
            f.Dispose()
            Call AbrirFormAbierto(Nombre)
        End If
    End Sub

    ''' <summary>
    ''' Selects the first tab whose text exactly equals Nombre; nothing changes when no tab matches.
    ''' </summary>
    Sub AbrirFormAbierto(ByVal Nombre As String)
        For i = 0 To TabControl1.TabCount - 1
            If TabControl1.TabPages(i).Text = Nombre Then
                TabControl1.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Renames the first tab whose text equals the form's current title, then the form itself and
    ''' f.Tag. Tag is accessed late-bound, so it must hold an object with a Text property. Nothing
    ''' changes when no tab matches.
    ''' </summary>
    Function CambiarNombreForm(ByVal f As Form, ByVal Nombre As String)
        For i = 0 To TabControl1.TabCount - 1
            If TabControl1.TabPages(i).Text = f.Text Then
                TabControl1.TabPages(i).Text = Nombre
                f.Text = Nombre
                f.Tag.Text = Nombre
                Exit For
            End If
        Next
    End Function

    Sub ChildFormClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        RemoveChildForm(sender)
    End Sub

    ''' <summary>
    ''' End stops the process at once without raising FormClosing, so the thread stop and the XML
    ''' saves in frmPrincipal_FormClosing do not run on this path.
    ''' </summary>
    Private Sub SalirToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Salir() = True Then
            End
        End If
    End Sub
    Private Function Salir() As Boolean
        If MsgBox("¿Desea cerrar el programa?", vbYesNo + vbInformation) = vbYes Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Hides the button bar and title while they are rebuilt, and shows them again once the first
    ''' group has been activated.
    ''' </summary>
    Sub CargarMenu()
        Dim ds As New DataSet

        lbTitulo.Visible = False
        Botones.Visible = False
        Botones.Items.Clear()
        Botones.ImageList = ImagenesGruposMenu
        Permisos = ""
        lbTitulo.Text = ""

        ' Each permission whose Valor is true adds its ID in quotes, with embedded quotes doubled.
        ' For example, IDs 5 and 7 give '5','7', and the trailing comma is trimmed below.
        For Each RegistroPermiso As DataRow In DatosPermisos.Rows
            If ExtraeCampo(RegistroPermiso("Valor"), False) = True Then
                Permisos = Permisos + "'" + Replace(CStr(ExtraeCampo(RegistroPermiso("ID"), 0)), "'", "''") + "',"
            End If
        Next

        ' With no granted permissions the list becomes '' so the IN clause stays valid SQL and
        ' matches only an empty Permiso.
        If Len(Permisos) > 0 Then
            Permisos = Mid(Permisos, 1, Permisos.Length - 1)
        Else
            Permisos = "''"
        End If

        ' DISTINCT keeps one row per group that has at least one menu entry reachable with the
        ' granted permissions, ordered by the group's Orden.
        ConsultaSQLPrincipal("SELECT DISTINCT GruposMenu.Texto, GruposMenu.IDGrupo, GruposMenu.Orden, GruposMenu.IDImagen FROM GruposMenu INNER JOIN Menu ON GruposMenu.IDGrupo = Menu.IDGrupo INNER JOIN PermisosMenu ON Menu.ID = PermisosMenu.IDMenu WHERE PermisosMenu.Permiso IN (" + Permisos + ") ORDER BY GruposMenu.Orden", ds)

        For Each RegistroGrupo As DataRow In ds.Tables(0).Rows
            AñadirBoton(CStr(RegistroGrupo("Texto")), ExtraeCampo(RegistroGrupo("IDGrupo"), ""), ExtraeCampo(RegistroGrupo("IDImagen"), 0))
        Next
        ' Clicking the first button runs BotonGrupoMenu_Click, which fills the tree for that
        ' group.
        If Botones.Items.Count > 0 Then
            Botones.Items.Item(0).PerformClick()
        End If
        Botones.Visible = True
        lbTitulo.Visible = True

        lbOperario.Text = NUsuarioActual + " - " + OperarioActual
    End Sub

    ''' <summary>
    ''' The group ID is stored in Tag so that ActivarBoton can read it back when rebuilding the
    ''' tree.
    ''' </summary>
    Private Sub AñadirBoton(ByVal Texto As String, ByVal ID As Integer, ByVal IDImagen As Integer)
        Dim fuente As New Font("Tahoma", 9, FontStyle.Bold)
        Dim BotonGrupo As New ToolStripButton

        BotonGrupo.Tag = ID
        BotonGrupo.Text = Texto
        BotonGrupo.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        BotonGrupo.ImageAlign = Drawing.ContentAlignment.MiddleLeft
        BotonGrupo.TextAlign = Drawing.ContentAlignment.MiddleLeft
        BotonGrupo.ImageIndex = IDImagen
        BotonGrupo.Font = fuente
        BotonGrupo.ForeColor = Color.Navy
        BotonGrupo.Width = Botones.Width
        BotonGrupo.Height = 32
        AddHandler BotonGrupo.Click, AddressOf BotonGrupoMenu_Click

        Botones.Items.Add(CType(BotonGrupo, ToolStripItem))
    End Sub

    ''' <summary>
    ''' NODO only chooses the query. Nothing gives all permitted entries of the group, while any
    ''' other value gives only the children of IDNodo. Nodes are placed by key lookup, not under
    ''' NODO. Example: A (ID 1, root), B (ID 2, parent 1) and C (ID 3, parent 2). A is added as a
    ''' root. For B, node 1 is found, B is added under it and the recursion for ID 2 adds C. When
    ''' the outer loop reaches C, it is found and not added again.
    ''' </summary>
    Private Sub AgregarNodos(ByRef arbol As TreeView, ByVal NODO As TreeNode, ByVal IDGrupo As Integer, ByVal IDNodo As Integer)
        Dim DatosNodo As DatoNodo
        Dim ds As New DataSet

        If IsNothing(NODO) Then
            ConsultaSQLPrincipal("SELECT DISTINCT Menu.* FROM Menu INNER JOIN PermisosMenu ON Menu.ID = PermisosMenu.IDMenu WHERE Permiso IN (" + Permisos + ") AND IDGrupo='" + CStr(IDGrupo) + "' ORDER BY Menu.IDPadre,Menu.Orden", ds)
        Else
            ConsultaSQLPrincipal("SELECT DISTINCT Menu.* FROM Menu INNER JOIN PermisosMenu ON Menu.ID = PermisosMenu.IDMenu WHERE Permiso IN (" + Permisos + ") AND IDGrupo='" + CStr(IDGrupo) + "' AND IDPadre='" + CStr(IDNodo) + "' ORDER BY Menu.IDPadre,Menu.Orden", ds)
        End If

        For Each RegistroMenu As DataRow In ds.Tables(0).Rows
            DatosNodo.Formulario = ExtraeCampo(RegistroMenu("Formulario"), "")
            DatosNodo.Dialogo = ExtraeCampo(RegistroMenu("Dialogo"), False)
            DatosNodo.Parametro = ExtraeCampo(RegistroMenu("ParametroFormulario"), "")


            ' For VersionNornelor 4 these four entries are hidden by exact text match, so renaming
            ' them in the Menu table makes them show again.
            If Not (VersionNornelor = 4 And (ExtraeCampo(RegistroMenu("Texto"), "") = "Cuadrante de Horas" Or ExtraeCampo(RegistroMenu("Texto"), "") = "Numeros de Serie" Or ExtraeCampo(RegistroMenu("Texto"), "") = "Configuracion de Impresoras" Or ExtraeCampo(RegistroMenu("Texto"), "") = "Configuracion Escáner Cod. Barras")) Then
                ' Rows with a null IDPadre become root nodes with image 1, and image 3 when
                ' selected.
                If IsDBNull(RegistroMenu("IDPadre")) Then
                    arbol.Nodes.Add(ExtraeCampo(RegistroMenu("ID"), ""), ExtraeCampo(RegistroMenu("Texto"), ""), 1, 3)
                    arbol.Nodes.Item(arbol.Nodes.Count - 1).Tag = DatosNodo
                Else
                    ' Keys are menu IDs, and the search covers the whole tree. A child row reached
                    ' before its parent is skipped here and added when the recursion reaches the parent.
                    Dim NodoPadre() As TreeNode = arbol.Nodes.Find(ExtraeCampo(RegistroMenu("IDPadre"), ""), True)
                    If NodoPadre.Length = 0 Then Continue For
                    ' A node that gains a child switches to black text and image 0, which sets
                    ' parents apart from leaves.
                    NodoPadre(0).ForeColor = Color.Black
                    NodoPadre(0).ImageIndex = 0
                    NodoPadre(0).SelectedImageIndex = 0

                    ' This check prevents a duplicate when the outer loop reaches a row that the
                    ' recursion has already added.
                    If arbol.Nodes.Find(ExtraeCampo(RegistroMenu("ID"), ""), True).Length = 0 Then
                        NodoPadre(0).Nodes.Add(ExtraeCampo(RegistroMenu("ID"), ""), ExtraeCampo(RegistroMenu("Texto"), ""), 1, 3)
                        NodoPadre(0).Nodes.Item(NodoPadre(0).Nodes.Count - 1).Tag = DatosNodo
                    End If
                    ' The recursion runs even for rows that already existed, so each run issues
                    ' one more database query per such row.
                    Call AgregarNodos(arbol, NodoPadre(0), IDGrupo, ExtraeCampo(RegistroMenu("ID"), ""))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the window described by the DatoNodo that AgregarNodos stored in the clicked node.
    ''' </summary>
    Private Sub SeleccionNodo(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
        Dim Datos As frmPrincipal.DatoNodo

        Datos = CType(e.Node.Tag, frmPrincipal.DatoNodo)

        Call AbrirVentana(Datos.Formulario, Datos.Dialogo, Datos.Parametro)
    End Sub

    ''' <summary>
    ''' frmTPV is handled apart: the main window is hidden while it runs modally and shown again
    ''' afterwards. An empty Formulario opens nothing.
    ''' </summary>
    Private Sub AbrirVentana(ByVal Formulario As String, ByVal Dialogo As Boolean, ByVal Parametro As String)
        Dim ParamString(1) As String

        If Formulario = "frmTPV" Then
            Dim f As New frmTPV
            f.Owner = Me
            Me.Hide()
            f.ShowDialog()
            Me.Show()

        ElseIf Formulario <> "" Then

            ' A form named in the Menu table that this build does not hold shows a message instead.
            If System.Type.GetType(System.Reflection.Assembly.GetExecutingAssembly.GetName().Name + "." + Formulario) Is Nothing Then
                MsgBox("La ventana " & Formulario & " no está disponible en esta versión del programa.", MsgBoxStyle.Information)
                Exit Sub
            End If

            If Dialogo Then
                Dim Frm As Form
                ' Opening company selection first disposes every tab and closes every child;
                ' answering No cancels the whole opening.
                If Formulario = "dlgEmpresas" Then
                    If MsgBox("Al abrir la pantalla de selección de empresas se cerrarán las ventanas abiertas,¿Desea continuar?", vbYesNo) = vbYes Then
                        For Each Tb As TabPage In TabControl1.TabPages
                            Tb.Dispose()
                        Next
                        For Each ChildForm As Form In Me.MdiChildren
                            ChildForm.Close()
                        Next
                    Else
                        Exit Sub
                    End If
                End If


                Dim x As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
                Dim tipo As Type = System.Type.GetType(x.GetName().Name + "." + Formulario)

                ' A non-empty Parametro selects a constructor that takes one string, for example
                ' CreateInstance(tipo, "X").
                If Parametro <> "" Then
                    ParamString(0) = Parametro
                    Frm = CType(System.Activator.CreateInstance(tipo, ParamString(0)), Form)
                Else
                    Frm = CType(System.Activator.CreateInstance(tipo), Form)
                End If


                Frm.Owner = Me
                ' Saved control state is applied before the dialog is shown and stored again after
                ' it returns.
                CargarEstadoControlesForm(Frm, "")

                Frm.ShowDialog()

                GuardarEstadoControlesForm(Frm, "")
            Else
                Dim frmCarga As Form
                Dim x As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
                Dim tipo As Type = System.Type.GetType(x.GetName().Name + "." + Formulario)

                If Parametro <> "" Then
                    ParamString(0) = Parametro
                    frmCarga = CType(System.Activator.CreateInstance(tipo, ParamString(0)), Form)
                Else
                    frmCarga = CType(System.Activator.CreateInstance(tipo), Form)

                End If

                ' The constructed form's own Text is the uniqueness key. A duplicate is disposed,
                ' and the existing tab is selected instead.
                If Not GetAvailableName(frmCarga.Text) Then
                    Call AbrirFormAbierto(frmCarga.Text)
                    frmCarga.Dispose()
                Else
                    frmCarga.WindowState = FormWindowState.Maximized
                    AddHandler frmCarga.Closing, AddressOf ChildFormClosing
                    frmCarga.Focus()
                    frmCarga.MdiParent = Me
                    AddChildForm(frmCarga)
                    ' This relies on AddChildForm having appended the new form's tab as the last
                    ' page.
                    TabControl1.TabPages(TabControl1.TabPages.Count - 1).Show()
                End If
            End If
        End If
    End Sub

    Private Sub btnAbrirPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrirPanel.Click
        If SplitContainer1.Visible = True Then
            SplitContainer1.Visible = False
        Else
            SplitContainer1.Visible = True
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnCambioUsuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioUsuario.Click
        CambioUsuario()
    End Sub

    ''' <summary>
    ''' Closes every tab and child window before showing frmSplash in user-change mode. The menu is
    ''' rebuilt only when the splash form reports OK.
    ''' </summary>
    Sub CambioUsuario()
        For Each tb As TabPage In TabControl1.TabPages
            tb.Dispose()
        Next
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
        Dim frm As New frmSplash

        frm.Owner = Me
        frm.CambioUsuario = True
        frm.ShowDialog()

        If frm.OK = True Then
            Call CargarMenu()
        End If

    End Sub

    Private Sub BotonGrupoMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ActivarBoton(sender)
    End Sub

    ''' <summary>
    ''' Acts only when the button is not Checked. It resets the colors of every ToolStripButton
    ''' (other item kinds are skipped), highlights this button, and rebuilds the tree between
    ''' BeginUpdate and EndUpdate so that it is not repainted on every node.
    ''' </summary>
    Private Sub ActivarBoton(ByRef Boton As ToolStripButton)
        Dim Item As ToolStripItem
        Dim BotonGrupoMenu As ToolStripButton

        If Boton.Checked = False Then
            For Each Item In Botones.Items
                If Item.GetType.Name = "ToolStripButton" Then
                    BotonGrupoMenu = CType(Item, ToolStripButton)
                    BotonGrupoMenu.BackColor = Botones.BackColor
                    BotonGrupoMenu.ForeColor = Color.Navy
                End If
            Next
            Boton.BackColor = Color.FromArgb(208, 99, 6)
            Boton.ForeColor = Color.White
            ArbolMenu.BeginUpdate()
            ArbolMenu.Nodes.Clear()
            Me.AgregarNodos(ArbolMenu, Nothing, CType(Boton.Tag, Integer), 0)
            ArbolMenu.EndUpdate()
            lbTitulo.Text = Boton.Text
        End If
    End Sub

    Private Sub ArbolMenu_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ArbolMenu.MouseUp

    End Sub

    ''' <summary>
    ''' Every node click reaches AbrirVentana, including parent nodes; an entry with an empty
    ''' Formulario opens nothing.
    ''' </summary>
    Private Sub ArbolMenu_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles ArbolMenu.NodeMouseClick
        Dim Datos As frmPrincipal.DatoNodo

        Datos = CType(e.Node.Tag, frmPrincipal.DatoNodo)

        Call AbrirVentana(Datos.Formulario, Datos.Dialogo, Datos.Parametro)
    End Sub

    Private Sub ArbolMenu_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles ArbolMenu.AfterSelect

    End Sub

    Private Sub tmrCompLicencia_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCompLicencia.Tick

        ' Comparing dates with the time part removed makes the body run once per calendar day, on
        ' the first tick after the date changes.
        If Not CDate(Now.ToShortDateString) = fechaActual Then
            fechaActual = CDate(Now.ToShortDateString)

            CompruebaValidezLicencia(VersionProducto)
            ' The update thread starts only for VersionNornelor 3 and only when no earlier update
            ' thread is still running.
            If VersionNornelor = 3 And Not hilo.IsAlive Then

                ' A fresh SqlConnection is placed in the shared ConSQL before the update thread
                ' starts.
                ConSQL = New SqlConnection(CadenaConexion)
                hilo = New Thread(AddressOf CompruebaActualizaciones)
                hilo.Start()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns MAX(id) plus 1 from LogActualizaciones, and 1 when the maximum comes back as an
    ''' empty value.
    ''' </summary>
    Private Function AsignaCodigoLog() As Integer
        Dim ds As DataSet

        ConsultaSQL("SELECT MAX(id) as Maximo FROM LogActualizaciones", ds)
        If CStr(ExtraeCampo(ds.Tables(0).Rows(0)(0), "")) = "" Then
            Return 1
        Else
            ' With late binding, a maximum of 41 gives 41 + 1 = 42.
            Return ExtraeCampo(ds.Tables(0).Rows(0)(0), "") + 1
        End If
    End Function
End Class
