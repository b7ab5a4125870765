' Loads an order and its lines from the database into the detail form, numbers new orders per
' series and year, and keeps line amounts, totals and column layout in step with the valuation
' options. CargarPedido fills the materials grid from DetallePedido joined with Articulos, then
' the header from Pedidos, then the linked order's subject, and finishes with Valoracion and
' Validar. Choosing a different client on an existing order reprices every line through
' RecalcularPrecios, which recomputes each row with CalcularImporte and CalcularImporteNeto before
' refreshing the totals. The total routines share lbBaseImponible, so the order they run in
' decides which figure it shows. Habilitar and Bloquear switch the form between viewing and
' editing.
Partial Public Class frmDetallePedido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the order code without its leading series character: two year digits plus a
    ''' four-digit counter, e.g. "240038".
    ''' </summary>
    Private Function AsignarCodigoPedido() As String
        Dim DatosPedido As DataSet
        If NuevoAlbaran = False Then
            ' An existing order that keeps its series keeps its number: for NPedido "A240037" with
            ' series "A" this returns "240037" without querying.
            If Mid(NPedido, 1, 1) = cbSerie.Text Then Return Mid(NPedido, 2, 6)
        End If
        ' Finds the highest stored code that starts with the series plus the two-digit year of
        ' dpFecha, e.g. "A24%" for series A in 2024.
        ConsultaSQL("SELECT MAX(NPedido) as Maximo FROM Pedidos WHERE NPedido LIKE '" & Replace(cbSerie.Text, "'", "''") & Mid(dpFecha.Value.Year, 3, 4) & "%'", DatosPedido)
        If ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item(0), "") = "" Then
            ' No order yet for that series and year, so numbering restarts at 0001.
            Return Mid(dpFecha.Value.Year, 3, 4) & "0001"
        Else
            ' Characters 4 to 7 of the highest code are the counter: "A240037" gives "0037", plus
            ' one gives "240038". A counter of 9999 formats as "10000", giving five digits.
            Return Mid(dpFecha.Value.Year, 3, 4) & Format(CDbl(Mid(ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item(0), ""), 4, 4)) + 1, "0000")
        End If
    End Function
    ''' <summary>
    ''' Turns the editable parts of the form on or off together; the status frame takes the opposite
    ''' state, and GroupBox2 is enabled whatever the argument.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        GroupBox1.Enabled = activo
        GroupBox2.Enabled = True
        GroupBox3.Enabled = activo
        GroupBox4.Enabled = activo
        GroupBox5.Enabled = activo
        frOrden.Enabled = activo
        frEstado.Enabled = Not activo
        btnBuscarArticulos1.Enabled = activo
        btnAñadirLinea1.Enabled = activo
        btnEliminarLinea1.Enabled = activo
        dgMateriales.ReadOnly = Not activo

    End Sub
    ''' <summary>
    ''' Save and Cancel are available only while editing; New, Modify, Close and Print only while
    ''' not.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnImprimir.Enabled = Not activo
    End Sub
    ''' <summary>
    ''' Rebuilds the grid and header for the order in NPedido; the lines go into the DatosAlbaran
    ''' dataset, not a local one.
    ''' </summary>
    Private Sub CargarPedido(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim DatosPedido As DataSet
        Dim n As Integer
        Dim Fila As Integer

        dgMateriales.Rows.Clear()
        ' The left join keeps lines whose reference has no article, and those rows get null
        ' article columns; NConcepto keeps the lines in their saved order.
        ConsultaSQL("SELECT DetallePedido.*, Articulos.AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock FROM DetallePedido LEFT OUTER JOIN Articulos ON DetallePedido.Referencia=Articulos.Referencia WHERE DetallePedido.NPedido='" & Replace(NPedido, "'", "''") & "' ORDER BY DetallePedido.NConcepto", DatosAlbaran)
        For n = 0 To DatosAlbaran.Tables(0).Rows.Count - 1
            Fila = dgMateriales.Rows.Add()
            dgMateriales.Rows(Fila).Cells(cCantidadMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("Cantidad"), "")
            dgMateriales.Rows(Fila).Cells(cCantidadServida.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("CantidadServida"), "")
            dgMateriales.Rows(Fila).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("Referencia"), "")
            dgMateriales.Rows(Fila).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("Concepto"), "")
            dgMateriales.Rows(Fila).Cells(cDtoMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("Dto"), "")
            ' Prices are shown with four decimals and amounts with two, matching the formats
            ' CalcularImporte and CalcularImporteNeto write back.
            dgMateriales.Rows(Fila).Cells(cPrecioMaterial.Name).Value = Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("Precio"), 0), "0.0000")
            dgMateriales.Rows(Fila).Cells(cImporteMaterial.Name).Value = Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("Importe"), 0), "0.00")
            dgMateriales.Rows(Fila).Cells(cDtoNetoMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("DtoNeto"), 0)
            dgMateriales.Rows(Fila).Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("Neto"), 0), "0.0000")
            dgMateriales.Rows(Fila).Cells(cImporteNetoMaterial.Name).Value = Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("ImporteNeto"), 0), "0.00")
            dgMateriales.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("NArticulo"), "")
            ' Articles flagged AExtinguir are shown in red; the explicit black in the other branch
            ' covers a row keeping a style from an earlier load.
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("AExtinguir"), False) Then
                dgMateriales.Rows(Fila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                dgMateriales.Rows(Fila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
            Else
                dgMateriales.Rows(Fila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                dgMateriales.Rows(Fila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
            End If
            ' A non-empty article name means the join found the article, so only then is the stock
            ' and price tooltip built.
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("NombreArt"), "") <> "" Then
                Dim NombreArt As String
                Dim RefArt As String
                Dim extra As Double
                Dim Stock As Double
                Dim StockMin As Double
                NombreArt = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("NombreArt"), "")
                RefArt = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("Referencia"), "")
                ' The price is formatted to four decimals and then stored in a Double, so the
                ' tooltip shows it rounded to four places.
                extra = Format(ExtraerPrecio(DatosAlbaran.Tables(0).Rows(n)("NArticuloArt")), "0.0000")
                StockMin = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("StockMinimo"), 0)
                Stock = ExtraeCampo(DatosAlbaran.Tables(0).Rows(n)("Stock"), 0)
                Dim ToolTextArt As String = "Referencia:" & vbNewLine & RefArt & vbNewLine & vbNewLine & "Nombre:" & vbNewLine & NombreArt & vbNewLine & vbNewLine & "PVP: " & Format(extra, "#,##0.0000") & vbNewLine & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMin, "#,##0.00")
                dgMateriales.Item(cReferenciaMaterial.Name, Fila).ToolTipText = ToolTextArt
                dgMateriales.Item(cConceptoMaterial.Name, Fila).ToolTipText = ToolTextArt
            End If
        Next
        ' Header query; the same DatosPedido variable is reused below for the linked order lookup.
        ConsultaSQL("SELECT *, TiposIVA.Nombre AS NombreIVA FROM Pedidos LEFT OUTER JOIN TiposIVA ON Pedidos.TipoIVA = TiposIVA.NIVA WHERE NPedido='" & Replace(NPedido, "'", "''") & "'", DatosPedido)
        If DatosPedido.Tables(0).Rows.Count > 0 Then
            ' Bloqueo stays True while the header controls are filled from the record and is set
            ' back to False once they are.
            Bloqueo = True
            ' NPedido is split as series plus number: "A240037" gives series "A" and number
            ' "240037", the same layout AsignarCodigoPedido reads.
            cbSerie.Text = Mid(ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("NPedido"), ""), 1, 1)
            lbNPedido.Text = Mid(ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("NPedido"), ""), 2, 6)
            txtNManual.Text = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("NPedidoCliente"), "")
            lbNOrden.Text = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("NOrden"), "")
            txtNCliente.Text = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("NCliente"), "")
            txtCliente.Text = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Cliente"), "")
            dpFecha.Value = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Fecha"), "")
            chObservaciones.Checked = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("ImprimirObservaciones"), False)
            ' 0 selects net valuation and 1 selects retail; any other value leaves both option
            ' buttons as they were.
            Select Case ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("ValoradoPVP"), 0)
                Case 0
                    opNeto.Checked = True
                Case 1
                    opPVP.Checked = True
            End Select
            chValorado.Checked = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Valorado"), False)
            txtObservaciones.Text = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Observaciones"), "")
            Validado = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Validado"), False)
            chOcultarImporte.Checked = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("OcultarImporte"), False)

            Bloqueo = False
            ' A null state is treated as PENDIENTE; a state not listed here leaves the button's
            ' text and colour unchanged.
            Select Case ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Estado"), "PENDIENTE")
                Case "PENDIENTE"
                    btnEstado.Text = "PENDIENTE"
                    btnEstado.BackColor = System.Drawing.Color.Coral
                Case "SERVIDO PARC"
                    btnEstado.Text = "SERVIDO PARC"
                    btnEstado.BackColor = System.Drawing.Color.FromArgb(252, 250, 148)
                Case "SERVIDO"
                    btnEstado.Text = "SERVIDO"
                    btnEstado.BackColor = System.Drawing.Color.FromArgb(176, 255, 184)
                Case "ARCHIVADO"
                    btnEstado.Text = "ARCHIVADO"
                    btnEstado.BackColor = System.Drawing.Color.FromArgb(148, 184, 250)
            End Select
        End If
        If lbNOrden.Text <> "" Then
            ' A linked order beginning with "S" is looked up in Subordenes by NSuborden, any other
            ' in Ordenes by NOrden.
            If Mid(lbNOrden.Text, 1, 1) = "S" Then
                ConsultaSQL("SELECT * FROM Subordenes WHERE NSuborden='" & Replace(lbNOrden.Text, "'", "''") & "'", DatosPedido)
            Else
                ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(lbNOrden.Text, "'", "''") & "'", DatosPedido)
            End If
            ' The subject label is only overwritten when the linked order exists.
            If DatosPedido.Tables(0).Rows.Count > 0 Then
                lbAsuntoOrden.Text = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Asunto"), "")
            End If
        End If
        ' Valoracion runs after the header is loaded so column visibility follows the stored
        ' Valorado and ValoradoPVP flags.
        Valoracion()
        Validar()
    End Sub
    ''' <summary>
    ''' Opens the client search modally; an empty Codigo leaves the form untouched.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim BuscaCliente As New dlgBuscador
        BuscaCliente.Owner = Me
        BuscaCliente.TipoBuscador = 1
        BuscaCliente.ShowDialog()
        If BuscaCliente.Codigo <> "" Then
            ' Only an existing order whose client actually changes gets its lines repriced; a new
            ' order, or reselecting the same client, loads the client's data instead.
            If Not NuevoAlbaran And txtNCliente.Text <> BuscaCliente.Codigo Then
                txtNCliente.Text = BuscaCliente.Codigo
                txtCliente.Text = BuscaCliente.Nombre
                RecalcularPrecios(sender, e)
            Else
                txtNCliente.Text = BuscaCliente.Codigo
                txtCliente.Text = BuscaCliente.Nombre
                CargarDatosCliente()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rereads every line's article and replaces both prices from it; Editar is held False for the
    ''' loop and set back to True at the end.
    ''' </summary>
    Private Sub RecalcularPrecios(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim DatosArt As New DataSet
        Editar = False
        For Each Row As DataGridViewRow In dgMateriales.Rows
            If Row.IsNewRow = False Then
                ' Rows without a reference, and references not found in Articulos, keep their
                ' current prices and amounts.
                If Row.Cells(cReferenciaMaterial.Name).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" + Replace(Row.Cells(cReferenciaMaterial.Name).Value, "'", "''") + "'", DatosArt)
                    If DatosArt.Tables(0).Rows.Count > 0 Then
                        Row.Cells(cPrecioMaterial.Name).Value = Format(ExtraerPrecio(ExtraeCampo(DatosArt.Tables(0).Rows(0)("NArticulo"), "")), "0.0000")
                        ' The retail and net amounts are recomputed from the new prices.
                        Row.Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(DatosArt.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                        CalcularImporte(Row.Index)
                        CalcularImporteNeto(Row.Index)
                        If ExtraeCampo(DatosArt.Tables(0).Rows(0)("AExtinguir"), False) Then
                            Row.Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                            Row.Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                        Else
                            Row.Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                            Row.Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                        End If
                    End If
                End If
            End If
        Next
        ' Both total routines write lbBaseImponible; the retail one runs second, so its figure is
        ' the one left in the base.
        CalcularTotalMaterialesNeto()
        CalcularTotalMateriales()
        Editar = True
    End Sub
    ''' <summary>
    ''' Line amount is quantity times price less the discount percentage; e.g. 3 × 12.50 = 37.50,
    ''' minus 10% = 33.75. The cell ends holding the discounted value.
    ''' </summary>
    Private Sub CalcularImporte(ByVal Fila As Integer)
        Dim Ctd As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cCantidadMaterial.Name).Value, "0")
        Dim CtdServida As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cCantidadServida.Name).Value, "0")
        Dim DTO As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cDtoMaterial.Name).Value, "0")
        Dim Precio As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cPrecioMaterial.Name).Value, "0")
        Dim importe As Double
        importe = Ctd * Precio
        dgMateriales.Rows(Fila).Cells(cImporteMaterial.Name).Value = Format(importe, "0.00")
        importe = importe - ((importe * DTO) / 100)
        dgMateriales.Rows(Fila).Cells(cImporteMaterial.Name).Value = Format(importe, "0.00")
    End Sub
    ''' <summary>
    ''' Same calculation on the net columns; e.g. 2 × 8.0000 = 16.00, minus a 25% net discount =
    ''' 12.00.
    ''' </summary>
    Private Sub CalcularImporteNeto(ByVal Fila As Integer)
        Dim Ctd As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cCantidadMaterial.Name).Value, "0")
        Dim DTO As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cDtoNetoMaterial.Name).Value, "0")
        Dim Precio As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cPrecioNetoMaterial.Name).Value, "0")
        Dim importe As Double
        importe = Ctd * Precio
        importe = importe - ((importe * DTO) / 100)
        dgMateriales.Rows(Fila).Cells(cImporteNetoMaterial.Name).Value = Format(importe, "0.00")
    End Sub
    ''' <summary>
    ''' Sums the retail or the net amount column depending on opPVP, then copies the total into the
    ''' base.
    ''' </summary>
    Private Sub CalcularTotalMateriales()
        Dim Total As Double = 0
        For Each Row As DataGridViewRow In dgMateriales.Rows
            If opPVP.Checked Then
                Total = Total + TextoNumerico(Row.Cells(cImporteMaterial.Name).Value, "0")
            Else
                Total = Total + TextoNumerico(Row.Cells(cImporteNetoMaterial.Name).Value, "0")
            End If
        Next
        lbTotalMateriales.Text = Format(Total, "#,##0.00")
        ' The base is parsed back from the grouped text under the current culture: 1234.5 shows as
        ' "1,234.50" in both labels.
        lbBaseImponible.Text = Format(CDbl(lbTotalMateriales.Text), "#,##0.00")
    End Sub
    ''' <summary>
    ''' Always sums the net amounts, whichever valuation option is selected.
    ''' </summary>
    Private Sub CalcularTotalMaterialesNeto()
        Dim Total As Double = 0
        For Each Row As DataGridViewRow In dgMateriales.Rows
            Total = Total + TextoNumerico(Row.Cells(cImporteNetoMaterial.Name).Value, "0")
        Next
        lbTotalNetoMateriales.Text = Format(Total, "#,##0.00")
        lbBaseImponible.Text = Format(CDbl(lbTotalNetoMateriales.Text), "#,##0.00")
    End Sub
    Private Sub chValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        Valoracion()
    End Sub
    ''' <summary>
    ''' In valued mode the concept column narrows to 405 to leave room for the price columns;
    ''' otherwise it widens to 585 and all price, amount and total controls are hidden.
    ''' </summary>
    Private Sub Valoracion()
        If chValorado.Checked Then
            Label5.Visible = True
            Label7.Visible = True
            Label18.Visible = True
            Label10.Visible = True
            lbBaseImponible.Visible = True
            lbTotalMateriales.Visible = True
            dgMateriales.Columns(cConceptoMaterial.Name).Width = 405
            opNeto.Visible = True
            opPVP.Visible = True
            ' With neither option chosen, retail valuation is selected by default.
            If opNeto.Checked = False And opPVP.Checked = False Then opPVP.Checked = True
            ' Net mode shows the net discount, price and amount columns and hides the retail ones;
            ' retail mode does the reverse.
            If opNeto.Checked Then
                Label14.Visible = True
                Label19.Visible = True
                lbTotalNetoMateriales.Visible = True
                dgMateriales.Columns(cDtoMaterial.Name).Visible = False
                dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
                dgMateriales.Columns(cImporteMaterial.Name).Visible = False
                dgMateriales.Columns(cDtoNetoMaterial.Name).Visible = True
                dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = True
                dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = True
            ElseIf opPVP.Checked Then
                dgMateriales.Columns(cDtoMaterial.Name).Visible = True
                dgMateriales.Columns(cPrecioMaterial.Name).Visible = True
                dgMateriales.Columns(cImporteMaterial.Name).Visible = True
                dgMateriales.Columns(cDtoNetoMaterial.Name).Visible = False
                dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = False
                dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = False
            End If
        Else
            dgMateriales.Columns(cConceptoMaterial.Name).Width = 585
            dgMateriales.Columns(cDtoMaterial.Name).Visible = False
            dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
            dgMateriales.Columns(cImporteMaterial.Name).Visible = False
            dgMateriales.Columns(cDtoNetoMaterial.Name).Visible = False
            dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = False
            dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = False
            Label5.Visible = False
            Label7.Visible = False
            Label18.Visible = False
            Label10.Visible = False
            lbBaseImponible.Visible = False
            lbTotalMateriales.Visible = False
            opNeto.Visible = False
            opPVP.Visible = False
            Label14.Visible = False
            Label19.Visible = False
            lbTotalNetoMateriales.Visible = False
        End If
    End Sub
    Private Sub dgMateriales_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales.CellClick

    End Sub
End Class
