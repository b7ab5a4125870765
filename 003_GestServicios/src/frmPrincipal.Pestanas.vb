' Ties each MDI child form to its own page in TabControl1, so that choosing a tab activates its
' form and activating a form selects its tab. The form's Tag holds its TabPage, and that link is
' how every handler finds the form or tab that belongs to the other. EliminandoMDIChild stops the
' two sync handlers from fighting while a page is removed, and
' UltimoMDIChildActivo/ActualMDIChildActivo hold the previous and current tab index for
' reselection. The tabs are owner-drawn. On load the form opens the serial scanner, creates
' connections and starts timers and background threads.
Imports System.Data.SqlClient
Imports System.Threading

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region

    ' ''En esta colecion guardaremos los datos de los objectos hijos(botones donde iran los formularios)

    Public Sub AddChildForm(ByVal f As Form)
        ' The form must already be one of this form's MDI children (MdiParent set); any other form
        ' is ignored without getting a tab.
        If Array.IndexOf(Me.MdiChildren, f) = -1 Then Exit Sub
        Dim nuevoTab As New TabPage(f.Text)
        ' This Tag link is the only way the activation, selection and removal handlers pair a form
        ' with its page.
        f.Tag = nuevoTab
        nuevoTab.BackColor = System.Drawing.Color.AliceBlue
        Me.tabs.Add(nuevoTab, nuevoTab.Text)
        Me.TabControl1.TabPages.Add(nuevoTab)
        CargarEstadoControlesForm(f, "")

        f.Show()
    End Sub

    Private Sub RemoveChildForm(ByVal f As Form)
        Try
            GuardarEstadoControlesForm(f, "")
            ' While the flag is set, the selection and activation handlers skip their work, so the
            ' selection shifts caused by removing pages do not activate forms or overwrite the
            ' stored indices.
            EliminandoMDIChild = True

            RemoveHandler f.Closing, AddressOf ChildFormClosing
            Dim indiceQuitado As Integer = TabControl1.TabPages.IndexOf(CType(f.Tag, TabPage))
            tabs.Remove(f.Tag)
            TabControl1.TabPages.Remove(CType(f.Tag, TabPage))
            TabControl1_Resize(Me, System.EventArgs.Empty)
            ' Keeps the remembered index on the same page after the removal. For example, with
            ' tabs 0 to 3, a remembered index of 3 and page 1 removed, the index becomes 2.
            If indiceQuitado <> -1 AndAlso indiceQuitado < UltimoMDIChildActivo Then UltimoMDIChildActivo -= 1
            ' Clamps the index to the new last tab. If no tabs remain, TabCount is 0 and the index
            ' becomes -1, which means no selection.
            If UltimoMDIChildActivo >= TabControl1.TabCount Then UltimoMDIChildActivo = TabControl1.TabCount - 1
            TabControl1.SelectedIndex = UltimoMDIChildActivo
            EliminandoMDIChild = False
            ActualMDIChildActivo = UltimoMDIChildActivo
        Catch
        End Try
    End Sub

#Region "Modulos"
#End Region

#Region "Conexiones SQLServer"
#End Region

#Region "Eventos del Formulario"
    Private Sub frmPrincipal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub

    Private Sub MainForm_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        ' The right-hand panel is shown only when no child form is active.
        If ActiveMdiChild Is Nothing Then
            PanelDerecha.Visible = True
        Else
            PanelDerecha.Visible = False
        End If
        If ActiveMdiChild Is Nothing Then Exit Sub
        ' Children that never went through AddChildForm have no Tag, so they have no tab to
        ' select.
        If ActiveMdiChild.Tag Is Nothing Then Exit Sub
        If Not EliminandoMDIChild Then
            TabControl1.SelectedTab = CType(ActiveMdiChild.Tag, TabPage)
        End If
    End Sub
    Private Sub TabControl1_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles TabControl1.ControlAdded
        ' A new page may add a row of tabs, so the strip height is recalculated.
        TabControl1_Resize(Me, System.EventArgs.Empty)
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Created guards against selection changes that fire while the control is still being
        ' built.
        If TabControl1.SelectedIndex <> -1 AndAlso TabControl1.Created Then
            If Not EliminandoMDIChild Then
                If tabs.Contains(TabControl1.SelectedTab) Then
                    For Each f As Form In Me.MdiChildren
                        If f.Tag Is TabControl1.SelectedTab Then
                            f.Activate()
                            f.WindowState = System.Windows.Forms.FormWindowState.Maximized
                            Exit For
                        End If
                    Next
                    ' Shifts the current index into the previous one before recording the new
                    ' selection. RemoveChildForm falls back to the previous index.
                    UltimoMDIChildActivo = ActualMDIChildActivo
                    ActualMDIChildActivo = Me.TabControl1.SelectedIndex
                End If
            End If
        End If
    End Sub

    Private Sub TabControl1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Resize
        ' Sizes the control to show only the tab strip. For example, an item height of 20 with 2
        ' rows gives a height of 40.
        TabControl1.Height = TabControl1.ItemSize.Height * TabControl1.RowCount
    End Sub

    Public Function GetAvailableName(ByVal Nombre As String) As Boolean
        GetAvailableName = True
        ' With no tabs the loop never runs, so the name counts as available.
        For I As Integer = 0 To TabControl1.TabCount - 1
            If TabControl1.TabPages.Item(I).Text = Nombre Then
                GetAvailableName = False
                Exit For
            End If
        Next
    End Function

    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem

        Dim page As TabPage = TabControl1.TabPages(e.Index)
        Dim r As Rectangle = TabControl1.GetTabRect(e.Index)
        Dim FillBrush As New SolidBrush(SystemColors.Control)
        Dim TextBrush As New SolidBrush(Color.Black)
        Dim SF As New StringFormat()
        SF.Alignment = StringAlignment.Center
        SF.LineAlignment = StringAlignment.Center
        Dim anguloRotacion As Single
        ' The selected tab is drawn white with navy text and grown by 2 pixels on each side so it
        ' stands out.
        If ((e.State And DrawItemState.Selected) <> 0) Then
            FillBrush.Color = Color.White
            TextBrush.Color = Color.Navy
            r.Inflate(2, 2)
        End If

        If TabControl1.Alignment = TabAlignment.Left Or TabControl1.Alignment = TabAlignment.Right Then
            anguloRotacion = 90
            If TabControl1.Alignment = TabAlignment.Left Then
                anguloRotacion = 270
            End If
            ' Side tabs are drawn by rotating about the tab centre, 270 degrees on the left and 90
            ' on the right. The rectangle is then rebuilt around the origin with width and height
            ' swapped. For example, a tab 20 wide and 80 tall at (0,100) has its centre at
            ' (10,140) and becomes (-40,-10,80,20).
            Dim PT As New PointF(r.Left + (r.Width \ 2), r.Top + (r.Height \ 2))
            e.Graphics.TranslateTransform(PT.X, PT.Y)
            e.Graphics.RotateTransform(anguloRotacion)
            r = New Rectangle(-(r.Height \ 2), -(r.Width \ 2), r.Height, r.Width)
        End If


        e.Graphics.FillRectangle(FillBrush, r)
        e.Graphics.DrawString(page.Text, e.Font, TextBrush, r, SF)
        ' Undoes the rotation so the next tab is not drawn with this tab's transform.
        e.Graphics.ResetTransform()

        FillBrush.Dispose()
        TextBrush.Dispose()
        SF.Dispose()

    End Sub

#End Region

#Region "Carga Configuracion Escaner"
    Private Sub CargaConfiguracionEscaner()
        Dim ex As Exception
        ' Only the first row of the Escaner table is used. With no rows, the port is left
        ' untouched.
        If dsLector.Escaner.Rows.Count > 0 Then
            Try
                escaner.PortName = CStr(dsLector.Escaner.Rows(0).Item("Puerto"))
                escaner.BaudRate = CInt(dsLector.Escaner.Rows(0).Item("Velocidad"))
                escaner.DataBits = CInt(dsLector.Escaner.Rows(0).Item("Bits"))

                ' Parity is chosen by the Spanish keyword in upper case. Any other text leaves the
                ' port's current parity.
                Dim cadenaAux As String = dsLector.Escaner.Rows(0).Item("Paridad").ToString.ToUpper
                If cadenaAux = "NINGUNO" Then
                    escaner.Parity = IO.Ports.Parity.None
                ElseIf cadenaAux = "PAR" Then
                    escaner.Parity = IO.Ports.Parity.Even
                ElseIf cadenaAux = "IMPAR" Then
                    escaner.Parity = IO.Ports.Parity.Odd
                ElseIf cadenaAux = "MARCA" Then
                    escaner.Parity = IO.Ports.Parity.Mark
                ElseIf cadenaAux = "ESPACIO" Then
                    escaner.Parity = IO.Ports.Parity.Space
                End If

                ' The stored number is cast directly to the StopBits enumeration value.
                escaner.StopBits = CType(CInt(dsLector.Escaner.Rows(0).Item("BitsParada")), IO.Ports.StopBits)
                ' Any failure, from a bad conversion to an unavailable port, is swallowed and
                ' leaves the port closed.
                escaner.Open()
            Catch ex

            End Try
        End If
    End Sub
#End Region

#Region "Conexiones SQLServer"

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = NombreEmpresa & IIf(VersionDemostrativa, " VERSION DEMOSTRATIVA", "")
        lbStatus.Text = NombreEmpresa
        CargaConfiguracionEscaner()
        Principal = Me
        CargaDatosXDefecto()
        CargarMenu()

        fechaActual = Now.ToShortDateString
        moduloIccat = ValidarPermiso("ICECAT", "", False)
        moduloDiseñoFacturas = ValidarPermiso("INFORMES", "", False)
        ' Both connections are built from the same connection string.
        ConSQL = New SqlConnection(CadenaConexion)
        ConSQL2 = New SqlConnection(CadenaConexion)
        If ValidarPermiso("TPV", "", False) Then
            CargaConfiguracionTPV()

        End If

        tmrImprimir.Enabled = True
        tmrImprimir.Start()
        ' The status timer and update check run only in full editions whose VersionNornelor is 3 or
        ' 4.
        If Not VersionDemostrativa And (VersionNornelor = 3 Or VersionNornelor = 4) Then
            tmrEstado.Enabled = True
            tmrEstado.Start()
            ' The update check runs on its own thread so it does not block the form from loading.
            hilo = New Thread(AddressOf CompruebaActualizaciones)
            hilo.Start()
        End If

        If Not VersionDemostrativa Then
            ' The licence check timer runs in every non-demo edition, whatever VersionNornelor is.
            tmrCompLicencia.Enabled = True
            tmrCompLicencia.Start()
        End If

        If ValidarPermiso("MANTENIMIENTOS", "", False) Then
            ' The notices routine runs on a separate thread, and only for users with the
            ' MANTENIMIENTOS permission.
            hilo3 = New Thread(AddressOf Avisos)
            hilo3.Start()
        End If
    End Sub


#End Region


End Class
