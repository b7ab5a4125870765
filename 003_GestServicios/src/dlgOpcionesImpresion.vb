''' <summary>
''' A dialog that loads print options from the current user's registry, lets the user edit them, and
''' writes them back only when the user accepts. After ShowDialog the caller reads ok: btnAceptar
''' sets it to True, and btnCancelar sets it to False. Two search buttons open dlgBuscador and put
''' the chosen name in a label's Text and its code in the label's Tag. GuardarRegistro does not
''' store those label values.
''' </summary>
Public Class dlgOpcionesImpresion
    Public ok As Boolean

    Private Sub dlgOpcionesImpresion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LeerRegistro()
        ' When VersionNornelor is 4, the options group is hidden, but its controls are still
        ' loaded from the registry.
        If VersionNornelor = 4 Then
            gbOpciones.Visible = False
        End If
    End Sub

    Private Sub chImprimirPrecio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chImprimirPrecio.CheckedChanged
        If chImprimirPrecio.Checked Then
            gbOpcionesPrecio.Visible = True
        Else
            gbOpcionesPrecio.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the key for writing, or creates it if it is missing. Absent values use these defaults:
    ''' Condiciones is empty, ImprimirPrecio, ImprimirCaracteristicas and Imprimir are True, and the
    ''' rest are False.
    ''' </summary>
    Private Sub LeerRegistro()
        Dim regkey As Microsoft.Win32.RegistryKey
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\GestServicios\\OpcionesImpresion", True)

        If regkey Is Nothing Then
            regkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\GestServicios\\OpcionesImpresion")
        End If
        If Not regkey Is Nothing Then

            txtCondiciones.Text = regkey.GetValue("Condiciones", "")
            ' SetValue stores Booleans as text, and VB converts that text back to Boolean on
            ' assignment. Changing this checkbox raises chImprimirPrecio_CheckedChanged, which
            ' syncs the visibility of gbOpcionesPrecio.
            chImprimirPrecio.Checked = regkey.GetValue("ImprimirPrecio", True)
            chImprimirCaracteristicas.Checked = regkey.GetValue("ImprimirCaracteristicas", True)
            chImprimir.Checked = regkey.GetValue("Imprimir", True)
            chEnviarEMail.Checked = regkey.GetValue("EnviarEMail", False)
            chIvaIncluido.Checked = regkey.GetValue("IvaIncluido", False)

            chGuardarDocCliente.Checked = regkey.GetValue("GuardarCliente", False)
            chEnviarPresupuesto.Checked = regkey.GetValue("EnviarPresupuesto", False)
        End If
        regkey.Close()
    End Sub


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ok = True
        ' Saving happens before Close, so the caller finds the stored values already updated.
        GuardarRegistro()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses the same key and value names as LeerRegistro. The chGuardarDocCliente checkbox is
    ''' stored under the name GuardarCliente.
    ''' </summary>
    Private Sub GuardarRegistro()

        Dim regkey As Microsoft.Win32.RegistryKey
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\GestServicios\\OpcionesImpresion", True)

        If regkey Is Nothing Then
            regkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\GestServicios\\OpcionesImpresion")
        End If
        If Not regkey Is Nothing Then
            regkey.SetValue("Condiciones", txtCondiciones.Text)
            regkey.SetValue("ImprimirPrecio", chImprimirPrecio.Checked)
            regkey.SetValue("ImprimirCaracteristicas", chImprimirCaracteristicas.Checked)
            regkey.SetValue("Imprimir", chImprimir.Checked)
            regkey.SetValue("EnviarEMail", chEnviarEMail.Checked)
            regkey.SetValue("GuardarCliente", chGuardarDocCliente.Checked)
            regkey.SetValue("EnviarPresupuesto", chEnviarPresupuesto.Checked)

            regkey.SetValue("IvaIncluido", chIvaIncluido.Checked)
            regkey.Close()
        End If


    End Sub

    Private Sub chIvaIncluido_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIvaIncluido.CheckedChanged

    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = 1
        dlg.ShowDialog()
        ' An empty Codigo means nothing was picked, so the label keeps its previous Text and Tag.
        If dlg.Codigo <> "" Then
            lblNombre.Tag = dlg.Codigo
            lblNombre.Text = dlg.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Fills lblNPresupuesto the same way btnBuscar fills lblNombre, but with a different search
    ''' type and Cargar turned off.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = 28
        dlg.Cargar = False
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            lblNPresupuesto.Text = dlg.Nombre
            lblNPresupuesto.Tag = dlg.Codigo
        End If

    End Sub

    ''' <summary>
    ''' The price textbox and its label are visible only while rbPvpManual is selected.
    ''' </summary>
    Private Sub rbPvpManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPvpManual.CheckedChanged
        If rbPvpManual.Checked Then
            txtPrecio.Visible = True
            Label16.Visible = True
        Else
            txtPrecio.Visible = False
            Label16.Visible = False
        End If
    End Sub
End Class
