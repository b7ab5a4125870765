' Maintains operario records through one form. Nuevo, Modificar and Cancelar switch the form
' between browsing and editing with Bloquear and Habilitar. They also set the shared Modificado
' flag, which later tells Guardar whether to insert or update, and tells Cancelar whether to
' reload or clear. Buscar and Guardar both end by loading a record through CargarOperario. The
' function-key handler runs the same routines as the toolbar, gated on each button's state.
' Guardar validates first and then rewrites the operario row and its detail tables: holidays,
' absences, monthly hours and mail accounts.
Imports System.Drawing.Printing
Imports System.Globalization.CultureInfo
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmOperarios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets ControlBox to False on every resize, so the title-bar buttons stay hidden whatever size
    ''' or state the window takes.
    ''' </summary>
    Private Sub frmProveedores_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Enters entry mode for a new record: fields are cleared and the code box is filled from
    ''' AsignarCodigo and left editable. Modificado False makes Guardar check the code is unused and
    ''' then INSERT.
    ''' </summary>
    Private Sub Nuevo()
        Bloquear(True)
        Habilitar(True)
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
        txtCodigo.Enabled = True
        Modificado = False
        txtCodigo.Focus()
    End Sub

    ''' <summary>
    ''' Enters edit mode for the loaded record. The code box is locked because its text is the key
    ''' in the UPDATE and in every detail delete and insert that Guardar runs. Modificado True makes
    ''' Guardar update and makes Cancelar reload.
    ''' </summary>
    Private Sub Modificar()
        Bloquear(True)
        Habilitar(True)
        Modificado = True
        txtCodigo.Enabled = False
    End Sub

    ''' <summary>
    ''' Leaves edit mode. An edited record is restored by reloading it from the database by its
    ''' code. A new one has nothing stored to reload, so the form is cleared and the record buttons
    ''' are disabled, as no record is loaded.
    ''' </summary>
    Private Sub Cancelar()
        Bloquear(False)
        Habilitar(False)
        If Modificado = True Then
            CargarOperario(txtCodigo.Text)
        Else
            Limpiar()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnAnterior.Enabled = False
            btnSiguiente.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the search dialog modally and reads its Codigo before disposing of it. The dialog is
    ''' given TipoBuscador 10 and VerBajas True.
    ''' </summary>
    Private Sub Buscar()
        Dim dlgB As New dlgBuscador()

        dlgB.Owner = Me
        dlgB.TipoBuscador = 10
        dlgB.VerBajas = True
        dlgB.ShowDialog()

        ' An empty Codigo means nothing was chosen, and the form is left as it was. Otherwise the
        ' record buttons are enabled before the record is loaded.
        If dlgB.Codigo <> "" Then
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
            btnAnterior.Enabled = True
            btnSiguiente.Enabled = True
            CargarOperario(dlgB.Codigo)
        End If
        dlgB.Dispose()
    End Sub

    ''' <summary>
    ''' Each shortcut runs its routine only if the matching toolbar button is enabled and visible.
    ''' This way the keyboard follows the same state that Bloquear and Habilitar give the toolbar.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                btn = btnNuevo
                If (btn IsNot Nothing) AndAlso (btn.Enabled And btn.Visible) Then
                    Nuevo()
                End If
            Case Keys.F3
                btn = btnModificar
                If (btn IsNot Nothing) AndAlso (btn.Enabled And btn.Visible) Then
                    Modificar()
                End If
            ' While editing, Cancelar is enabled, so Escape cancels the edit. Otherwise Escape
            ' closes the form, but only if the Cerrar button is available.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    btn = btnCancelar
                    If (btn IsNot Nothing) AndAlso (btn.Enabled And btn.Visible) Then
                        Cancelar()
                    End If
                Else
                    btn = btnCerrar
                    If (btn IsNot Nothing) AndAlso (btn.Enabled And btn.Visible) Then
                        Me.Close()
                    End If
                End If
            Case Keys.F5
                btn = btnGuardar
                If (btn IsNot Nothing) AndAlso (btn.Enabled And btn.Visible) Then
                    Guardar()
                End If
            Case Keys.F6
                btn = btnEliminar
                If (btn IsNot Nothing) AndAlso (btn.Enabled And btn.Visible) Then
                    Eliminar()
                End If
            Case Keys.F7
                btn = btnBuscar
                If (btn IsNot Nothing) AndAlso (btn.Enabled And btn.Visible) Then
                    Buscar()
                End If
            Case Keys.F8
                btn = btnImprimir
                If (btn IsNot Nothing) AndAlso (btn.Enabled And btn.Visible) Then
                    Imprimir()
                End If
            ' For every control except txtObservaciones, Enter is handed to SendEnter. In
            ' txtObservaciones the handler returns and leaves the key to that box.
            Case Keys.Enter
                If Me.ActiveControl.Name = "txtObservaciones" Then Return
                SendEnter(Me)
        End Select
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the text fits inside a quoted SQL literal. For example, O'Neil
    ''' becomes O''Neil. Every value that Guardar and Eliminar put in quotes passes through here.
    ''' </summary>
    Private Shared Function TextoSQL(ByVal valor As Object) As String
        Return Replace(CStr(valor), "'", "''")
    End Function

    ''' <summary>
    ''' After the user confirms, deletes the operario row and its holiday and absence rows by code.
    ''' The form is then reset the same way Cancelar resets an unsaved new record.
    ''' </summary>
    Private Sub Eliminar()
        Dim r As Object
        r = MsgBox("¿Desea eliminar el operario '" & txtCodigo.Text & "'?", vbQuestion + vbCritical + vbYesNo)
        If r = vbYes Then
            EjecutaSQL("DELETE Operarios WHERE NOPerario='" & TextoSQL(txtCodigo.Text) & "'")
            EjecutaSQL("DELETE DetalleFestivosOperario WHERE NOPerario='" & TextoSQL(txtCodigo.Text) & "'")
            EjecutaSQL("DELETE DetalleBajasOperario WHERE NOPerario='" & TextoSQL(txtCodigo.Text) & "'")
            Bloquear(False)
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnAnterior.Enabled = False
            btnSiguiente.Enabled = False
            Limpiar()
        End If
    End Sub

    ''' <summary>
    ''' Each validation, in order, shows a message, puts focus on the offending control and exits
    ''' before anything is written. Only after all checks pass do the deletes and writes run.
    ''' </summary>
    Private Sub Guardar()
        Dim ds As DataSet
        Dim fila As System.Windows.Forms.DataGridViewRow
        Dim i As Integer
        Dim ñ As String
        Dim k As String
        Dim item As ListViewItem
        Dim u As String
        ' The code must be exactly four characters. For example, "12" is rejected and "0012"
        ' passes.
        If Len(txtCodigo.Text) <> 4 Then
            MsgBox("El código de operario introducido no es válido", MsgBoxStyle.Exclamation)
            txtCodigo.Focus()
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para el operario", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If
        If txtNombreVenta.Text = "" Then
            MsgBox("Debe introducir un nombre de venta para el operario", MsgBoxStyle.Exclamation)
            txtNombreVenta.Focus()
            Exit Sub
        End If
        ' Each uniqueness check excludes the current code, so an update never collides with its
        ' own row. The same ds variable is refilled by every ConsultaSQL call.
        ConsultaSQL("SELECT * FROM Operarios WHERE Nombre='" & TextoSQL(txtNombre.Text) & "' AND NOperario<>'" & TextoSQL(txtCodigo.Text) & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe otro operario con el mismo nombre", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If
        ConsultaSQL("SELECT * FROM Operarios WHERE NombreVenta='" & TextoSQL(txtNombreVenta.Text) & "' AND NOperario<>'" & TextoSQL(txtCodigo.Text) & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe otro operario con el mismo nombre para la venta", MsgBoxStyle.Exclamation)
            txtNombreVenta.Focus()
            Exit Sub
        End If
        ConsultaSQL("SELECT * FROM Operarios WHERE NIF='" & TextoSQL(txtNIF.Text) & "' AND NOperario<>'" & TextoSQL(txtCodigo.Text) & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe este N.I.F. para otro operario", MsgBoxStyle.Exclamation)
            txtNIF.Focus()
            Exit Sub
        End If
        ' Index 0 of the user list stands for no user: the duplicate check is skipped and u
        ' becomes NULL. Otherwise the text after the first "-" is trimmed and used as the user
        ' code. For example, "Ana - 7" yields "7".
        If cbUsuarios.SelectedIndex > 0 Then
            ConsultaSQL("SELECT * FROM Operarios WHERE NUsuario='" & TextoSQL(cbUsuarios.Text.Split("-")(1).Trim) & "' AND NOperario<>'" & TextoSQL(txtCodigo.Text) & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede asociar el mismo usuario del sistema a distintos operarios.", MsgBoxStyle.Exclamation)
                cbUsuarios.Focus()
                Exit Sub
            End If
        End If
        ' A bad NIF format is only a warning. Answering Yes saves anyway.
        If Not ComprobarDocumento(txtNIF.Text) Then
            If MsgBox("El formato del N.I.F. introducido no es correcto ¿Desea continuar de todos modos?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = vbNo Then
                txtNIF.Focus()
                Exit Sub
            End If
        End If
        ' The group is chosen by name and must exist in GruposOperarios. Its Codigo is kept in ñ
        ' and written as NGrupo.
        ConsultaSQL("SELECT * FROM GruposOperarios WHERE Nombre='" & TextoSQL(cbGrupo.Text) & "'", ds)
        If ds.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe asociar el operario a un grupo de operarios", MsgBoxStyle.Exclamation)
            cbGrupo.Focus()
            Exit Sub
        End If
        ñ = ds.Tables(0).Rows(0)("Codigo")
        ' The code is checked against existing rows only for a new record, because an update
        ' targets the existing row.
        If Modificado = False Then
            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & TextoSQL(txtCodigo.Text) & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este código de operario", MsgBoxStyle.Exclamation)
                txtCodigo.Focus()
                Exit Sub
            End If
        End If
        ' Holiday rows are removed only where the year of Desde or Hasta equals udAño. Absence
        ' rows are removed by udAño2. Rows for other years stay, and the list contents are
        ' re-inserted below. HorasXMes is cleared completely.
        EjecutaSQL("DELETE FROM DetalleFestivosOperario WHERE NOperario='" & TextoSQL(txtCodigo.Text) & _
                   "' AND (year(desde)='" & udAño.Value & "' OR year(hasta)='" & udAño.Value & "')")
        EjecutaSQL("DELETE FROM DetalleBajasOperario WHERE NOperario='" & TextoSQL(txtCodigo.Text) & _
                   "' AND (year(desde)='" & udAño2.Value & "' OR year(hasta)='" & udAño2.Value & "')")
        EjecutaSQL("DELETE FROM HorasXMes WHERE NOperario='" & TextoSQL(txtCodigo.Text) & "'")
        ' u holds either the quoted user code or the bare word NULL. That is why it is
        ' concatenated below without surrounding quotes.
        If cbUsuarios.SelectedIndex > 0 Then
            u = "'" & TextoSQL(cbUsuarios.Text.Split("-")(1).Trim) & "'"
        Else
            u = "NULL"
        End If
        ' Modificado chooses between UPDATE and INSERT. Decimal fields have their comma turned
        ' into a point, so "12,5" is sent as "12.5". A serie of "-" is stored as an empty string.
        ' Each checkbox is sent as 1 or 0. Baja follows dtFechaBaja.Checked, while the FechaBaja
        ' value is written either way.
        If Modificado = True Then
            EjecutaSQL("UPDATE Operarios SET NIF='" & TextoSQL(txtNIF.Text) & _
                       "',Nombre='" & TextoSQL(txtNombre.Text) & _
                       "',NUsuario=" & u & _
                       ", FechaAlta='" & dtFechaAlta.Value & _
                       "',FechaBaja='" & dtFechaBaja.Value & _
                       "',Baja='" & IIf(dtFechaBaja.Checked, 1, 0) & _
                       "',Direccion='" & TextoSQL(txtDireccion.Text) & _
                       "',CPostal='" & TextoSQL(txtCPostal.Text) & _
                       "',Poblacion='" & TextoSQL(txtPoblacion.Text) & _
                       "', Provincia='" & TextoSQL(txtProvincia.Text) & _
                       "', Pais='" & TextoSQL(txtPais.Text) & _
                       "',ImprimirCuadrante='" & IIf(chImprimirCuadrante.Checked = True, 1, 0) & _
                       "',Comercial='" & IIf(chComercial.Checked = True, 1, 0) & _
                       "',PorcentajeComercial='" & TextoSQL(Replace(txtPorcentaje.Text, ",", ".")) & _
                       "', Telefono='" & TextoSQL(txtTelefono.Text) & _
                       "',Telefono2='" & TextoSQL(txtTelefono2.Text) & _
                       "', EMail='" & TextoSQL(txtEMail.Text) & _
                       "', Observaciones='" & TextoSQL(txtObservaciones.Text) & _
                       "',SerieAlbaran='" & IIf(cbSerie.Text = "-", "", TextoSQL(cbSerie.Text)) & _
                       "',NGrupo='" & TextoSQL(ñ) & _
                       "',NombreVenta='" & TextoSQL(txtNombreVenta.Text) & _
                       "',PVPVenta='" & TextoSQL(Replace(txtPrecio.Text, ",", ".")) & _
                       "',PrecioNeto='" & TextoSQL(Replace(txtPrecioCoste.Text, ",", ".")) & _
                       "',Beneficio='" & TextoSQL(Replace(txtBeneficio.Text, ",", ".")) & _
                       "', Beneficio1='" & TextoSQL(Replace(txtBeneficio1.Text, ",", ".")) & _
                       "', PlusMensual='" & TextoSQL(Replace(txtPlus.Text, ",", ".")) & _
                       "' WHERE NOperario='" & TextoSQL(txtCodigo.Text) & "'")
        Else
            ' Values follow the column list position by position. Note that NUsuario comes after
            ' NombreVenta and is the one value without quotes. Any column added here needs its
            ' value added at the same position.
            EjecutaSQL("INSERT INTO Operarios (NOperario,Nombre,FechaAlta,FechaBaja,Baja,NIF,Direccion,CPostal,Poblacion,Provincia,Pais,ImprimirCuadrante," & _
                       "Comercial,PorcentajeComercial,Telefono,Telefono2,Observaciones,SerieAlbaran,EMail,NombreVenta,NUsuario,NGrupo,PVPVenta,PrecioNeto,Beneficio,Beneficio1,PlusMensual) " & _
                       "VALUES ('" & TextoSQL(txtCodigo.Text) & "'," & _
                       "'" & TextoSQL(txtNombre.Text) & "'," & _
                       "'" & dtFechaAlta.Value & "','" & dtFechaBaja.Value & "','" & IIf(dtFechaBaja.Checked, 1, 0) & "','" & _
                       TextoSQL(txtNIF.Text) & "'," & _
                       "'" & TextoSQL(txtDireccion.Text) & "'," & _
                       "'" & TextoSQL(txtCPostal.Text) & "'," & _
                       "'" & TextoSQL(txtPoblacion.Text) & "'," & _
                       "'" & TextoSQL(txtProvincia.Text) & "'," & _
                       "'" & TextoSQL(txtPais.Text) & "'," & _
                       "'" & IIf(chImprimirCuadrante.Checked = True, 1, 0) & "','" & _
                       IIf(chComercial.Checked = True, 1, 0) & "','" & _
                       TextoSQL(Replace(txtPorcentaje.Text, ",", ".")) & "','" & _
                       TextoSQL(txtTelefono.Text) & "'," & _
                       "'" & TextoSQL(txtTelefono2.Text) & "'," & _
                       "'" & TextoSQL(txtObservaciones.Text) & "'," & _
                       "'" & IIf(cbSerie.Text = "-", "", TextoSQL(cbSerie.Text)) & "'," & _
                       "'" & TextoSQL(txtEMail.Text) & "'," & _
                       "'" & TextoSQL(txtNombreVenta.Text) & "'," & _
                       "" & u & ",'" & _
                       TextoSQL(ñ) & "','" & _
                       TextoSQL(Replace(txtPrecio.Text, ",", ".")) & "','" & _
                       TextoSQL(Replace(txtPrecioCoste.Text, ",", ".")) & "','" & _
                       TextoSQL(Replace(txtBeneficio.Text, ",", ".")) & "','" & _
                       TextoSQL(Replace(txtBeneficio1.Text, ",", ".")) & "','" & _
                       TextoSQL(Replace(txtPlus.Text, ",", ".")) & "')")
        End If

        ' Each holiday row supplies Desde from its Text, Hasta from SubItem 1 and Horas from
        ' SubItem 2, with the decimal comma converted.
        For Each item In Me.TablaFestivos.Items
            EjecutaSQL("INSERT INTO DetalleFestivosOperario(NOperario,Desde,Hasta,Horas) VALUES ('" & TextoSQL(txtCodigo.Text) & "','" & TextoSQL(item.Text) & "','" & TextoSQL(item.SubItems(1).Text) & "','" & TextoSQL(Replace(item.SubItems(2).Text, ",", ".")) & "')")
        Next
        ' Each absence row's type name in SubItem 3 is looked up in TiposAusencias, and the Codigo
        ' found is stored as NAusencia.
        For Each item In Me.TablaBajas.Items
            ConsultaSQL("SELECT * FROM TiposAusencias WHERE Nombre='" & TextoSQL(item.SubItems(3).Text) & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then k = ExtraeCampo(ds.Tables(0).Rows(0)("Codigo"), "")
            EjecutaSQL("INSERT INTO DetalleBajasOperario(NOperario,Desde,Hasta,Horas,NAusencia) VALUES ('" & TextoSQL(txtCodigo.Text) & "','" & TextoSQL(item.Text) & "','" & TextoSQL(item.SubItems(1).Text) & "','" & TextoSQL(Replace(item.SubItems(2).Text, ",", ".")) & "','" & TextoSQL(k) & "')")
        Next
        ' The month number comes from the grid position. The first row is month 1 and the twelfth
        ' row is month 12. Hours are read from cell 1.
        For Each fila In Me.dgHoras.Rows
            EjecutaSQL("Insert into HorasXMes (NOperario,Mes,Horas) values ('" & TextoSQL(txtCodigo.Text) & "','" & (fila.Index + 1) & "','" & TextoSQL(Replace(CType(fila.Cells(1).Value, String), ",", ".")) & "')")
        Next

        ' Mail accounts are replaced completely. Indice is the list position counted from 0.
        ' Password comes from the Tag of SubItem 2 rather than its shown text. Predefinido is 1
        ' only when SubItem 3 reads exactly "Sí".
        EjecutaSQL("DELETE FROM CuentasCorreo WHERE NOperario='" & TextoSQL(txtCodigo.Text) & "'")
        For i = 0 To Me.ListaCorreos.Items.Count - 1
            EjecutaSQL("INSERT INTO CuentasCorreo (NOperario,Indice,Nombre,Servidor,Usuario,Password,Predefinido) VALUES ('" & TextoSQL(txtCodigo.Text) & "','" & i & "','" & _
                       TextoSQL(Me.ListaCorreos.Items(i).Text) & "'," & _
                       "'" & TextoSQL(Me.ListaCorreos.Items(i).SubItems(1).Text) & "'," & _
                       "'" & TextoSQL(Me.ListaCorreos.Items(i).SubItems(2).Text) & "'," & _
                       "'" & TextoSQL(Me.ListaCorreos.Items(i).SubItems(2).Tag) & "'," & _
                       "'" & IIf(Me.ListaCorreos.Items(i).SubItems(3).Text = "Sí", 1, 0) & _
                       "')")
        Next

        ' The header labels take the saved code and name, and edit mode ends. The record is then
        ' reloaded from the database, so the form shows what was stored.
        lbNOperario.Text = txtCodigo.Text
        lbOperario.Text = txtNombre.Text
        Bloquear(False)
        Habilitar(False)
        CargarOperario(lbNOperario.Text)
    End Sub

End Class
