' Drives the supplier form: finding and stepping through suppliers, editing their contact list,
' showing their follow-up log, picking payment, bank and expense settings, and opening linked
' orders, delivery notes and invoices. Buscar, btnAnterior and btnSiguiente all end the same way,
' passing the chosen supplier code to CargarProveedor, CargarContactos and CargarSeguimiento in
' that order. Contact add, edit, delete and default changes only touch ListaContactos, so the list
' is the working copy of the contacts until it is saved elsewhere. Each filter checkbox and date
' picker reloads its own document list, and each double-click reuses its view button through
' PerformClick.
Imports TextBoxConFormatoVB
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing

Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the lookup dialog and, when it returns a non-empty Codigo, enables editing and
    ''' deletion and loads all three views for that supplier. An empty Codigo leaves the form as it
    ''' was.
    ''' </summary>
    Private Sub Buscar()
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = 2
        Buscador.VerBajas = True
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
            CargarProveedor(Buscador.Codigo)
            CargarContactos(Buscador.Codigo)
            CargarSeguimiento(Buscador.Codigo)
        End If
    End Sub

    ''' <summary>
    ''' Steps to the previous supplier: the query keeps codes below the current one, sorted
    ''' descending, so the first row is the nearest lower code. With nothing loaded or no lower
    ''' code, the form is left untouched.
    ''' </summary>
    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        Dim ds As DataSet
        If txtCodigo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor<'" & Replace(txtCodigo.Text, "'", "''") & "' ORDER BY NProveedor DESC", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' Limpiar runs before loading so no fields from the previous supplier remain on
                ' screen.
                Limpiar()
                CargarProveedor(ds.Tables(0).Rows(0).Item("NProveedor"))
                CargarContactos(ds.Tables(0).Rows(0).Item("NProveedor"))
                CargarSeguimiento(ds.Tables(0).Rows(0).Item("NProveedor"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ListaContactos from the database: the item text is NContacto and subitems 1 to 5
    ''' are Nombre, Cargo, Telefono, Fax and EMail. The contact edit handlers read these positions
    ''' by index, so the column order here must stay in step with them.
    ''' </summary>
    Private Sub CargarContactos(ByVal NProveedor As String)
        Dim ds As DataSet

        ListaContactos.Items.Clear()

        'Cargamos los contactos
        ConsultaSQL("SELECT NContacto,Nombre,Cargo,Telefono,Fax,EMail,PorDefecto FROM ContactosProveedor WHERE NProveedor='" & Replace(NProveedor, "'", "''") & "'", ds)
        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            ListaContactos.Items.Add(dr.Item("NContacto"))
            ' Each column passes through ExtraeCampo with an empty-string second argument before
            ' it becomes subitem text.
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Nombre"), ""))
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Cargo"), ""))
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Telefono"), ""))
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Fax"), ""))
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("EMail"), ""))
            ' The default contact is marked only by a light green background, the same marker
            ' btnPorDefecto_Click sets.
            If ExtraeCampo(dr.Item("PorDefecto"), False) = True Then
                ListaContactos.Items(ListaContactos.Items.Count - 1).BackColor = Color.LightGreen
            End If
        Next

    End Sub

    ''' <summary>
    ''' Mirror of btnAnterior_Click: codes above the current one, sorted ascending, so the first row
    ''' is the nearest higher code.
    ''' </summary>
    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        Dim ds As DataSet
        If txtCodigo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor>'" & Replace(txtCodigo.Text, "'", "''") & "' ORDER BY NProveedor", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Limpiar()
                CargarProveedor(ds.Tables(0).Rows(0).Item("NProveedor"))
                CargarContactos(ds.Tables(0).Rows(0).Item("NProveedor"))
                CargarSeguimiento(ds.Tables(0).Rows(0).Item("NProveedor"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the follow-up list for one supplier. Because the parameter is an Integer, comparing
    ''' it with Nothing means comparing with 0, so the follow-up bar is hidden only for code 0. The
    ''' editor fields are cleared before the list is rebuilt.
    ''' </summary>
    Private Sub CargarSeguimiento(ByVal NProveedor As Integer)
        Dim ds As DataSet
        If NProveedor <> Nothing Then
            BarraSeguimiento.Visible = True
        Else
            BarraSeguimiento.Visible = False
        End If

        LimpiarSeguimiento()

        'Cargamos el seguimiento
        ConsultaSQL("SELECT * FROM SeguimientoProveedores WHERE NProveedor='" & NProveedor & "' ORDER BY Fecha", ds)
        TablaSeguimiento.Items.Clear()
        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            ' Each entry shows its date to the minute. The row's Indice goes into Tag, and
            ' TablaSeguimiento_SelectedIndexChanged later passes it to CargarDetalleSeguimiento.
            TablaSeguimiento.Items.Add(Format(dr.Item("Fecha"), "dd/MM/yyyy HH:mm"))
            TablaSeguimiento.Items(TablaSeguimiento.Items.Count - 1).Tag = ExtraeCampo(dr.Item("Indice"), "")
            TablaSeguimiento.Items(TablaSeguimiento.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Asunto"), ""))
        Next

    End Sub

    ''' <summary>
    ''' Resets the follow-up editor: the date comes from obtenerfechaservidor, and the subject, body
    ''' and attachment list are emptied. It runs both on reload and when the follow-up selection is
    ''' cleared.
    ''' </summary>
    Private Sub LimpiarSeguimiento()
        dtFecha.Value = obtenerfechaservidor()
        txtAsunto.Text = ""
        rtbDoc.Text = ""
        TablaAdjuntos.Items.Clear()
    End Sub

    Private Sub txtNIF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNIF.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDireccion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDireccion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCPostal.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPoblacion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPoblacion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtProvincia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProvincia.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPais_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPais.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono2.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtWeb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeb.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEMail.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' The accounting code box is the only one here given 1; every other text box gets 55.
    ''' </summary>
    Private Sub txtCodContable_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodContable.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    Private Sub txtObservacionesAlbaranes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservacionesFacturas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Index 0 of cbFormaPago hides every control for the payment method and payment days; any
    ''' other index shows them all again.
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

    ''' <summary>
    ''' Uses the same lookup dialog as Buscar with a different TipoBuscador. Only a non-empty Codigo
    ''' replaces the shown payment method code and name.
    ''' </summary>
    Private Sub btnBuscarFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = 8
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            lbNFPago.Text = Buscador.Codigo
            lbFPago.Text = Buscador.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Alternative to the lookup: opens the payment-method dialog and copies its FPago and
    ''' Descripcion only when it reports Ok.
    ''' </summary>
    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim Fp As New dlgFpago
        Fp.Origen = True
        Fp.Owner = Me
        Fp.ShowDialog()
        If Fp.Ok = True Then
            lbNFPago.Text = Fp.FPago
            lbFPago.Text = Fp.Descripcion
        End If
    End Sub

    ''' <summary>
    ''' CargarCuentas runs whether or not the dialog reports Ok, so accounts changed inside the
    ''' dialog appear in cbCuentas. Only an Ok result then sets the selected account by name.
    ''' </summary>
    Private Sub btnCuentas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCuentas.Click
        Dim EntBank As New dlgEntidadesBancarias
        EntBank.Owner = Me
        EntBank.Origen = True
        EntBank.ShowDialog()
        CargarCuentas()
        If EntBank.Ok = True Then cbCuentas.Text = EntBank.Nombre
    End Sub

    ''' <summary>
    ''' Edits the first selected contact in place. The dialog is pre-filled from subitems 1 to 5,
    ''' and the changes are written back only if the dialog reports Ok and the new name does not
    ''' belong to another contact.
    ''' </summary>
    Private Sub btnModificarContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarContacto.Click
        If ListaContactos.SelectedItems.Count > 0 Then
            'Creamos un objeto de tipo dlgAñadirContacto, le asignamos los valores y lo mostramos
            Dim AñadirContacto As New dlgAñadirContacto
            AñadirContacto.Nombre = ListaContactos.SelectedItems(0).SubItems(1).Text
            AñadirContacto.Dpto = ListaContactos.SelectedItems(0).SubItems(2).Text
            AñadirContacto.Telefonos = ListaContactos.SelectedItems(0).SubItems(3).Text
            AñadirContacto.Fax = ListaContactos.SelectedItems(0).SubItems(4).Text
            AñadirContacto.EMail = ListaContactos.SelectedItems(0).SubItems(5).Text

            AñadirContacto.Owner = Me
            AñadirContacto.ShowDialog()

            If AñadirContacto.Ok = True Then
                Dim IndiceContacto As String
                If ListaContactos.Items.Count = 0 Then
                    IndiceContacto = "01"
                Else
                    IndiceContacto = Format(ListaContactos.Items(ListaContactos.Items.Count - 1).Text + 1, "00")
                End If

                'Si no hay ningún contacto con el mismo nombre lo añadimos
                Dim NombreRepetido As Boolean = False
                Dim i As Integer
                For i = 0 To ListaContactos.Items.Count - 1
                    ' The selected contact is skipped by comparing NContacto, so keeping its own
                    ' unchanged name does not count as a duplicate.
                    If ListaContactos.Items(i).SubItems(1).Text = AñadirContacto.Nombre And ListaContactos.Items(i).Text <> ListaContactos.SelectedItems(0).Text Then
                        NombreRepetido = True
                        Exit For
                    End If
                Next

                If NombreRepetido = True Then
                    MsgBox("Ya existe este contacto", MsgBoxStyle.Exclamation)
                Else
                    ListaContactos.SelectedItems(0).SubItems(1).Text = AñadirContacto.Nombre
                    ListaContactos.SelectedItems(0).SubItems(2).Text = AñadirContacto.Dpto
                    ListaContactos.SelectedItems(0).SubItems(3).Text = AñadirContacto.Telefonos
                    ListaContactos.SelectedItems(0).SubItems(4).Text = AñadirContacto.Fax
                    ListaContactos.SelectedItems(0).SubItems(5).Text = AñadirContacto.EMail
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a new contact row after the dialog reports Ok. The new number is one more than the
    ''' number of the last row in the list, padded to two digits: last "07" gives "08", last "09"
    ''' gives "10", and an empty list starts at "01".
    ''' </summary>
    Private Sub btnAñadirContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirContacto.Click
        'Creamos un objeto de tipo dlgAñadirContacto, le asignamos los valores y lo mostramos
        Dim AñadirContacto As New dlgAñadirContacto
        AñadirContacto.Nombre = ""
        AñadirContacto.Dpto = ""
        AñadirContacto.Telefonos = ""
        AñadirContacto.Fax = ""
        AñadirContacto.EMail = ""
        AñadirContacto.ShowDialog()

        If AñadirContacto.Ok = True Then
            Dim IndiceContacto As String
            If ListaContactos.Items.Count = 0 Then
                IndiceContacto = "01"
            Else
                IndiceContacto = Format((CInt(ListaContactos.Items(ListaContactos.Items.Count - 1).Text) + 1), "00")
            End If

            'Si no hay ningún contacto con el mismo nombre lo añadimos
            Dim NombreRepetido As Boolean = False
            Dim i As Integer
            For i = 0 To ListaContactos.Items.Count - 1
                ' Names must match exactly to count as a duplicate. On a duplicate nothing is
                ' added and a warning is shown.
                If ListaContactos.Items(i).SubItems(1).Text = AñadirContacto.Nombre Then
                    NombreRepetido = True
                    Exit For
                End If
            Next

            If NombreRepetido = True Then
                MsgBox("Ya existe este nombre de contacto", MsgBoxStyle.Exclamation)
            Else
                ListaContactos.Items.Add(IndiceContacto)
                ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(AñadirContacto.Nombre)
                ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(AñadirContacto.Dpto)
                ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(AñadirContacto.Telefonos)
                ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(AñadirContacto.Fax)
                ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(AñadirContacto.EMail)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The loop count is fixed at the start, and each pass removes whichever item is currently
    ''' first in SelectedItems, because removing an item also drops it from SelectedItems. With
    ''' three selected items, three passes remove all three.
    ''' </summary>
    Private Sub btnEliminarContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarContacto.Click
        If ListaContactos.SelectedItems.Count > 0 Then
            Dim i As Integer
            For i = 0 To ListaContactos.SelectedItems.Count - 1
                ListaContactos.Items.RemoveAt(ListaContactos.SelectedItems(0).Index)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The combo is reloaded after the dialog closes, whatever its result. On Ok the text is built
    ''' as "subcuenta - Nombre", matching the item format from CargarComboGastos.
    ''' </summary>
    Private Sub btnTiposGastos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiposGastos.Click
        Dim TGas As New dlgTiposGastos
        TGas.Origen = True
        TGas.Owner = Me
        TGas.ShowDialog()
        CargarComboGastos()
        If TGas.Ok = True Then cbTipoGasto.Text = TGas.subcuenta & " - " & TGas.Nombre
    End Sub

    ''' <summary>
    ''' Fills cbTipoGasto with "&lt;NINGUNO&gt;" followed by one "Subcuenta - Nombre" entry per
    ''' expense type, sorted by name. Because "&lt;NINGUNO&gt;" is always added, the final check
    ''' always passes and the combo starts on that entry.
    ''' </summary>
    Private Sub CargarComboGastos()
        Dim ds As DataSet
        cbTipoGasto.Items.Clear()

        ConsultaSQL("SELECT * FROM TiposGastos ORDER BY Nombre", ds)

        cbTipoGasto.Items.Add("<NINGUNO>")
        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            cbTipoGasto.Items.Add(ExtraeCampo(dr.Item("Subcuenta"), "") & " - " & dr.Item("Nombre"))
        Next
        If cbTipoGasto.Items.Count > 0 Then cbTipoGasto.SelectedIndex = 0

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Whatever RellenaCombo returns becomes e.Handled; when it returns True, the combo's own
    ''' handling of the key is suppressed.
    ''' </summary>
    Private Sub cbTipoGasto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbTipoGasto.KeyPress
        e.Handled = RellenaCombo(cbTipoGasto, Asc(e.KeyChar))
    End Sub

    ''' <summary>
    ''' Acts only when exactly one contact is selected. Every row is reset to white first, so at
    ''' most one row stays green as the default.
    ''' </summary>
    Private Sub btnPorDefecto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPorDefecto.Click
        If ListaContactos.SelectedItems.Count = 1 Then
            'Debemos quitar el color a los demás

            Dim i As Integer
            For i = 0 To ListaContactos.Items.Count - 1
                ListaContactos.Items(i).BackColor = Color.White
            Next

            ListaContactos.SelectedItems(0).BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' The date filter panel follows the checkbox, and the entry delivery-note list is reloaded on
    ''' every toggle, as it is on each change of either date.
    ''' </summary>
    Private Sub chFechaAlbSalida_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaAlbSalida.CheckedChanged
        If chFechaAlbSalida.Checked = True Then
            PanelFiltroAlbaran.Visible = True
        Else
            PanelFiltroAlbaran.Visible = False
        End If
        CargarAlbEntrada()
    End Sub

    Private Sub dtInicioAlbSalida_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioAlbSalida.ValueChanged
        CargarAlbEntrada()
    End Sub

    Private Sub dtFinAlbSalida_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFinAlbSalida.ValueChanged
        CargarAlbEntrada()
    End Sub

    ''' <summary>
    ''' Opens the first selected delivery note in a detail form. Archivado is read from the note's
    ''' row, and Facturado is True when NFactura is non-empty. If no row matches, both keep the
    ''' form's own values.
    ''' </summary>
    Private Sub btnVerAlbSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbSalida.Click
        If TablaAlbSalida.SelectedItems.Count > 0 Then
            Dim DetAlb As New frmDetalleAlbaranEntrada
            DetAlb.NAlbaran = TablaAlbSalida.SelectedItems(0).Text
            Dim ds As New DataSet
            ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Replace(TablaAlbSalida.SelectedItems(0).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                DetAlb.Archivado = ExtraeCampo(ds.Tables(0).Rows(0).Item("Archivado"), False)
                DetAlb.Facturado = IIf(ExtraeCampo(ds.Tables(0).Rows(0).Item("NFactura"), "") = "", False, True)
            End If
            Principal.AbrirForm(DetAlb, "Alb. Ent. " & DetAlb.NAlbaran)
        End If
    End Sub

    Private Sub chFechaFraEmitida_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaFraEmitida.CheckedChanged
        If chFechaFraEmitida.Checked = True Then
            PanelFiltroFactura.Visible = True
        Else
            PanelFiltroFactura.Visible = False
        End If
        CargarFraEntrada()
    End Sub

    Private Sub dtInicioFraEmitida_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioFraEmitida.ValueChanged
        CargarFraEntrada()
    End Sub

    Private Sub dtFinFraEmitida_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFinFraEmitida.ValueChanged
        CargarFraEntrada()
    End Sub

    ''' <summary>
    ''' Opens the first selected supplier invoice. The detail form is marked as archived when either
    ''' the Archivado or the Contabilizada flag is set.
    ''' </summary>
    Private Sub btnVerFraEmitida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerFraEmitida.Click
        If TablaFraEmitida.SelectedItems.Count > 0 Then
            Dim DetAlb As New frmDetalleFacturaProveedor
            DetAlb.NFactura = TablaFraEmitida.SelectedItems(0).Text
            Dim ds As New DataSet
            ConsultaSQL("SELECT * FROM FacturasProveedor WHERE NFactura='" & Replace(TablaFraEmitida.SelectedItems(0).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then DetAlb.Archivado = (ExtraeCampo(ds.Tables(0).Rows(0).Item("Archivado"), False) Or ExtraeCampo(ds.Tables(0).Rows(0).Item("Contabilizada"), False))
            Principal.AbrirForm(DetAlb, "Fact. Ent. " & DetAlb.NFactura & "")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the delivery-note filter: panel visibility follows the checkbox, and the
    ''' order list reloads on every toggle or date change.
    ''' </summary>
    Private Sub chPedSalida_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chPedSalida.CheckedChanged
        If chPedSalida.Checked = True Then
            PanelFiltroPedido.Visible = True
        Else
            PanelFiltroPedido.Visible = False
        End If
        CargarPedEntrada()
    End Sub

    Private Sub dtInicioPedSalida_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioPedSalida.ValueChanged
        CargarPedEntrada()
    End Sub

    Private Sub dtFinPedSalida_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFinPedSalida.ValueChanged
        CargarPedEntrada()
    End Sub

    ''' <summary>
    ''' Exits when no order is selected. Otherwise it opens the order's detail form with Archivado
    ''' taken from its row when one exists.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerPedido.Click
        If TablaPedSalida.SelectedItems.Count <= 0 Then Exit Sub

        Dim DetPed As New frmDetallePedidoEntrada
        DetPed.NPedido = TablaPedSalida.SelectedItems(0).Text
        Dim ds As DataSet
        ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido='" & Replace(TablaPedSalida.SelectedItems(0).Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            DetPed.Archivado = ExtraeCampo(ds.Tables(0).Rows(0).Item("Archivado"), False)
        End If

        Principal.AbrirForm(DetPed, "Ped. Ent. " & TablaPedSalida.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' The double-click handlers go through PerformClick, so they follow exactly the same checks as
    ''' the view buttons.
    ''' </summary>
    Private Sub TablaPedSalida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaPedSalida.DoubleClick
        btnVerPedido.PerformClick()
    End Sub

    Private Sub TablaPedSalida_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaPedSalida.SelectedIndexChanged

    End Sub

    Private Sub TablaAlbSalida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaAlbSalida.DoubleClick
        btnVerAlbSalida.PerformClick()
    End Sub

    Private Sub TablaFraEmitida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaFraEmitida.DoubleClick
        btnVerFraEmitida.PerformClick()
    End Sub

    Private Sub btnMailing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMailing.Click
        Dim Mailing As New dlgCorreo
        Mailing.Owner = Me
        Mailing.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the import dialog with tipo set to 1 and does not reload anything afterwards.
    ''' </summary>
    Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click
        Dim IClientes As New dlgImportacionClientes
        IClientes.Owner = Me
        IClientes.tipo = 1
        IClientes.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads the selected entry's detail using the supplier number in lbNProveedor and the Indice
    ''' kept in the item's Tag. The event also fires when the selection is cleared, which resets the
    ''' editor instead.
    ''' </summary>
    Private Sub TablaSeguimiento_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaSeguimiento.SelectedIndexChanged
        If TablaSeguimiento.SelectedItems.Count > 0 Then
            CargarDetalleSeguimiento(lbNProveedor.Text, TablaSeguimiento.SelectedItems(0).Tag)
        Else
            LimpiarSeguimiento()
        End If
    End Sub
End Class
