' Adds scanned articles to the lines grid of an incoming delivery note, keeps the materials total
' in step when lines are removed, and saves the serial-number preference on close. A timer polls
' the shared DatosEscaner buffer, looks the code up in Articulos and fills a grid row. Deleting a
' grid line also drops that article's entries from numerosSerie.
Partial Public Class frmDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    Public Structure TipoAlbaran
        Dim Cantidad As String
        Dim Abono As String
        Dim Concepto As String
        Dim Referencia As String
        Dim Dto As String
        Dim Precio As String
        Dim Importe As String
    End Structure

    Private Sub btnEliminarNoSeleccionados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox("Se van a eliminar las lineas no seleccionadas, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Walks backwards so removing a row never shifts the index of a row still to be visited.
        For Indice As Integer = dgConceptos.Rows.Count - 1 To 0 Step -1
            Dim Fila As DataGridViewRow = dgConceptos.Rows(Indice)
            ' The uncommitted new row is skipped because the grid refuses to remove it.
            If Not Fila.IsNewRow And Not Fila.Selected Then dgConceptos.Rows.Remove(Fila)
        Next
        CalcularTotalMateriales()
    End Sub

    ''' <summary>
    ''' Runs on every removal, including the row discarded while positioning a scanned line, so
    ''' totals stay current.
    ''' </summary>
    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        CalcularTotalMateriales()
    End Sub
    Private Sub tmrEscaner_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEscaner.Tick
        ' Only the active MDI child consumes a scan, so other open forms never take the same code.
        If Principal.ActiveMdiChild Is Nothing Then Exit Sub
        If Principal.ActiveMdiChild.Name <> Me.Name Then Exit Sub
        ' The timer is paused while a scan is handled and restarted at the end.
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        ' While the search button is disabled the buffer is left intact, so the scan waits until
        ' it is enabled again.
        If btnBuscarArticulos1.Enabled Then
            If DatosEscaner <> "" Then
                Dim Ds As DataSet
                Dim Fila As Integer
                Dim Codigo As String

                Codigo = LeerCodigoBarrasArticulo(DatosEscaner)
                ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(Codigo, "'", "''") & "'", Ds)
                If Ds.Tables(0).Rows.Count > 0 Then
                    ' With rows 0–4 and row 2 selected, Add gives Fila 5. InsertCopy puts a copy
                    ' at 2 and pushes the original to 6, which RemoveAt(6) drops. The selection
                    ' moves down to 3, so Fila becomes 2 and the line lands above the selected
                    ' one.
                    Fila = Me.dgConceptos.Rows.Add
                    If dgConceptos.SelectedRows.Count = 1 Then
                        dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
                        dgConceptos.Rows.RemoveAt(Fila + 1)
                        Fila = dgConceptos.SelectedRows(0).Index - 1
                    End If
                    With Me.dgConceptos
                        .Rows(Fila).Cells(cReferencia.Name).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia"), "")
                        .Rows(Fila).Cells(cConcepto.Name).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "")
                        .Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NArticulo"), "")
                        .Rows(Fila).Cells(cCantidad.Name).Value = ""
                        ' A missing cost becomes 0 and is shown with four decimals.
                        .Rows(Fila).Cells(cPrecio.Name).Value = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
                        .Rows(Fila).Cells(cDto.Name).Value = ""
                        .Rows(Fila).Cells(cImporte.Name).Value = "0,00"
                        .Rows(Fila).Cells(cPedido.Name).Value = ""
                        ' The text colour is set in both branches, so the row's look always
                        ' reflects the AExtinguir flag.
                        If CBool(ExtraeCampo(Ds.Tables(0).Rows(0).Item("AExtinguir"), False)) Then
                            .Rows(Fila).Cells(cReferencia.Name).Style.ForeColor = Color.Red
                            .Rows(Fila).Cells(cConcepto.Name).Style.ForeColor = Color.Red
                        Else
                            .Rows(Fila).Cells(cReferencia.Name).Style.ForeColor = Color.Black
                            .Rows(Fila).Cells(cConcepto.Name).Style.ForeColor = Color.Black
                        End If
                    End With
                End If
                ' Cleared whether or not the code matched, so an unknown code is dropped rather
                ' than retried.
                DatosEscaner = ""
            End If
        End If
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub
    Private Sub dgConceptos_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgConceptos.UserDeletingRow
        Dim DV As New DataView(numerosSerie, "NArticulo='" & dgConceptos.Rows(e.Row.Index).Cells(cNArticulo.Name).Value & "'", "", DataViewRowState.CurrentRows)
        ' Each removal drops the row from the view, so item 0 is always the next match until none
        ' remain.
        While DV.ToTable.Rows.Count > 0
            numerosSerie.RemoveNumSerieRow(CType(DV.Item(0).Row, dsNumSerie.NumSerieRow))
        End While
    End Sub
    Private Sub dpFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpFecha.ValueChanged
        ' Only new notes are renumbered, so an existing note keeps its number when its date
        ' changes.
        If NuevoAlbaran Then lbNAlbaran.Text = AsignarCodigoAlbaran()
    End Sub

    Private Sub frmDetalleAlbaranEntrada_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Ds As DataSet
        ' The timer stops first, so no scan is processed while the form closes.
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        ' An existing configuration row is updated, otherwise one is inserted. The flag is stored
        ' as the text "True" or "False" and is also copied to the shared variable.
        ConsultaSQL("Select * from ConfiguracionGeneral", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            EjecutaSQL("Update ConfiguracionGeneral Set NumsSerieEnConceptoAlbaranEntrada='" & IIf(chIncluirNumsSerie.Checked, "True", "False") & "'")
        Else
            EjecutaSQL("Insert into ConfiguracionGeneral (NumsSerieEnConceptoAlbaranEntrada) values ('" & IIf(chIncluirNumsSerie.Checked, "True", "False") & "')")
        End If
        NumsSerieConceptoAlbaranEntrada = chIncluirNumsSerie.Checked
    End Sub
End Class
