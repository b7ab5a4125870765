''' <summary>
''' Edits a list of supplements (quantity, type, price, operator, order number) that lives in the
''' shared Suplementos array, showing it as rows in a ListView. On load the array is copied into
''' rows and each operator's name is looked up; the add and remove buttons change only the rows.
''' Closing, by the button or Escape, writes the rows back into the array and, when HorasAlbaranes
''' is False and NOperario is set, replaces that operator's supplements for the day in
''' SuplementosOperarioDia. NOperario and fecha should be set before the form is shown.
''' </summary>
Public Class dlgSuplementos
    Public NOperario As String
    Public fecha As Date

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Dim i As Integer
        Dim aux As Integer


        ' The array gets Count + 1 elements, leaving one unused trailing slot, which is why the
        ' load loop stops at Length - 2. Columns are 0 quantity, 1 type, 2 unit price, 3 total, 4
        ' operator number, 5 name, 6 order number.
        ReDim Suplementos(Tabla.Items.Count)
        For i = 0 To Tabla.Items.Count - 1
            Suplementos(i).Cantidad = CDbl(Tabla.Items(i).Text)
            Suplementos(i).Tipo = Tabla.Items(i).SubItems.Item(1).Text
            Suplementos(i).Precio = CDbl(Tabla.Items(i).SubItems.Item(2).Text)
            Suplementos(i).NOperario = Tabla.Items(i).SubItems.Item(4).Text
        Next i
        If HorasAlbaranes = False And NOperario <> "" Then
            ' All of the day's rows for the operator are deleted first, so the inserts below
            ' replace them rather than add duplicates.
            EjecutaSQL("Delete SuplementosOperarioDia Where Fecha='" & fecha.ToShortDateString & "' and NOperario='" & Replace(NOperario, "'", "''") & "'")
            For i = 0 To Tabla.Items.Count - 1
                ' The type text is stored as a code from 0 to 4; a type not listed here keeps the
                ' previous row's code, or 0 on the first row.
                Select Case Tabla.Items(i).SubItems(1).Text
                    Case "Pernocta Nacional"
                        aux = 0
                    Case "Desplazamiento"
                        aux = 1
                    Case "Guardia"
                        aux = 2
                    Case "Pernocta Internacional"
                        aux = 3
                    Case "Dieta"
                        aux = 4
                End Select
                ' Decimal commas become dots, so a quantity of "1,5" is stored as "1.5"; the
                ' operator stored is the form's NOperario, not column 4.
                EjecutaSQL("Insert into SuplementosOperarioDia (NOperario,Fecha,Cantidad,Tipo,Precio,NOrden) values ('" & Replace(NOperario, "'", "''") & "','" & fecha.ToShortDateString & "','" & Replace(Tabla.Items(i).Text, ",", ".") & "','" & aux & "','" & Replace(Tabla.Items(i).SubItems(2).Text, ",", ".") & "','" & Replace(Tabla.Items(i).SubItems(6).Text, "'", "''") & "')")
            Next
        End If
        Me.Close()
    End Sub


    Private Sub dlgPernoctas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim RsAux As DataSet
        For i = 0 To Suplementos.Length - 2
            Tabla.Items.Add(Suplementos(i).Cantidad)
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Suplementos(i).Tipo)
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(Suplementos(i).Precio, "0.00"))
            ' The total column is price times quantity, e.g. 2 × 30 gives "60.00".
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(Suplementos(i).Precio * Suplementos(i).Cantidad, "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Suplementos(i).NOperario)
            ' An operator with no match in Operarios gets an empty name, which keeps the column
            ' positions the same for every row.
            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(Suplementos(i).NOperario, "'", "''") & "'", RsAux)
            If RsAux.Tables(0).Rows.Count > 0 Then
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(RsAux.Tables(0).Rows(0).Item("Nombre"))
            Else
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add("")
            End If
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Suplementos(i).NOrden)
        Next

    End Sub

    Private Sub btnAñadirLinea1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirLinea1.Click
        Dim Dialogo As New dlgAñadirSuplemento
        Dialogo.Owner = Me
        Dialogo.NOperario = NOperario
        Dialogo.ShowDialog()
        If Dialogo.ok = True Then
            Tabla.Items.Add(Dialogo.Cantidad)
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Dialogo.Tipo)
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(Dialogo.Precio, "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(Dialogo.Precio * Dialogo.Cantidad, "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Dialogo.NOperario)
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Dialogo.Operario)
            ' New rows follow the same seven-column layout that the close handler reads back.
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Dialogo.lbNOrden.Text)
        End If
    End Sub

    Private Sub btnEliminarLinea1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea1.Click
        If Tabla.SelectedItems.Count > 0 Then
            ' Only the first selected row is removed.
            Tabla.Items.RemoveAt(Tabla.SelectedItems(0).Index)
        End If
    End Sub

    Private Sub dlgSuplementos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape goes through the close handler, so its changes are saved as well.
            btnCerrar.PerformClick()
        End If

    End Sub
End Class
