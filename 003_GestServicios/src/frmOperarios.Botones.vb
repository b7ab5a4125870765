' Code-behind for the operator form's buttons, grids and lists. Sick-leave intervals (TablaBajas)
' and mail accounts (ListaCorreos) are edited only in memory through modal dialogs whose values
' are copied back into ListView rows with fixed column positions. The monthly-hours grid (dgHoras)
' attaches a TextChanged formatter to its editing control when editing starts and removes it when
' editing ends. The other buttons hand off to the form's Nuevo, Modificar, Guardar and similar
' routines, or write the hours table straight to the database, or print.
Imports GestServicios.ModuloComun

Partial Public Class frmOperarios
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Opens the interval dialog with empty dates and, on Ok, appends a TablaBajas row with the
    ''' columns From, To, Hours and Type. CDate parses the returned text using the current culture
    ''' before it is reformatted as dd/MM/yyyy. A Horas of 0 is shown as an empty cell rather than
    ''' "0".
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirEnfermedad.Click
        Dim f As New dlgIntervaloEnfermedad
        f.Owner = Me
        f.Desde = ""
        f.Hasta = ""
        f.ShowDialog()
        If f.Ok Then
            TablaBajas.Items.Add(Format(CDate(f.Desde), "dd/MM/yyyy"))
            TablaBajas.Items(TablaBajas.Items.Count - 1).SubItems.Add(Format(CDate(f.Hasta), "dd/MM/yyyy"))
            TablaBajas.Items(TablaBajas.Items.Count - 1).SubItems.Add(IIf(f.Horas = 0, "", f.Horas))
            TablaBajas.Items(TablaBajas.Items.Count - 1).SubItems.Add(f.Tipo)
        End If
    End Sub

    Private Sub btnEliminarEnfermedad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarEnfermedad.Click
        If TablaBajas.SelectedItems.Count > 0 Then
            ' Each pass removes SelectedItems(0), because removing an item shrinks the selection
            ' and shifts it. Three selected rows means three passes, each taking whichever
            ' selected row is currently first.
            For i = 0 To TablaBajas.SelectedItems.Count - 1
                TablaBajas.Items.RemoveAt(TablaBajas.SelectedItems(0).Index)
            Next
        End If
    End Sub
   
    ''' <summary>
    ''' Changing the year reloads the sick-leave table, so TablaBajas reflects only the chosen
    ''' year's data as CargarTablaBajas builds it.
    ''' </summary>
    Private Sub udAño2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udAño2.ValueChanged
        CargarTablaBajas()
    End Sub

    Private Sub txtPorcentaje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPorcentaje.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub chComercial_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chComercial.CheckedChanged
        ' The percentage box and its two labels are visible only while chComercial is checked.
        If chComercial.Checked = True Then
            txtPorcentaje.Visible = True
            Label49.Visible = True
            Label50.Visible = True
        Else
            txtPorcentaje.Visible = False
            Label49.Visible = False
            Label50.Visible = False
        End If
    End Sub

    Private Sub txtPlus_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlus.TextChanged
        ' While the form-level Bloq flag is True, text placed in txtPlus is left unformatted.
        If Bloq = True Then Exit Sub
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub dgHoras_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgHoras.CellContentClick

    End Sub
    ''' <summary>
    ''' Editing controls are reused between cells, so both formatters are detached here. Otherwise a
    ''' control first used for a cMes cell and later for a cHoras cell would run both handlers, one
    ''' more each time editing starts.
    ''' </summary>
    Private Sub dgHoras_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgHoras.CellEndEdit
        If textoDgReferencias IsNot Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged

        End If
    End Sub

    Public Sub textoDgTextoReferencias_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
    Public Sub textoDgNumeroReferencias_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub
   
    ''' <summary>
    ''' Chooses the formatter by the column being edited. cMes gets the text handler (argument 55)
    ''' and cHoras gets the numeric one (argument 5). Other columns get none.
    ''' </summary>
    Private Sub dgHoras_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgHoras.EditingControlShowing
        If dgHoras.SelectedCells.Count > 0 Then
            Select Case dgHoras.Columns(dgHoras.SelectedCells(0).ColumnIndex).Name
                Case cMes.Name
                    textoDgReferencias = e.Control
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
                Case cHoras.Name
                    textoDgReferencias = e.Control
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged
            End Select
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizar.Click
        ' Overwrites the hours table of every operator except the one shown in txtCodigo with the
        ' current grid, after the user confirms.
        If MsgBox("Este proceso copiara la tabla de horas a realizar para todos los operarios ,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim d As DataSet
            ConsultaSQL("Select NOperario from Operarios  Where NOperario<>'" & Replace(txtCodigo.Text, "'", "''") & "' order by NOperario", d)
            For Each r As DataRow In d.Tables(0).Rows
                ' Existing rows are deleted first so the inserts below replace the operator's
                ' table instead of adding to it.
                EjecutaSQL("Delete HOrasXMes Where NOperario='" & Replace(ExtraeCampo(r("NOperario"), ""), "'", "''") & "'")
                For Each row As DataGridViewRow In dgHoras.Rows
                    ' Mes is the grid row position plus one, so row 0 is stored as month 1. Commas
                    ' in the hours cell become dots, so "7,5" is sent as 7.5. Quotes are doubled
                    ' inside every literal.
                    EjecutaSQL("Insert into HorasXMes (NOperario,Mes,Horas) values ('" & Replace(ExtraeCampo(r("NOperario"), ""), "'", "''") & "','" & row.Index + 1 & "','" & Replace(Replace(row.Cells(1).Value, ",", "."), "'", "''") & "')")
                Next
            Next
            MsgBox("Horas copiadas correctamente", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnBuscarUsuarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarUsuarios.Click
        Dim DlgUsuarios As New dlgUsuariosSistema
        DlgUsuarios.Owner = Me
        DlgUsuarios.ShowDialog()
        ' The combo is reloaded before its text is set, so a user picked or created in the dialog
        ' is already in the list. The text follows the "Nombre - NUsuario" pattern.
        CargarComboUsuarios()
        cbUsuarios.Text = DlgUsuarios.Nombre & " - " & DlgUsuarios.NUsuario
    End Sub

    Private Sub btnModificarCuenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarCuenta.Click
        ' Loads the selected row into the dialog. The password comes from the Tag of the Usuario
        ' column, not from any visible text.
        If ListaCorreos.SelectedItems.Count > 0 Then
            Dim DlgCorreo As New dlgAñadirCuentaCorreo
            DlgCorreo.Nombre = ListaCorreos.SelectedItems(0).Text
            DlgCorreo.Servidor = ListaCorreos.SelectedItems(0).SubItems(1).Text
            DlgCorreo.Usuario = ListaCorreos.SelectedItems(0).SubItems(2).Text
            DlgCorreo.Contraseña = ListaCorreos.SelectedItems(0).SubItems(2).Tag
            DlgCorreo.Predefinido = IIf(ListaCorreos.SelectedItems(0).SubItems(3).Text = "Sí", True, False)
            DlgCorreo.Owner = Me
            DlgCorreo.ShowDialog()
            If DlgCorreo.Ok Then
                Dim Existe As Boolean
                For i As Integer = 0 To ListaCorreos.Items.Count - 1
                    ' The duplicate check skips any item carrying the selected row's current name.
                    ' Keeping the name "Ventas" therefore passes, while renaming it to another
                    ' account's name is rejected.
                    If ListaCorreos.Items(i).Text = DlgCorreo.Nombre And ListaCorreos.Items(i).Text <> ListaCorreos.SelectedItems(0).Text Then
                        Existe = True
                        Exit For
                    End If
                Next
                If Existe = True Then
                    MsgBox("Ya existe esta cuenta de correo", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Marking this account as default first sets every row to "No", so at most one row
                ' shows "Sí" after the update.
                If DlgCorreo.Predefinido = True Then
                    For i As Integer = 0 To ListaCorreos.Items.Count - 1
                        ListaCorreos.Items(i).SubItems(3).Text = "No"
                    Next
                End If
                ListaCorreos.SelectedItems(0).Text = DlgCorreo.Nombre
                ListaCorreos.SelectedItems(0).SubItems(1).Text = DlgCorreo.Servidor
                ListaCorreos.SelectedItems(0).SubItems(2).Text = DlgCorreo.Usuario
                ListaCorreos.SelectedItems(0).SubItems(2).Tag = DlgCorreo.Contraseña
                ListaCorreos.SelectedItems(0).SubItems(3).Text = IIf(DlgCorreo.Predefinido = True, "Sí", "No")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a new row after the dialog closes with Ok. The name must be unique among existing
    ''' rows, and the column order Name, Server, User (password in Tag), Default must match what
    ''' btnModificarCuenta reads by index.
    ''' </summary>
    Private Sub btnAñadirCuenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirCuenta.Click
        Dim DlgCorreo As New dlgAñadirCuentaCorreo
        DlgCorreo.Nombre = ""
        DlgCorreo.Servidor = ""
        DlgCorreo.Usuario = ""
        DlgCorreo.Contraseña = ""
        DlgCorreo.Predefinido = False
        DlgCorreo.ShowDialog()
        If DlgCorreo.Ok Then
            Dim Existe As Boolean = False
            For i As Integer = 0 To ListaCorreos.Items.Count - 1
                If ListaCorreos.Items(i).Text = DlgCorreo.Nombre Then
                    Existe = True
                    Exit For
                End If
            Next
            If Existe = True Then
                MsgBox("Ya existe este nombre de cuenta de correo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Same single-default rule as when editing: any earlier "Sí" is cleared before the new
            ' row is added.
            If DlgCorreo.Predefinido = True Then
                For i As Integer = 0 To ListaCorreos.Items.Count - 1
                    ListaCorreos.Items(i).SubItems(3).Text = "No"
                Next
            End If
            ListaCorreos.Items.Add(DlgCorreo.Nombre)
            ListaCorreos.Items(ListaCorreos.Items.Count - 1).SubItems.Add(DlgCorreo.Servidor)
            ListaCorreos.Items(ListaCorreos.Items.Count - 1).SubItems.Add(DlgCorreo.Usuario)
            ListaCorreos.Items(ListaCorreos.Items.Count - 1).SubItems(2).Tag = DlgCorreo.Contraseña
            ListaCorreos.Items(ListaCorreos.Items.Count - 1).SubItems.Add(IIf(DlgCorreo.Predefinido = True, "Sí", "No"))
        End If
    End Sub

    Private Sub btnEliminarCuenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarCuenta.Click
        If ListaCorreos.SelectedItems.Count > 0 Then
            ' Removes the first selected item once per selected item, for the same reason as in
            ' btnEliminarEnfermedad_Click.
            For i = 0 To ListaCorreos.SelectedItems.Count - 1
                ListaCorreos.Items.RemoveAt(ListaCorreos.SelectedItems(0).Index)
            Next
        End If
    End Sub

    Private Sub ListaCorreos_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaCorreos.DoubleClick
        If ListaCorreos.SelectedItems.Count > 0 Then
            ' A double-click runs the edit path through the button itself, so both routes share
            ' one implementation.
            btnModificarCuenta.PerformClick()
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' These toolbar handlers pass straight to the form's own record routines; the ordering and
    ''' state handling live in those routines.
    ''' </summary>
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir()
    End Sub

    ''' <summary>
    ''' Listado de los operarios de alta, en vista previa.
    ''' </summary>
    Private Sub Imprimir()
        ' Loads only operators whose Baja is NULL or 0, sorted by NOperario. It copies them into
        ' the typed DataSetImp, with NOperario passed as both the first and third argument of
        ' AddOperariosRow.
        Dim Operarios As DataSet
        Dim Datos As New DataSetImp
        ConsultaSQL("SELECT NOperario, Nombre FROM Operarios WHERE (Baja IS NULL OR Baja=0) ORDER BY NOperario", Operarios)
        For Each Fila As DataRow In Operarios.Tables(0).Rows
            Datos.Operarios.AddOperariosRow(ExtraeCampo(Fila("NOperario"), ""), ExtraeCampo(Fila("Nombre"), ""), ExtraeCampo(Fila("NOperario"), ""))
        Next

        ' The report is bound to the filled dataset before it is assigned to the viewer, and the
        ' viewer is shown as a modal preview titled "Listado de operarios".
        Dim Listado As New ListadoOperarios
        Listado.SetDataSource(Datos)
        Dim Visor As New frmImprimir
        Visor.Text = "Listado de operarios"
        Visor.Impresora.ReportSource = Listado
        Visor.ShowDialog()
    End Sub

End Class
