' Manages the client form's bank-account and delivery-address lists, the payment-method pickers,
' NIF checks, per-field text formatting and the export of the client to the TPV database. The
' account and address lists are ListView tables edited through modal dialogs. Each add or modify
' handler reads the dialog's properties after ShowDialog, rejects a name that another row already
' uses, then writes the subitems in a fixed column order that the modify handlers read back by
' index. Row numbers are two-digit strings derived from the last row, and in the account table a
' LightGreen background marks the default account. SQL is built by concatenation through
' ConsultaSQL, ConsultaSQLTPV and EjecutaSQLTPV, with single quotes doubled in each value taken
' from the form.
Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

#Region "Cuentas Bancarias"

    ''' <summary>
    ''' Edits the first selected account row in place through dlgCuentasBancarias. Column 1 holds
    ''' the name, column 2 the IBAN and column 3 the combined entity-office-DC-account string
    ''' written at the end of this method and by btnAñadirCuenta_Click.
    ''' </summary>
    Private Sub btnModificarCuenta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificarCuenta.Click
        If TablaCuentas.SelectedItems.Count > 0 Then
            Dim dlg As New dlgCuentasBancarias
            dlg.Owner = Me

            dlg.Nombre = TablaCuentas.SelectedItems(0).SubItems(1).Text
            dlg.IBAN = TablaCuentas.SelectedItems(0).SubItems(2).Text
            ' The fixed Mid positions expect the hyphenated layout built below. For
            ' "1234-5678-90-0123456789", Mid(…,1,4) gives "1234", Mid(…,6,4) gives "5678",
            ' Mid(…,11,2) gives "90" and Mid(…,14,10) gives "0123456789".
            dlg.Entidad = Mid(TablaCuentas.SelectedItems(0).SubItems(3).Text, 1, 4)
            dlg.Oficina = Mid(TablaCuentas.SelectedItems(0).SubItems(3).Text, 6, 4)
            dlg.DC = Mid(TablaCuentas.SelectedItems(0).SubItems(3).Text, 11, 2)
            dlg.Cuenta = Mid(TablaCuentas.SelectedItems(0).SubItems(3).Text, 14, 10)
            ' No separate default flag is stored. A row counts as the default account only when
            ' its background is LightGreen.
            dlg.predeterminada = IIf(TablaCuentas.SelectedItems(0).BackColor = Color.LightGreen, True, False)

            dlg.ShowDialog()
            If dlg.Ok Then
                Dim Encontrado As Boolean = False
                Dim i As Integer
                For i = 0 To TablaCuentas.Items.Count - 1
                    ' Rows are compared by name, skipping the row whose number equals the selected
                    ' row's number, so keeping the same name on the edited row is not a duplicate.
                    If TablaCuentas.Items(i).SubItems(1).Text = dlg.Nombre And TablaCuentas.Items(i).Text <> TablaCuentas.SelectedItems(0).Text Then
                        Encontrado = True
                    End If
                Next
                If Encontrado Then
                    MsgBox("Ya existe una cuenta bancaria con el mismo nombre", vbExclamation)
                    ' Leaving here discards everything entered in the dialog. The row keeps its
                    ' previous values and colour.
                    Exit Sub
                End If
                TablaCuentas.SelectedItems(0).SubItems(1).Text = dlg.Nombre
                TablaCuentas.SelectedItems(0).SubItems(2).Text = dlg.IBAN
                ' Rebuilds column 3 in the same hyphenated layout the Mid calls above parse.
                ' Changing the separator or field order here would break the next edit.
                TablaCuentas.SelectedItems(0).SubItems(3).Text = dlg.Entidad & "-" & dlg.Oficina & "-" & dlg.DC & "-" & dlg.Cuenta

                If dlg.predeterminada = True Then
                    ' When the edited account becomes default, every row is set to white, the
                    ' selected one included. The selected row is then painted green, so at most one
                    ' row stays green.
                    For i = 0 To TablaCuentas.Items.Count - 1
                        TablaCuentas.Items(i).BackColor = Color.White
                    Next
                    TablaCuentas.SelectedItems(0).BackColor = Color.LightGreen
                Else
                    ' Unticking the default only whitens this row, so the table can end up with no
                    ' default account.
                    TablaCuentas.SelectedItems(0).BackColor = Color.White
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds an account row after the dialog returns Ok. The row number, the name check and the
    ''' default colour follow the same rules as the modify handler.
    ''' </summary>
    Private Sub btnAñadirCuenta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirCuenta.Click
        Dim dlg As New dlgCuentasBancarias
        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.Ok Then
            Dim NumCuenta As String
            If TablaCuentas.Items.Count = 0 Then
                NumCuenta = "01"
            Else
                ' The next number is the last row's number plus one, not the table's highest. VB
                ' converts the text to a number, so "07" + 1 gives 8, which Format turns into
                ' "08". Past 99 the result grows to three digits, for example "100".
                NumCuenta = Format(TablaCuentas.Items(TablaCuentas.Items.Count - 1).Text + 1, "00")
            End If
            Dim Encontrado As Boolean = False
            ' If the new account is marked default, every existing row loses its green color once
            ' the row is added. The new row is then the only default.
            For i As Integer = 0 To TablaCuentas.Items.Count - 1
                If TablaCuentas.Items(i).SubItems(1).Text = dlg.Nombre Then
                    Encontrado = True
                End If
            Next

            If Encontrado Then
                MsgBox("Ya existe una cuenta bancaria con el mismo nombre", vbExclamation)
                Exit Sub
            End If
            ' Subitems are appended in column order: number, name, IBAN, then the
            ' entity-office-DC-account string.
            TablaCuentas.Items.Add(NumCuenta)
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(dlg.Nombre)
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(dlg.IBAN)
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(dlg.Entidad & "-" & dlg.Oficina & "-" & dlg.DC & "-" & dlg.Cuenta)

            If dlg.predeterminada = True Then
                For i As Integer = 0 To TablaCuentas.Items.Count - 1
                    TablaCuentas.Items(i).BackColor = Color.White
                Next
                TablaCuentas.Items(TablaCuentas.Items.Count - 1).BackColor = Color.LightGreen
            Else
                TablaCuentas.Items(TablaCuentas.Items.Count - 1).BackColor = Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' Only the first selected row is removed. Nothing renumbers the rows, so later additions
    ''' continue from the last row's number.
    ''' </summary>
    Private Sub btnEliminarCuenta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarCuenta.Click
        If TablaCuentas.SelectedItems.Count > 0 Then
            TablaCuentas.Items.RemoveAt(TablaCuentas.SelectedItems(0).Index)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' dlgBuscador returns an empty Codigo when nothing was chosen. In that case both payment
    ''' labels keep their current values.
    ''' </summary>
    Private Sub btnBuscarFPago_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = TipoBuscador.FormasPago
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            lbNFPago.Text = dlg.Codigo
            lbFPago.Text = dlg.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Opens dlgFpago with Origen set to True. The chosen payment code and description are copied
    ''' into the same two labels used by the search button.
    ''' </summary>
    Private Sub btnFPago_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim dlg As New dlgFpago
        dlg.Origen = True
        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.Ok Then
            lbNFPago.Text = dlg.FPago
            lbFPago.Text = dlg.Descripcion
        End If
    End Sub

    ''' <summary>
    ''' Runs no check while btnGuardar is disabled. Otherwise it first looks for another client (a
    ''' different NCliente) with the same NIF, and then validates the NIF format.
    ''' </summary>
    Private Sub txtNIF_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNIF.LostFocus
        If btnGuardar.Enabled = False Then
            Exit Sub
        End If
        If txtNIF.Text <> "" Then
            Dim rs As DataSet
            ' Excludes the current client's own code, so re-entering its saved NIF is not reported
            ' as a duplicate.
            Call ConsultaSQL("SELECT * FROM Clientes WHERE NIF='" & Replace(txtNIF.Text, "'", "''") & "' AND NCliente<>'" & Replace(txtCodigo.Text, "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este N.I.F./C.I.F. para otro cliente", vbExclamation)
                txtNIF.Focus()
                ' Leaving after a duplicate skips the format check. Focus is sent back to txtNIF.
                Exit Sub
            End If
        End If

        Try
            ' The format check also runs on an empty NIF, because only the duplicate lookup is
            ' guarded by the emptiness test.
            If Not ComprobarDocumento(txtNIF.Text) Then
                If MsgBox("El formato del N.I.F./C.I.F. introducido no es correcto ¿Desea continuar de todos modos?", vbCritical + vbQuestion + vbYesNo) = vbNo Then
                    txtNIF.Focus()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' An exception from ComprobarDocumento is handled exactly like an invalid format: the
            ' user can accept the value or go back to the field.
            If MsgBox("El formato del N.I.F./C.I.F. introducido no es correcto ¿Desea continuar de todos modos?", vbCritical + vbQuestion + vbYesNo) = vbNo Then
                txtNIF.Focus()
                Exit Sub
            End If
        End Try
    End Sub

    Private Sub txtNIF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNIF.TextChanged
        ' Each TextChanged handler passes its box to FormatoTextBox with a numeric mode. Text
        ' fields use 55. Code and payment-day fields use 1. Risk and discount fields use 5.
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub


    Private Sub txtDireccion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDireccion.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCPostal.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPoblacion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPoblacion.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtProvincia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProvincia.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPais_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPais.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono2.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtWeb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeb.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEMail.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodContable_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodContable.TextChanged
        Call FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCodNorma_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodNorma.TextChanged
        Call FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it only runs if it is attached to an event elsewhere.
    ''' </summary>
    Private Sub txtObservacionesAlbaranes_TextChanged(sender As Object, e As EventArgs)
        Call FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtObservacionesFacturas_TextChanged(sender As Object, e As EventArgs)
        Call FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Index 0 hides every payment-detail control: the payment labels and buttons, the month combo,
    ''' the three day boxes and their labels. Any other index shows them all.
    ''' </summary>
    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        If cbFormaPago.SelectedIndex = 0 Then
            lbNFPago.Visible = False
            lbFPago.Visible = False
            btnFPago.Visible = False
            btnBuscarFPago.Visible = False
            cbMesNoPago.Visible = False
            txtDiaPago1.Visible = False
            txtDiaPago2.Visible = False
            txtDiaPago3.Visible = False
            Label27.Visible = False
            Label28.Visible = False
            Label29.Visible = False
            Label30.Visible = False

        Else
            lbNFPago.Visible = True
            lbFPago.Visible = True
            btnFPago.Visible = True
            btnBuscarFPago.Visible = True
            cbMesNoPago.Visible = True
            txtDiaPago1.Visible = True
            txtDiaPago2.Visible = True
            txtDiaPago3.Visible = True
            Label27.Visible = True
            Label28.Visible = True
            Label29.Visible = True
            Label30.Visible = True
        End If
    End Sub

    Private Sub txtDiaPago1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiaPago1.TextChanged
        Call FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDiaPago2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiaPago2.TextChanged
        Call FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDiaPago3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiaPago3.TextChanged
        Call FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtRiesgoMaximo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRiesgoMaximo.TextChanged
        Call FormatoTextBox(sender, 5)
    End Sub

    ''' <summary>
    ''' Edits the first selected delivery address. The dialog's fields map to subitems 1 to 7 in the
    ''' same order that btnAñadirDireccion_Click appends them.
    ''' </summary>
    Private Sub btnModificarDireccion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificarDireccion.Click
        If ListaDirecciones.SelectedItems.Count > 0 Then
            Dim dlg As New dlgAñadirDireccion

            dlg.Nombre = ListaDirecciones.SelectedItems(0).SubItems(1).Text
            dlg.Direccion = ListaDirecciones.SelectedItems(0).SubItems(2).Text
            dlg.CodPostal = ListaDirecciones.SelectedItems(0).SubItems(3).Text
            dlg.Poblacion = ListaDirecciones.SelectedItems(0).SubItems(4).Text
            dlg.Provincia = ListaDirecciones.SelectedItems(0).SubItems(5).Text
            dlg.Pais = ListaDirecciones.SelectedItems(0).SubItems(6).Text
            dlg.Observaciones = ListaDirecciones.SelectedItems(0).SubItems(7).Text

            dlg.Owner = Me
            dlg.ShowDialog()
            If dlg.Ok Then
                Dim NumDireccion As String
                If ListaDirecciones.Items.Count = 0 Then
                    NumDireccion = "01"
                Else
                    NumDireccion = Format(ListaDirecciones.Items(ListaDirecciones.Items.Count - 1).Text + 1, "00")
                End If
                Dim Encontrado As Boolean = False
                For i As Integer = 0 To ListaDirecciones.Items.Count - 1
                    ' As with accounts, the row with the selected row's own number is skipped, and
                    ' the loop stops at the first other row with the same name.
                    If ListaDirecciones.Items(i).SubItems(1).Text = dlg.Nombre And ListaDirecciones.Items(i).Text <> ListaDirecciones.SelectedItems(0).Text Then
                        Encontrado = True
                        Exit For
                    End If
                Next

                If Encontrado Then
                    MsgBox("Ya existe esta direccion de entrega", vbExclamation)
                    ' A duplicate name leaves the row unchanged and drops the dialog's edits.
                    Exit Sub
                End If
                ListaDirecciones.SelectedItems(0).SubItems(1).Text = dlg.Nombre
                ListaDirecciones.SelectedItems(0).SubItems(2).Text = dlg.Direccion
                ListaDirecciones.SelectedItems(0).SubItems(3).Text = dlg.CodPostal
                ListaDirecciones.SelectedItems(0).SubItems(4).Text = dlg.Poblacion
                ListaDirecciones.SelectedItems(0).SubItems(5).Text = dlg.Provincia
                ListaDirecciones.SelectedItems(0).SubItems(6).Text = dlg.Pais
                ListaDirecciones.SelectedItems(0).SubItems(7).Text = dlg.Observaciones
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts the dialog with empty fields and appends a new address row only when it returns Ok
    ''' and its name is not already in the list.
    ''' </summary>
    Private Sub btnAñadirDireccion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirDireccion.Click
        Dim dlg As New dlgAñadirDireccion
        dlg.Nombre = ""
        dlg.Direccion = ""
        dlg.CodPostal = ""
        dlg.Poblacion = ""
        dlg.Provincia = ""
        dlg.Pais = ""
        dlg.Observaciones = ""

        dlg.ShowDialog()
        If dlg.Ok Then
            Dim NumDireccion As String
            If ListaDirecciones.Items.Count = 0 Then
                NumDireccion = "01"
            Else
                ' CInt converts the last row's number text before adding one. A list whose last
                ' row text is not numeric raises an error here.
                NumDireccion = Format(CInt(ListaDirecciones.Items(ListaDirecciones.Items.Count - 1).Text) + 1, "00")
            End If

            Dim Encontrado As Boolean = False
            For i As Integer = 0 To ListaDirecciones.Items.Count - 1
                If ListaDirecciones.Items(i).SubItems(1).Text = dlg.Nombre Then
                    Encontrado = True
                    Exit For
                End If
            Next
            If Encontrado Then
                MsgBox("Ya existe esta direccion de entrega", vbExclamation)
                Exit Sub
            End If
            ' The address row stores the number first, then name, address, postal code, town,
            ' province, country and notes, matching the indexes read by the modify handler.
            ListaDirecciones.Items.Add(NumDireccion)
            ListaDirecciones.Items(ListaDirecciones.Items.Count - 1).SubItems.Add(dlg.Nombre)
            ListaDirecciones.Items(ListaDirecciones.Items.Count - 1).SubItems.Add(dlg.Direccion)
            ListaDirecciones.Items(ListaDirecciones.Items.Count - 1).SubItems.Add(dlg.CodPostal)
            ListaDirecciones.Items(ListaDirecciones.Items.Count - 1).SubItems.Add(dlg.Poblacion)
            ListaDirecciones.Items(ListaDirecciones.Items.Count - 1).SubItems.Add(dlg.Provincia)
            ListaDirecciones.Items(ListaDirecciones.Items.Count - 1).SubItems.Add(dlg.Pais)
            ListaDirecciones.Items(ListaDirecciones.Items.Count - 1).SubItems.Add(dlg.Observaciones)
        End If
    End Sub

    ''' <summary>
    ''' Removes every selected address. Each pass deletes SelectedItems(0), and the removed row
    ''' leaves the selection, so the next selected row becomes index 0. With rows 2 and 5 selected,
    ''' the first pass removes row 2, and the former row 5, now index 4, is removed on the second
    ''' pass.
    ''' </summary>
    Private Sub btnEliminarDireccion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarDireccion.Click
        If ListaDirecciones.SelectedItems.Count > 0 Then
            For i As Integer = 0 To ListaDirecciones.SelectedItems.Count - 1
                ListaDirecciones.Items.RemoveAt(ListaDirecciones.SelectedItems(0).Index)
            Next
        End If
    End Sub

    Private Sub txtDto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDto.TextChanged
        Call FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtPorc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 5)
    End Sub

    Private Sub cbRepresentante_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtNomComercial_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomComercial.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Checking the box shows opPVP and selects it. Unchecking only hides it and leaves its Checked
    ''' state as it was.
    ''' </summary>
    Private Sub chValorados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chValorados.CheckedChanged
        If chValorados.Checked Then
            opPVP.Visible = True
            opPVP.Checked = True
        Else
            opPVP.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Exports the current client to the TPV database after confirmation. The client must exist
    ''' locally under its full code, but in the TPV it is looked up and written under the last five
    ''' characters of the code, so "00012345" becomes "12345".
    ''' </summary>
    Private Sub btnEnviarTPV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnviarTPV.Click
        Dim rs As New DataSet

        If MsgBox("Se va ha exportar el cliente al tpv, ¿desea continuar?", vbYesNo) = vbNo Then
            Exit Sub
        End If

        ConsultaSQL("Select * from Clientes Where NCliente='" & Replace(txtCodigo.Text, "'", "''") & "'", rs)
        If rs.Tables(0).Rows.Count <= 0 Then
            MsgBox("Debe seleccionar un cliente valido para poder traspasarlo.", vbExclamation)
            Exit Sub
        End If

        ' rs is reused, so from here on it holds the TPV query result and no longer the local
        ' client row.
        Call ConsultaSQLTPV("Select * from Clientes Where NCliente='" & Replace(Microsoft.VisualBasic.Right(txtCodigo.Text, 5), "'", "''") & "'", rs)
        If rs.Tables(0).Rows.Count > 0 Then
            If MsgBox("El cliente " & Microsoft.VisualBasic.Right(txtCodigo.Text, 5) & " - " & ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "") & " ya existe en el tpv, si continua se eliminará,¿Desea continuar?", vbYesNo) = vbNo Then
                Exit Sub
            End If
            ' Both branches export. The only difference is the extra warning when the TPV already
            ' has that number.
            Call EnviarATPV(Microsoft.VisualBasic.Right(txtCodigo.Text, 5))
        Else
            Call EnviarATPV(Microsoft.VisualBasic.Right(txtCodigo.Text, 5))
        End If
    End Sub

    ''' <summary>
    ''' Replaces the TPV client by deleting any row with this NCliente and then inserting a new one.
    ''' The values come from the form's text boxes, not from the saved database row, so unsaved
    ''' edits are exported too.
    ''' </summary>
    Private Sub EnviarATPV(ByVal NCliente As String)
        Call EjecutaSQLTPV("Delete Clientes Where NCliente='" & Replace(NCliente, "'", "''") & "'")


        ' Only identity, address, contact and NIF fields are filled. Codigo, the delivery-address
        ' fields, CPago, the bank fields and ObsCliente are sent empty, and FPago and Descuento
        ' are sent as '0'.
        Call EjecutaSQLTPV("INSERT INTO Clientes(NCliente,Nombre,Codigo,Direccion,CPostal,CIF,Poblacion,Provincia," & _
                                "Pais,Telefono,Fax,EMail,Web,DireccionE,PoblacionE,ProvinciaE,PaisE,FPago,CPago,Entidad,Oficina,DC,Cuenta,ObsCliente,Descuento) " & _
                                "VALUES('" & Replace(NCliente, "'", "''") & "','" & Replace(txtNombre.Text, "'", "''") & _
                                "','','" & Replace(txtDireccion.Text, "'", "''") & "','" & Replace(txtCPostal.Text, "'", "''") & "','" & Replace(txtNIF.Text, "'", "''") & "','" & Replace(txtPoblacion.Text, "'", "''") & "','" & _
                                Replace(txtProvincia.Text, "'", "''") & "','" & Replace(txtPais.Text, "'", "''") & "','" & Replace(txtTelefono.Text, "'", "''") & _
                                "','" & Replace(txtFax.Text, "'", "''") & "','" & Replace(txtEMail.Text, "'", "''") & "','" & Replace(txtWeb.Text, "'", "''") & "','','','','','0','','','','','','','0')")

        ' The success message is shown once both EjecutaSQLTPV calls return.
        MsgBox("Importación finalizada correctamente", vbInformation)
    End Sub


    Private Sub ToolStripSeparator2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSeparator2.Click

    End Sub

    Private Sub txtDtoProntoPago_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDtoProntoPago.TextChanged
        Call FormatoTextBox(sender, 5)
    End Sub

    ''' <summary>
    ''' Reloads the discount-group combo whether or not the dialog ended with Ok, so groups changed
    ''' inside the dialog show up even after a cancel. Only on Ok is the combo text set to "NGrupo -
    ''' Nombre".
    ''' </summary>
    Private Sub btnGrupos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGrupos.Click
        Dim dlg As New dlgGruposDescuentos
        dlg.Owner = Me
        dlg.ShowDialog()
        CargarComboDescuentos()
        If dlg.Ok Then
            cbGrupoDescuento.Text = dlg.NGrupo & " - " & dlg.Nombre
        End If
    End Sub


End Class
