''' <summary>
''' Lists the lines of one incoming order that are still pending, so the user can enter how much of
''' each has arrived. The caller sets NPedido and optionally Referencia before showing the dialog.
''' Load then runs CargarPedido, which fills dgConceptos with one row per line whose quantity
''' exceeds what was already received. After closing, the caller reads ok and the grid.
''' </summary>
Public Class dlgAlbaranarLineasPedidos
    Private DatosPedido As DataSet
    ''' <summary>
    ''' A line is highlighted only when its reference equals this value and is not empty.
    ''' </summary>
    Public Referencia As String
    ''' <summary>
    ''' Must be set before the form loads; single quotes are doubled before it goes into the query.
    ''' </summary>
    Public NPedido As String
    ''' <summary>
    ''' Set to True only by Aceptar; closing the window any other way does not change it.
    ''' </summary>
    Public ok As Boolean

    Private Sub dlgAlbaranarLineasPedidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarPedido()
    End Sub
    Private Sub CargarPedido()
        Dim Cantidad As Double
        ' The LEFT OUTER JOIN keeps lines whose article is missing from Articulos; their article
        ' columns come back null, so such rows get no tooltip.
        ConsultaSQL("SELECT DetallePedidoEntrada.NConcepto,DetallePedidoEntrada.NArticulo,CASE DetallePedidoEntrada.Servido WHEN 0 THEN 'No' WHEN 1 THEN 'Sí' END AS Servido,DetallePedidoEntrada.Cantidad," & _
            "DetallePedidoEntrada.Recibido,DetallePedidoEntrada.Referencia,DetallePedidoEntrada.Concepto," & _
            "DetallePedidoEntrada.Descuento,DetallePedidoEntrada.Precio,DetallePedidoEntrada.Importe" & _
            ",Articulos.AExtinguir as AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock,Articulos.CosteSinIva" & _
            " FROM DetallePedidoEntrada LEFT OUTER JOIN Articulos ON DetallePedidoEntrada.NArticulo=Articulos.NArticulo WHERE DetallePedidoEntrada.NPedido='" & Replace(NPedido, "'", "''") & "' ORDER BY DetallePedidoEntrada.NConcepto", DatosPedido)

        dgConceptos.Rows.Clear()
        For Each Drl As DataRow In DatosPedido.Tables(0).Rows
            Dim Fila As Integer
            Dim ConceptosRecibidos As Double = CDbl(ExtraeCampo(Drl.Item("Recibido"), 0))
            Cantidad = CDbl(ExtraeCampo(Drl.Item("Cantidad"), 0))
            ' Only lines with a pending quantity are shown: Cantidad 10 and Recibido 4 give a row
            ' with 6, while fully received or over-received lines are skipped.
            If Cantidad - ConceptosRecibidos > 0 Then
                Fila = dgConceptos.Rows.Add
                ' The row's Tag keeps the line's NConcepto so each grid row can be traced back to
                ' its order line.
                dgConceptos.Rows(Fila).Tag = ExtraeCampo(Drl.Item("NConcepto"), "")
                dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(Drl.Item("NArticulo"), "")
                ' Recibido starts at 0 for the user to fill in.
                dgConceptos.Rows(Fila).Cells(cRecibido.Name).Value = 0
                dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ExtraeCampo(Drl.Item("Referencia"), "")
                dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ExtraeCampo(Drl.Item("Concepto"), "")
                dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad - ConceptosRecibidos
                ' A null price shows as an empty cell rather than 0, and the same holds for
                ' discount and amount.
                dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = IIf(IsDBNull(Drl.Item("Precio")), "", Format(ExtraeCampo(Drl.Item("Precio"), ""), "0.0000"))
                dgConceptos.Rows(Fila).Cells(cDto.Name).Value = IIf(IsDBNull(Drl.Item("Descuento")), "", Format(ExtraeCampo(Drl.Item("Descuento"), ""), "0.00"))
                dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = IIf(IsDBNull(Drl.Item("Importe")), "", Format(ExtraeCampo(Drl.Item("Importe"), ""), "0.00"))

                ' If several rows match, the grid ends up scrolled to the last one.
                If ExtraeCampo(Drl.Item("Referencia"), "") = Referencia And ExtraeCampo(Drl.Item("Referencia"), "") <> "" Then
                    dgConceptos.Rows(Fila).DefaultCellStyle.BackColor = Color.LightSeaGreen
                    dgConceptos.FirstDisplayedScrollingRowIndex = Fila
                End If
                ' Lines whose article is marked AExtinguir get red text.
                If ExtraeCampo(Drl.Item("AExtinguir"), False) Then dgConceptos.Rows(Fila).DefaultCellStyle.ForeColor = Color.Red
                If ExtraeCampo(Drl.Item("NombreArt"), "") <> "" Then
                    Dim Nombre As String = ExtraeCampo(Drl.Item("NombreArt"), "")
                    Dim REfe As String = ExtraeCampo(Drl.Item("Referencia"), "")
                    ' The cost is rounded to four decimals and shown under the PVP label.
                    Dim Precio As Double = CDbl(Format(ExtraeCampo(Drl.Item("CosteSinIva"), 0), "0.0000"))
                    Dim Minimo As Double = ExtraeCampo(Drl.Item("StockMinimo"), 0)
                    Dim Stock As Double = ExtraeCampo(Drl.Item("Stock"), 0)
                    Dim Tip As String = "Referencia:" & vbCrLf & REfe & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "PVP: " & Format(Precio, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(Minimo, "#,##0.00")
                    dgConceptos(cReferencia.Name, Fila).ToolTipText = Tip
                    dgConceptos(cConcepto.Name, Fila).ToolTipText = Tip
                End If

            End If

        Next
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' EndEdit commits a cell still being edited, so a typed value is not lost when the dialog
        ' closes.
        dgConceptos.EndEdit()
        ok = True
        Me.Close()
    End Sub
End Class
