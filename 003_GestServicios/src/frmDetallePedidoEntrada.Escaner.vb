' Handles barcode scans on the incoming-order detail form. A timer checks the DatosEscaner buffer,
' looks the scanned code up in Articulos and fills a dgConceptos row with the article's reference,
' name, number and cost. Changing the date gives a new order a fresh number.
Partial Public Class frmDetallePedidoEntrada
  Inherits System.Windows.Forms.Form

  Private Sub tmrEscaner_Tick(sender As System.Object, e As System.EventArgs) Handles tmrEscaner.Tick
    Dim registros As DataSet = Nothing
    Dim fila As Integer
    Dim CodigoArticulo As String

    ' Scans are handled only while this form is the active MDI child.
    If Principal.ActiveMdiChild Is Nothing Then Exit Sub
    If Principal.ActiveMdiChild.Name <> Name Then Exit Sub

    ' The timer is paused while a scan is handled and restarted at the end, on every path past the
    ' two checks above.
    tmrEscaner.Stop()
    tmrEscaner.Enabled = False
    If btnBuscarArticulos.Enabled Then
      If DatosEscaner <> "" Then
        CodigoArticulo = LeerCodigoBarrasArticulo(DatosEscaner)
        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(CodigoArticulo, "'", "''") & "'", registros)
        If registros.Tables(0).Rows.Count > 0 Then
          fila = dgConceptos.Rows.Add()
          ' With one row selected, the new blank row is moved into that row's place. For example,
          ' with five rows and row 2 selected, Add returns 5, the copy goes in at 2, row 6 is
          ' removed, and fila becomes 3 - 1 = 2.
          If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(fila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(fila + 1)
            fila = dgConceptos.SelectedRows(0).Index - 1
          End If
          dgConceptos.Rows.Item(fila).Cells(cServido.Name).Value = "No"
          dgConceptos.Rows.Item(fila).Cells(cReferencia.Name).Value = ExtraeCampo(registros.Tables(0).Rows(0).Item("Referencia"), "")
          dgConceptos.Rows.Item(fila).Cells(cConcepto.Name).Value = ExtraeCampo(registros.Tables(0).Rows(0).Item("Nombre"), "")
          dgConceptos.Rows.Item(fila).Cells(cCantidad.Name).Value = ""
          dgConceptos.Rows.Item(fila).Cells(cNArticulo.Name).Value = ExtraeCampo(registros.Tables(0).Rows(0).Item("NArticulo"), "")
          dgConceptos.Rows.Item(fila).Cells(cRecibido.Name).Value = ""
          dgConceptos.Rows.Item(fila).Cells(cPrecio.Name).Value = Format(ExtraeCampo(registros.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
          dgConceptos.Rows.Item(fila).Cells(cDto.Name).Value = ""
          dgConceptos.Rows.Item(fila).Cells(cImporte.Name).Value = "0,00"
          If ExtraeCampo(registros.Tables(0).Rows(0).Item("AExtinguir"), False) Then
            dgConceptos.Rows(fila).Cells(cReferencia.Name).Style.ForeColor = Color.Red
            dgConceptos.Rows(fila).Cells(cConcepto.Name).Style.ForeColor = Color.Red
          Else
            dgConceptos.Rows(fila).Cells(cReferencia.Name).Style.ForeColor = Color.Black
            dgConceptos.Rows(fila).Cells(cConcepto.Name).Style.ForeColor = Color.Black
          End If
        End If
        ' The buffer is cleared even when no article matches, so an unknown code is dropped.
        DatosEscaner = ""
      End If
    End If
    tmrEscaner.Enabled = True
    tmrEscaner.Start()
  End Sub

  Private Sub dpFecha_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dpFecha.ValueChanged
    ' Existing orders keep their number when the date changes.
    If NuevoPedido Then
      lbNPedido.Text = AsignarCodigoPedido()
    End If
  End Sub
End Class
