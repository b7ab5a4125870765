' Form logic for a delivery-note (albarán) screen: it turns barcode scans into rows of the
' materials grid, keeps the serial-number table in step when rows are deleted, and saves the
' "include serial numbers" option on close. It also relabels the linked-document frame, opens an
' invoice form from the note, and changes the client. Scans reach the form through the shared
' DatosEscaner buffer, which tmrEscaner polls. Each added row triggers the net and gross total
' recalculations.
Imports GestServicios.ModuloComun
Imports System.Data.SqlClient

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one note line as text, one field per materials column, including quantity, credit,
    ''' discount and amount.
    ''' </summary>
    Structure TipoAlbaran
        Public Cantidad As String
        Public Abono As String
        Public Concepto As String
        Public Referencia As String
        Public Precio As String
        Public Dto As String
        Public Importe As String
    End Structure


    'Tabla de números de serie de la orden de trabajo


    Private Sub tmrEscaner_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEscaner.Tick
        Dim ds As DataSet
        Dim fila As Integer
        Dim ref As String
        ' With no active MDI child nothing is done, and the timer keeps running.
        If Principal.ActiveMdiChild Is Nothing Then
        Else
            ' Leaves early when another child form is active, without stopping the timer, so the
            ' scan stays in the buffer for the form that owns it.
            If Principal.ActiveMdiChild.Name <> Me.Name Then Exit Sub
            tmrEscaner.Stop()
            tmrEscaner.Enabled = False
            ' Scans are taken only while the materials search button is enabled.
            If btnBuscarArticulos1.Enabled Then
                If DatosEscaner <> "" Then
                    ref = LeerCodigoBarrasArticulo(DatosEscaner)
                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(ref, "'", "''") & "'", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        ' If one row is selected, the new row is moved to sit just above it. For
                        ' example, with row 2 selected, Add returns 5. The copy is inserted at 2,
                        ' so the appended row moves to 6 and is removed. The selected row moves to
                        ' 3, which gives fila = 2.
                        fila = dgMateriales.Rows.Add
                        If dgMateriales.SelectedRows.Count = 1 Then
                            dgMateriales.Rows.InsertCopy(fila, dgMateriales.SelectedRows(0).Index)
                            dgMateriales.Rows.RemoveAt(fila + 1)
                            fila = dgMateriales.SelectedRows(0).Index - 1
                        End If
                        dgMateriales.Rows(fila).Cells(cNArticulo.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "")
                        dgMateriales.Rows(fila).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "")
                        dgMateriales.Rows(fila).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
                        dgMateriales.Rows(fila).Cells(cCantidadMaterial.Name).Value = ""
                        dgMateriales.Rows(fila).Cells(cAbonoMaterial.Name).Value = ""
                        ' Price comes from the article reference, any price read from the barcode,
                        ' the cost without VAT and the client number, and is shown with four
                        ' decimals.
                        dgMateriales.Rows(fila).Cells(cPrecioMaterial.Name).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), ""), ExtraerPrecio(ref), ExtraeCampo(ds.Tables(0).Rows(0).Item("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        dgMateriales.Rows(fila).Cells(cDtoMaterial.Name).Value = ExtraerDtoMaterial(ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), ""), txtNCliente.Text)
                        dgMateriales.Rows(fila).Cells(cImporteMaterial.Name).Value = "0,00"
                        dgMateriales.Rows(fila).Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                        dgMateriales.Rows(fila).Cells(cDtoNetoMaterial.Name).Value = ""
                        dgMateriales.Rows(fila).Cells(cImporteNetoMaterial.Name).Value = "0,00"
                        dgMateriales.Rows(fila).Cells(cFacturarMaterial.Name).Value = "Sí"
                        dgMateriales.Rows(fila).Cells(cFacturarMaterial.Name).Style.BackColor = Color.LightGreen
                        ' Articles flagged AExtinguir get red reference and concept text. The else
                        ' branch resets the colour, because the row may be a copy of a red row.
                        If ExtraeCampo(ds.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            dgMateriales.Rows(fila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                            dgMateriales.Rows(fila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                        Else
                            dgMateriales.Rows(fila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                            dgMateriales.Rows(fila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                        End If
                        ' Net totals are recalculated before gross totals.
                        CalcularTotalMaterialesNeto()
                        CalcularTotalMateriales()
                    End If
                    ' The buffer is cleared even when no article matched, so an unknown code is
                    ' dropped rather than retried.
                    DatosEscaner = ""
                End If
            End If
            tmrEscaner.Enabled = True
            tmrEscaner.Start()
        End If
    End Sub


    ''' <summary>
    ''' Stops the scanner first, then saves the checkbox state in ConfiguracionGeneral and the
    ''' shared NumsSerieConceptoAlbaran flag.
    ''' </summary>
    Private Sub frmDetalleAlbaran_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        Dim ds As DataSet
        ConsultaSQL("Select * from ConfiguracionGeneral", ds)
        ' Existing configuration is updated (the UPDATE has no WHERE, so it applies to every row).
        ' With an empty table, a row is inserted instead.
        If ds.Tables(0).Rows.Count > 0 Then
            EjecutaSQL("Update ConfiguracionGeneral Set NumsSerieEnConceptoAlbaran='" & IIf(chIncluirNumsSerie.Checked, "True", "False") & "'")
        Else
            EjecutaSQL("Insert into ConfiguracionGeneral (NumsSerieEnConceptoAlbaran) values ('" & IIf(chIncluirNumsSerie.Checked, "True", "False") & "')")
        End If
        NumsSerieConceptoAlbaran = chIncluirNumsSerie.Checked
    End Sub

    Private Sub dgMateriales_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgMateriales.UserDeletingRow
        Dim df As DataView
        Dim fila As dsNumSerie.NumSerieRow

        ' The view keeps only the serial numbers whose NArticulo matches the row being deleted.
        df = New DataView(numerosSerie, "NArticulo='" & dgMateriales.Rows(e.Row.Index).Cells(cNArticulo.Name).Value & "'", "", DataViewRowState.CurrentRows)
        ' The view is live, so removing a row drops it from df. The count is re-read on each pass
        ' until no matching serial numbers remain.
        While df.ToTable.Rows.Count > 0
            fila = df.Item(0).Row
            numerosSerie.RemoveNumSerieRow(fila)
        End While
    End Sub

    ''' <summary>
    ''' All three radio handlers share the same logic, so the caption follows whichever option is
    ''' checked. Aviso is tested before Reparación, and Orden is the fallback.
    ''' </summary>
    Private Sub rbOrden_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbOrden.CheckedChanged
        If rbAviso.Checked Then
            frOrden.Text = "Aviso Asociado"
            Label26.Text = "Aviso :"
        ElseIf rbReparacion.Checked Then
            frOrden.Text = "Reparación Asociada"
            Label26.Text = "Reparación :"
        Else
            frOrden.Text = "Orden Asociada"
            Label26.Text = "Orden :"
        End If
    End Sub

    Private Sub rbReparacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbReparacion.CheckedChanged
        If rbAviso.Checked Then
            frOrden.Text = "Aviso Asociado"
            Label26.Text = "Aviso :"
        ElseIf rbReparacion.Checked Then
            frOrden.Text = "Reparación Asociada"
            Label26.Text = "Reparación :"
        Else
            frOrden.Text = "Orden Asociada"
            Label26.Text = "Orden :"
        End If
    End Sub

    Private Sub rbAviso_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAviso.CheckedChanged
        If rbAviso.Checked Then
            frOrden.Text = "Aviso Asociado"
            Label26.Text = "Aviso :"
        ElseIf rbReparacion.Checked Then
            frOrden.Text = "Reparación Asociada"
            Label26.Text = "Reparación :"
        Else
            frOrden.Text = "Orden Asociada"
            Label26.Text = "Orden :"
        End If
    End Sub

    Private Sub dpFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpFecha.ValueChanged
        ' Only an unsaved note gets a fresh number when the date changes, since the code may
        ' depend on the date.
        If NuevoAlbaran Then lbNAlbaran.Text = AsignarCodigoAlbaran()
    End Sub

    Private Sub chIncluirNumsSerie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chIncluirNumsSerie.CheckedChanged
    End Sub


    Private Sub btnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacturar.Click
        Facturar()
    End Sub


    ''' <summary>
    ''' Reads the stored note by series plus number. If it is not saved yet, nothing happens. Only
    ''' notes that are validated and have no invoice number can be invoiced.
    ''' </summary>
    Private Sub Facturar()
        Dim ds As DataSet
        Dim Facturado As Boolean
        Dim Validado As Boolean
        ConsultaSQL("Select NFactura,Validado From Albaranes Where NALbaran='" & Replace(cbSerie.Text & lbNAlbaran.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ' Any non-empty NFactura counts as already invoiced.
            If ExtraeCampo(ds.Tables(0).Rows(0)("NFactura"), "") <> "" Then Facturado = True
            Validado = ExtraeCampo(ds.Tables(0).Rows(0)("Validado"), False)
        Else
            Exit Sub
        End If

        If Facturado Then
            MsgBox("No se pueden facturar albaranes ya facturados", MsgBoxStyle.Exclamation)
        ElseIf Not Validado Then
            MsgBox("No se pueden facturar albaranes no validados.", MsgBoxStyle.Exclamation)
        Else
            ' The array has two slots, but only the first is filled, matching NAlbaranes = 1.
            Dim datos(1) As String
            datos(0) = cbSerie.Text & lbNAlbaran.Text

            ' When GetAvailableName returns False, the existing "Nueva Factura" window is brought
            ' up through AbrirFormAbierto instead of opening a second one.
            If Principal.GetAvailableName("Nueva Factura") = False Then
                Principal.AbrirFormAbierto("Nueva Factura")
            Else
                Dim frm As New frmDetalleFactura
                ' The full note row is reloaded to take its client for the new invoice, which
                ' starts empty and is marked as coming from a note.
                ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & Replace(cbSerie.Text & lbNAlbaran.Text, "'", "''") & "'", ds)
                frm.NCliente = ds.Tables(0).Rows(0)("NCliente")
                frm.NAlbaranes = 1
                frm.ProcedenteAlbaran = True
                frm.NFactura = ""
                frm.Albaranes = datos
                Principal.AbrirForm(frm, "Nueva Factura")
            End If

        End If
    End Sub


    ''' <summary>
    ''' Opens the client picker modally with this form as owner, and acts only when it reports ok.
    ''' </summary>
    Private Sub btnCrear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrear.Click
        Dim frm As New frmClientes()

        frm.Owner = Me
        frm.ShowDialog()
        If frm.ok Then
            ' A saved note whose client actually changed keeps its data and has its prices
            ' recalculated. A new note, or the same client chosen again, reloads the client's data
            ' instead.
            If Not NuevoAlbaran And txtNCliente.Text <> frm.codigo Then
                txtNCliente.Text = frm.codigo
                txtCliente.Text = frm.nombre
                RecalcularPrecios(sender, e)
            Else
                txtNCliente.Text = frm.codigo
                txtCliente.Text = frm.nombre
                CargarDatosCliente()
            End If

        End If
    End Sub

End Class
