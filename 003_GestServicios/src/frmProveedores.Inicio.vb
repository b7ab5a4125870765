' Sets up the suppliers form and maps keyboard shortcuts onto its toolbar actions. On load it
' fills the combos and accounts, hides the orders, delivery-note and invoice tabs the user has no
' permission for, leaves the controls disabled, defaults the date filters to the start of the
' current year, and then runs a search. Each shortcut key runs its action only when the matching
' toolbar button is enabled and visible, so the keyboard obeys the same state and permissions as
' the toolbar.
Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    Private Sub btnCerrar_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmProveedores_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim b As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                b = btnNuevo
                ' The Enabled and Visible check ties the shortcut to the button, so F2 does
                ' nothing while the New button is hidden or disabled.
                If b IsNot Nothing AndAlso (b.Enabled And b.Visible) Then Nuevo()
            Case Keys.F3
                b = btnModificar
                If b IsNot Nothing AndAlso (b.Enabled And b.Visible) Then Modificar()
            Case Keys.Escape
                ' Escape cancels the current edit while Cancel is available; otherwise it closes
                ' the form.
                If btnCancelar.Enabled Then
                    b = btnCancelar
                    If b IsNot Nothing AndAlso (b.Enabled And b.Visible) Then Cancelar()
                Else
                    b = btnCerrar
                    If b IsNot Nothing AndAlso (b.Enabled And b.Visible) Then Me.Close()
                End If
            Case Keys.F4
                b = btnGuardar
                If b IsNot Nothing AndAlso (b.Enabled And b.Visible) Then Guardar()
            Case Keys.F5
                b = btnEliminar
                If b IsNot Nothing AndAlso (b.Enabled And b.Visible) Then Eliminar()
            Case Keys.F6
                b = btnBuscar
                If b IsNot Nothing AndAlso (b.Enabled And b.Visible) Then Buscar()
            Case Keys.Enter
                ' The observations box keeps Enter for new lines, and every other control sends
                ' Enter on through SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    Private Sub frmProveedores_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            ' Marking Enter as handled stops the character from reaching the control, since
            ' KeyDown has already acted on it.
            e.Handled = True
        End If
    End Sub

    Private Sub frmProveedores_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Metemos los distintos valores en el desplegable de tipos
        CargarComboIVA()

        'Cargar las cuentas contables
        CargarCuentas()

        'Metemos los gastos en el combo
        CargarComboGastos()

        'Aplicar los permisos
        AplicarPermisos()

        'Deshabilitar los controles
        Habilitar(False)

        cbMesNoPago.SelectedIndex = 0
        cbFormaPago.SelectedIndex = 0


        chPedSalida.Checked = True
        ' January 1 of the current year, which reads the same whether the culture puts the day or
        ' the month first.
        dtInicioPedSalida.Value = CDate("01/01/" & Now.Year)

        chFechaAlbSalida.Checked = True
        dtInicioAlbSalida.Value = CDate("01/01/" & Now.Year)

        chFechaFraEmitida.Checked = True
        dtInicioFraEmitida.Value = CDate("01/01/" & Now.Year)

        'Buscamos los proveedores
        Buscar()
    End Sub

    Public Sub AplicarPermisos()
        MostrarOcultarTabPage(TabControl1, tpAlbaranes, ValidarPermiso("ALBARANES PROVEEDORES", "", False))
        MostrarOcultarTabPage(TabControl1, tpFacturas, ValidarPermiso("FACTURAS PROVEEDORES", "", False))
        MostrarOcultarTabPage(TabControl1, tpPedidos, ValidarPermiso("PEDIDOS PROVEEDORES", "", False))
    End Sub

End Class
