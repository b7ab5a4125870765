' Turns a pending barcode scan into a new row of the materials grid, renumbers a new order when
' its date changes, and lets the user pick a client. The timer only acts while this form is the
' active MDI child. It pauses itself during the work and restarts at the end. A scan in
' DatosEscaner waits until article search is enabled, and is then consumed once.
Imports ModuloComun
Partial Public Class frmDetallePedido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one delivery-note line, with every field, numbers included, kept as text.
    ''' </summary>
    Structure TipoAlbaran
        Dim Cantidad As String
        Dim Abono As String
        Dim Concepto As String
        Dim Referencia As String
        Dim Precio As String
        Dim Importe As String
    End Structure

#Region "Eventos"

    Private Sub tmrEscaner_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEscaner.Tick
        Dim dsAux As DataSet
        Dim nFila As Integer
        Dim codigo As String

        If Principal.ActiveMdiChild Is Nothing Then Exit Sub
        If Not Principal.ActiveMdiChild.Name = Me.Name Then Exit Sub
        ' Stopping here keeps another tick from starting while this scan is handled. The early
        ' exits above leave the timer running.
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        If btnBuscarArticulos1.Enabled Then

            If Not DatosEscaner = "" Then
                'buscar el articulo con ese codigo de barras
                codigo = LeerCodigoBarrasArticulo(DatosEscaner)
                ' Single quotes are doubled so the code can sit inside the SQL literal.
                ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(codigo, "'", "''") & "'", dsAux)
                If dsAux.Tables(0).Rows.Count > 0 Then
                    'nueva linea en el detalle del pedido
                    nFila = dgMateriales.Rows.Add


                    ' With one selected row, the blank row is moved above it. Example: rows 0-4
                    ' with row 2 selected gives Add nFila 5. The copy goes to index 2, the
                    ' appended row shifts to 6 and is removed, and the selected row is now 3, so
                    ' nFila becomes 2.
                    If dgMateriales.SelectedRows.Count = 1 Then
                        dgMateriales.Rows.InsertCopy(nFila, dgMateriales.SelectedRows(0).Index)
                        dgMateriales.Rows.RemoveAt(nFila + 1)
                        nFila = dgMateriales.SelectedRows(0).Index - 1
                    End If

                    'buscar los datos de ese material
                    dgMateriales.Rows(nFila).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(dsAux.Tables(0).Rows(0).Item("Referencia"), "")
                    dgMateriales.Rows(nFila).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(dsAux.Tables(0).Rows(0).Item("Nombre"), "")
                    ' Quantities and discounts are left blank for the user, and amounts start at a
                    ' comma-decimal zero.
                    dgMateriales.Rows(nFila).Cells(cCantidadMaterial.Name).Value = ""
                    dgMateriales.Rows(nFila).Cells(cCantidadServida.Name).Value = ""
                    ' The sale price comes from the scanned code, while the net price is the
                    ' article's cost without VAT, or 0 when absent.
                    dgMateriales.Rows(nFila).Cells(cPrecioMaterial.Name).Value = Format(ExtraerPrecio(codigo), "0.0000")
                    dgMateriales.Rows(nFila).Cells(cDtoMaterial.Name).Value = ""
                    dgMateriales.Rows(nFila).Cells(cImporteMaterial.Name).Value = "0,00"

                    dgMateriales.Rows(nFila).Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(dsAux.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                    dgMateriales.Rows(nFila).Cells(cDtoNetoMaterial.Name).Value = ""
                    dgMateriales.Rows(nFila).Cells(cImporteNetoMaterial.Name).Value = "0,00"

                    'buscar si el producto tiene marca de color rojo
                    If ExtraeCampo(dsAux.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                        ' Articles flagged AExtinguir show reference and concept in red, and
                        ' others are set explicitly to black.
                        dgMateriales.Rows(nFila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                        dgMateriales.Rows(nFila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                    Else
                        dgMateriales.Rows(nFila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                        dgMateriales.Rows(nFila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                    End If
                End If
                ' Cleared even when no article matched, so an unknown code is dropped.
                DatosEscaner = ""
            End If
        End If
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub

    Private Sub dpFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpFecha.ValueChanged
        ' Only a new order gets its number recomputed from the date.
        If NuevoAlbaran Then
            lbNPedido.Text = AsignarCodigoPedido()
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As New frmClientes
        f.Owner = Me
        f.ShowDialog()
        If f.ok Then
            ' For an existing order with a different client, prices are recalculated. A new order,
            ' or the same client, reloads the client's data instead.
            If Not NuevoAlbaran And Not txtNCliente.Text = f.codigo Then
                txtNCliente.Text = f.codigo
                txtCliente.Text = f.nombre
                RecalcularPrecios(sender, e)
            Else
                txtNCliente.Text = f.codigo
                txtCliente.Text = f.nombre
                CargarDatosCliente()
            End If

        End If

    End Sub

#End Region

End Class
