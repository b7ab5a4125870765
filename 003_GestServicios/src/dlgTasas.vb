Imports System.Data.SqlClient

''' <summary>
''' Mantenimiento de las tasas y cánones (tabla Tasas) que se asignan a los artículos. Se abre desde
''' la pestaña "Tasas y Cánones" de la ficha del artículo.
''' </summary>
Public Class dlgTasas

    ' True al editar una tasa de la lista (UPDATE) y False para una nueva (INSERT).
    Dim Modificado As Boolean

    ''' <summary>
    ''' The list is filled before Nuevo runs, so the form opens in insert mode with a proposed code
    ''' and the current taxes on screen.
    ''' </summary>
    Private Sub dlgTasas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeneraTabla()
        Nuevo()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from Tasas. Each item's text is NTasa, subitem 1 is Nombre and
    ''' subitem 2 is Precio formatted with two decimals (12.5 shows as "12.50").
    ''' Tabla_SelectedIndexChanged reads these positions back into the text boxes.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim rsDatos As DataSet
        ConsultaSQL("SELECT NTasa,Nombre,Precio FROM Tasas ORDER BY NTasa", rsDatos)
        Tabla.Items.Clear()
        For Each row As DataRow In rsDatos.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(row("NTasa"), "")).SubItems.AddRange(New String() {ExtraeCampo(row("Nombre"), ""), Format(ExtraeCampo(row("Precio"), 0), "0.00")})
        Next
    End Sub

    ''' <summary>
    ''' Puts the form in insert mode. Modificado is False and the code box is editable, so
    ''' btnGuardar will check for duplicates and INSERT, and btnEliminar will refuse to run.
    ''' </summary>
    Private Sub Nuevo()
        Dim rsConsulta As DataSet
        Modificado = False
        txtCodigo.Enabled = True
        txtNombre.Text = ""
        txtPrecio.Text = ""
        ' El código propuesto es el mayor código numérico más uno.
        ConsultaSQL("SELECT MAX(NTasa)+1 FROM Tasas", rsConsulta)
        ' "1" is set first so the box still has a value if the query returns no row.
        txtCodigo.Text = "1"
        If rsConsulta.Tables(0).Rows.Count > 0 Then txtCodigo.Text = ExtraeCampo(rsConsulta.Tables(0).Rows(0)(0), "1")
        txtNombre.Focus()
    End Sub

    ''' <summary>
    ''' Selection also fires with an empty selection while the previous item is being deselected;
    ''' that call exits and leaves the fields as they are. The code box is locked because the UPDATE
    ''' finds the row by NTasa.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count = 0 Then Exit Sub
        Modificado = True
        txtCodigo.Text = Tabla.SelectedItems(0).Text
        txtCodigo.Enabled = False
        txtNombre.Text = Tabla.SelectedItems(0).SubItems(1).Text
        txtPrecio.Text = Tabla.SelectedItems(0).SubItems(2).Text
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    ''' <summary>
    ''' Checks run in order: code, then name, then price. The first failure shows a message, focuses
    ''' that box and saves nothing.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Comando As SqlCommand

        If Trim(txtCodigo.Text) = "" Then
            MsgBox("Debe introducir el código de la tasa", MsgBoxStyle.Information)
            txtCodigo.Focus()
            Exit Sub
        End If
        If Trim(txtNombre.Text) = "" Then
            MsgBox("Debe introducir el nombre de la tasa", MsgBoxStyle.Information)
            txtNombre.Focus()
            Exit Sub
        End If
        If Not IsNumeric(txtPrecio.Text) Then
            MsgBox("El precio de la tasa no es correcto", MsgBoxStyle.Information)
            txtPrecio.Focus()
            Exit Sub
        End If

        ' One command serves both the existence check and the write. All three parameters are
        ' added up front, and only CommandText is swapped afterwards.
        Comando = New SqlCommand("SELECT COUNT(*) FROM Tasas WHERE NTasa=@NTasa", Conexion)
        Comando.Parameters.AddWithValue("@NTasa", Trim(txtCodigo.Text))
        Comando.Parameters.AddWithValue("@Nombre", Trim(txtNombre.Text))
        ' CDec reads the text with the current culture, which is the same culture IsNumeric
        ' accepted it with above.
        Comando.Parameters.AddWithValue("@Precio", CDec(txtPrecio.Text))
        Try
            Conexion.Open()
            ' When editing, the row is known to exist, so the duplicate check is skipped.
            If Modificado Then
                Comando.CommandText = "UPDATE Tasas SET Nombre=@Nombre, Precio=@Precio WHERE NTasa=@NTasa"
            ElseIf Comando.ExecuteScalar() > 0 Then
                MsgBox("Ya existe este código de tasa", MsgBoxStyle.Exclamation)
                ' Leaving from inside Try still runs Finally, so the connection is closed on this
                ' path too.
                Exit Sub
            Else
                Comando.CommandText = "INSERT INTO Tasas (NTasa,Nombre,Precio) VALUES (@NTasa,@Nombre,@Precio)"
            End If
            Comando.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error al actualizar la base de datos:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            ' On error the list and the typed values are kept, so the user can correct them and
            ' save again.
            Exit Sub
        Finally
            Conexion.Close()
        End Try
        ' The list is refreshed only after a successful write, and the form then returns to insert
        ' mode.
        GeneraTabla()
        Nuevo()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim Comando As SqlCommand

        ' Modificado is True only after a row has been selected since the last Nuevo, so this
        ' guard means "a tax is selected".
        If Not Modificado Then
            MsgBox("Debe seleccionar la tasa a eliminar", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("¿Desea eliminar la tasa '" & txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        ' A tax still linked to any article in TasasArticulos is not deleted.
        Comando = New SqlCommand("SELECT COUNT(*) FROM TasasArticulos WHERE NTasa=@NTasa", Conexion)
        Comando.Parameters.AddWithValue("@NTasa", txtCodigo.Text)
        Try
            Conexion.Open()
            If Comando.ExecuteScalar() > 0 Then
                MsgBox("No se puede eliminar la tasa porque tiene artículos asociados", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The same command is reused, and its @NTasa parameter carries over to the DELETE.
            Comando.CommandText = "DELETE FROM Tasas WHERE NTasa=@NTasa"
            Comando.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error al actualizar la base de datos:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        Finally
            Conexion.Close()
        End Try
        ' After deleting, the list is reloaded and the form goes back to insert mode with a new
        ' proposed code.
        GeneraTabla()
        Nuevo()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

End Class
