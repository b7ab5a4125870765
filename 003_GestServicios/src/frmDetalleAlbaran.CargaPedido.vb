' Fills the albarán form from one or more previous orders and manages the form's new, clear and
' edit states. CargarPedido reads the order numbers in Pedidos and loads each order's pending
' lines into dgMateriales, framed by a header row and a blank separator row. It then copies the
' first order's header fields into the form controls, assigns a fresh albarán number and
' recalculates the totals. Nuevo resets the form through Limpiar, which clears the controls and
' ends by calling CargarAlbaran. Habilitar toggles the editing controls, Bloquear switches between
' the browse buttons and Guardar/Cancelar, and AsignarCodigoAlbaran derives the number from the
' series combo and the date's year.
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

#Region "PEDIDO PREVIO"

    ''' <summary>
    ''' Expects Pedidos and NumPedidos to be set before the call; every order in that list is loaded
    ''' into one grid, one block per order.
    ''' </summary>
    Private Sub CargarPedido()

        'Cargas los datos del pedido: numero de serie, numero de cliente, nombre del cliente
        Dim dsPedido As DataSet
        Dim dsDetallePedido As DataSet
        Dim i As Integer
        Dim j As Integer
        Dim strSQL As String = ""
        Dim VentaTotal As Boolean = False
        Dim filaNueva As Integer

        Dim cantidadServida As Double
        Dim cantidad As Double
        Dim stockMinimo As Double
        Dim PVP As Double
        Dim tooltip As String
        Dim numerosDeSerie As dsNumSerie.NumSerieDataTable
        Dim stock As Double

        ' Each order number is quoted and has its single quotes doubled, so Pedidos {"A1","B'2"}
        ' gives 'A1','B''2', and the next step cuts the trailing comma.
        For i = 0 To NumPedidos - 1
            strSQL = strSQL & "'" & Replace(Pedidos(i), "'", "''") & "',"
        Next
        ' Mid with length Length-1 keeps everything except the last character, which is the comma
        ' left by the loop.
        strSQL = Mid(strSQL, 1, strSQL.Length - 1)

        If Pedidos.Length = 1 Then
            VentaTotal = True
        End If

        ' Clears the grid so lines from a previous load do not mix with the orders loaded here.
        Me.dgMateriales.Rows.Clear()

        ' Orders come sorted by date and then number, so the grid blocks follow that order, and
        ' Rows(0) used later for the form header is the earliest order. ConsultaSQL fills
        ' dsPedido.
        ConsultaSQL("SELECT *, TiposIVA.Nombre AS NombreIVA FROM Pedidos LEFT OUTER JOIN TiposIVA ON Pedidos.TipoIVA = TiposIVA.NIVA WHERE NPedido IN (" & strSQL & ") ORDER BY Fecha,NPedido", dsPedido)

        For i = 0 To dsPedido.Tables(0).Rows.Count - 1
            'cantidadServida representa la cantidad que ya está servida
            filaNueva = dgMateriales.Rows.Add
            'PONER LA CABECERA DEL PEDIDO
            dgMateriales.Rows(filaNueva).Cells(cCantidadMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cAbonoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cReferenciaMaterial.Name).Value = ""
            ' The header row carries only the order number and date in the concept column; its
            ' cNPedido stays empty, like the separator row below.
            dgMateriales.Rows(filaNueva).Cells(cConceptoMaterial.Name).Value = "PEDIDO Nº " + ExtraeCampo(dsPedido.Tables(0).Rows(i)("NPedido"), "") + " ** Fecha: " + ExtraeCampo(dsPedido.Tables(0).Rows(i)("Fecha"), "")
            dgMateriales.Rows(filaNueva).Cells(cDtoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cPrecioMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cImporteMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cDtoNetoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cPrecioNetoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cImporteNetoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cNPedido.Name).Value = ""

            'Obtener los datos de los detalles del Pedido
            ConsultaSQL("SELECT DetallePedido.*, Articulos.ObligarNumSerie,Articulos.AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock FROM DetallePedido LEFT OUTER JOIN Articulos ON DetallePedido.Referencia=Articulos.Referencia   WHERE NPedido ='" & Replace(CStr(ExtraeCampo(dsPedido.Tables(0).Rows(i)("NPedido"), "")), "'", "''") & "' ORDER BY NConcepto", dsDetallePedido)
            ' Detail lines are read per order in NConcepto order. The LEFT JOIN on Referencia
            ' keeps lines with no matching article, whose article fields then come back null and
            ' take the ExtraeCampo defaults.
            For j = 0 To dsDetallePedido.Tables(0).Rows.Count - 1
                cantidadServida = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("CantidadServida"), 0)
                cantidad = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("Cantidad"), 0)
                ' Only the pending quantity is shown. Cantidad 10 with CantidadServida 4 gives a
                ' row of 6.00, and a fully served line with a difference of 0 gets no row.
                If cantidad - cantidadServida <> 0 Then
                    filaNueva = dgMateriales.Rows.Add
                    dgMateriales.Rows(filaNueva).Cells(cCantidadMaterial.Name).Value = Format(cantidad - cantidadServida, "0.00")
                    dgMateriales.Rows(filaNueva).Cells(cAbonoMaterial.Name).Value = 0
                    dgMateriales.Rows(filaNueva).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("Referencia"), "")
                    dgMateriales.Rows(filaNueva).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("Concepto"), "")
                    dgMateriales.Rows(filaNueva).Cells(cDtoMaterial.Name).Value = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("Dto"), "")
                    ' Prices are formatted to four decimals and amounts to two. Importe and
                    ' ImporteNeto are copied as stored on the order line, not scaled to the
                    ' pending quantity.
                    dgMateriales.Rows(filaNueva).Cells(cPrecioMaterial.Name).Value = Format(ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("Precio"), 0), "0.0000")
                    dgMateriales.Rows(filaNueva).Cells(cImporteMaterial.Name).Value = Format(ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("Importe"), 0), "0.00")
                    dgMateriales.Rows(filaNueva).Cells(cDtoNetoMaterial.Name).Value = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("DtoNeto"), 0)
                    dgMateriales.Rows(filaNueva).Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("Neto"), 0), "0.0000")
                    dgMateriales.Rows(filaNueva).Cells(cImporteNetoMaterial.Name).Value = Format(ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("ImporteNeto"), 0), "0.00")
                    ' Real lines keep their order number here, while the header and separator rows
                    ' of each block leave it empty.
                    dgMateriales.Rows(filaNueva).Cells(cNPedido.Name).Value = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("NPedido"), "")
                    dgMateriales.Rows(filaNueva).Cells(cNArticulo.Name).Value = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("NArticulo"), "")
                    ' Tag is "1" when the article demands serial numbers and "0" otherwise,
                    ' including lines with no matching article, where the flag defaults to False.
                    dgMateriales.Rows(filaNueva).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("ObligarNumSerie"), False), "1", "0")
                    'Si el articulo está marcado on AExtinguir, se pone de color rojo en el albarán para no suministrar ese artoculo
                    If ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("AExtinguir"), False) Then
                        dgMateriales.Rows(filaNueva).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                        dgMateriales.Rows(filaNueva).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                    Else
                        ' Both branches set the color explicitly, so every loaded line has a
                        ' defined foreground.
                        dgMateriales.Rows(filaNueva).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                        dgMateriales.Rows(filaNueva).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                    End If

                    ' A tooltip is built only when the join found an article with a non-empty
                    ' name.
                    If ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("NombreArt"), "") <> "" Then
                        Dim nombre As String = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("NombreArt"), "")
                        Dim referencia As String = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("Referencia"), "")
                        ' The price from ExtraerPrecio is rounded to four decimals through Format
                        ' before being stored back in the Double PVP.
                        PVP = Format(ExtraerPrecio(dsDetallePedido.Tables(0).Rows(j)("NArticuloArt")), "0.0000")
                        stockMinimo = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("StockMinimo"), 0)
                        stock = ExtraeCampo(dsDetallePedido.Tables(0).Rows(j)("Stock"), 0)

                        ' The same tooltip text goes on both the reference and the concept cell,
                        ' and it shows the price, the current stock and the minimum stock.
                        tooltip = "Referencia:" & vbCrLf & referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & nombre & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(stock, "#,##0.00") & "   Stock Mínimo: " & Format(stockMinimo, "#,##0.00")
                        dgMateriales.Item(cReferenciaMaterial.Name, filaNueva).ToolTipText = tooltip
                        dgMateriales.Item(cConceptoMaterial.Name, filaNueva).ToolTipText = tooltip

                    End If
                End If
            Next

            'Crear una línea en blanco para marcar el final del pedido
            filaNueva = dgMateriales.Rows.Add
            dgMateriales.Rows(filaNueva).Cells(cCantidadMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cAbonoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cReferenciaMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cConceptoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cDtoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cPrecioMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cImporteMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cDtoNetoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cPrecioNetoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cImporteNetoMaterial.Name).Value = ""
            dgMateriales.Rows(filaNueva).Cells(cNPedido.Name).Value = ""
        Next

        'Cargo los datos de la cabecera
        If dsPedido.Tables(0).Rows.Count > 0 Then
            ' Bloqueo stays True only while the header controls below are being filled, and is
            ' lowered again once they are set.
            Bloqueo = True
            ' Header data comes from the first row only, so with several orders the series,
            ' client, date and options all come from the earliest one. The series is the first
            ' character of its order number.
            Me.cbSerie.Text = Mid(ExtraeCampo(dsPedido.Tables(0).Rows(0)("NPedido"), ""), 1, 1)
            Me.lbNOrden.Text = ExtraeCampo(dsPedido.Tables(0).Rows(0)("NOrden"), "")
            Me.txtNCliente.Text = ExtraeCampo(dsPedido.Tables(0).Rows(0)("NCliente"), "")
            Me.txtCliente.Text = ExtraeCampo(dsPedido.Tables(0).Rows(0)("Cliente"), "")
            Me.dpFecha.Value = ExtraeCampo(dsPedido.Tables(0).Rows(0)("Fecha"), "")
            Me.chObservaciones.Checked = ExtraeCampo(dsPedido.Tables(0).Rows(0)("ImprimirObservaciones"), False)
            ' A ValoradoPVP of 0 selects the net valuation and 1 selects PVP. Any other value
            ' leaves both option buttons as they were.
            Dim valorado As Object = ExtraeCampo(dsPedido.Tables(0).Rows(0)("ValoradoPVP"), 0)
            If valorado = 0 Then
                'Valoración = Neto
                opNeto.Checked = True
            ElseIf valorado = 1 Then
                'Valoración = PVP
                opPVP.Checked = True
            End If
            Me.chValorado.Checked = ExtraeCampo(dsPedido.Tables(0).Rows(0)("Valorado"), False)
            Me.txtObservaciones.Text = ExtraeCampo(dsPedido.Tables(0).Rows(0)("Observaciones"), "")
            Me.chOcultarImporte.Checked = ExtraeCampo(dsPedido.Tables(0).Rows(0)("OcultarImporte"), False)
            Bloqueo = False
        End If

        ' An order reference starting with "S" is looked up in Subordenes by NSuborden and any
        ' other in Ordenes. For example, "S120" reads Subordenes. dsPedido is reused for this
        ' query.
        If Me.lbNOrden.Text <> "" Then
            If Mid(Me.lbNOrden.Text, 1, 1) = "S" Then
                ConsultaSQL("SELECT * FROM Subordenes WHERE NSuborden='" & Replace(Me.lbNOrden.Text, "'", "''") & "'", dsPedido)
            Else
                ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(Me.lbNOrden.Text, "'", "''") & "'", dsPedido)
            End If
            If dsPedido.Tables(0).Rows.Count > 0 Then
                Me.lbAsuntoOrden.Text = ExtraeCampo(dsPedido.Tables(0).Rows(0)("Asunto"), "")
            End If
        End If

        ' Editing controls are enabled and the buttons switch to Guardar/Cancelar mode, the same
        ' state Nuevo sets.
        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()

        'Asignar Nº ALBARAN
        NuevoAlbaran = True
        ' NuevoAlbaran was set just before, so AsignarCodigoAlbaran always computes a new number
        ' here instead of reusing NAlbaran. Series "A" and number "240001" give NAlbaran
        ' "A240001".
        lbNAlbaran.Text = AsignarCodigoAlbaran()
        NAlbaran = cbSerie.Text & lbNAlbaran.Text

        'Las fórmulas las calculo directamente el DataGridView
        Valoracion()
        Validar()
        CalcularTotalMaterialesNeto()
        CalcularTotalMateriales()

    End Sub

#End Region

    ''' <summary>
    ''' Series are listed sorted and the first one is preselected when any exist.
    ''' </summary>
    Private Sub CargarCombos()
        Dim fila As DataRow
        Dim ds As DataSet

        ConsultaSQL("SELECT * FROM SeriesAlbaranes ORDER BY Serie", ds)
        For Each fila In ds.Tables(0).Rows
            cbSerie.Items.Add(fila("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
        End If

        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY NIVA", ds)
        ' "<NINGUNO>" is added first, so each IVA name sits one position after its row in TiposIVA
        ' and the combo always has at least this entry, which the selection below picks.
        Me.cbTipoIVA.Items.Add("<NINGUNO>")
        For Each fila In ds.Tables(0).Rows
            cbTipoIVA.Items.Add(fila("Nombre"))
        Next
        If Me.cbTipoIVA.Items.Count > 0 Then
            Me.cbTipoIVA.SelectedIndex = 0
        End If
    End Sub

    Private Sub Nuevo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' In the demo build, creation stops with a message once Albaranes already holds three or
        ' more rows, and the form state is left untouched.
        If VersionDemostrativa Then
            Dim ds As New DataSet

            ConsultaSQL("Select Count(*) From Albaranes", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(ds.Tables(0).Rows(0).Item(0), 0) >= 3 Then
                    MsgBox("En la versión demo no es posible crear mas de tres albaranes.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If
        Editar = False
        ' Lock stays True for the whole reset and is lowered near the end of the method.
        Lock = True
        Habilitar(True)
        Bloquear(True)
        NuevoAlbaran = True
        ' The date is set before the number is assigned because AsignarCodigoAlbaran takes the
        ' year from dpFecha.
        Me.dpFecha.Value = Now.Date

        ' Totals are reset as literal text with a comma decimal separator.
        Me.lbTotalMateriales.Text = "0,00"
        Me.lbTotalOperarios.Text = "0,00"
        Me.lbTotal.Text = "0,00"

        Validado = False
        Validar()

        cbSerie.Enabled = True
        NAlbaran = ""

        ' Limpiar clears every control and calls CargarAlbaran, so chValorado is set to True only
        ' afterwards; set earlier, Limpiar would reset it to False.
        Limpiar(sender, e)
        chValorado.Checked = True

        'Asignar Nº ALBARAN
        lbNAlbaran.Text = AsignarCodigoAlbaran()

        ' The number above was built from the series still selected in cbSerie and today's year.
        txtNCliente.Focus()

        ' Restores the order frame's caption, label and search/remove buttons to their form for
        ' linking an order.
        frOrden.Text = "Orden Asociada"
        btnBuscarOrden.Visible = True
        btnQuitarOrden.Visible = True
        Label26.Text = "Nº Orden :"
        lbNOrden.Text = ""
        lbAsuntoOrden.Text = ""

        dgMateriales.Rows.Clear()
        dgTrabajos.Rows.Clear()

        ' A new albarán hides amounts by default, overriding the False set by Limpiar. Cash sales
        ' reverse this below.
        Me.chOcultarImporte.Checked = True
        chImprimirDto.Checked = False

        Lock = False

        ' For cash sales, the client is prefilled from the NCliente and Cliente values and amounts
        ' are shown.
        If VentasContado Or VtasCto Then
            Me.chOcultarImporte.Checked = False
            txtNCliente.Text = Me.NCliente
            CargarDatosCliente()
            txtCliente.Text = Cliente
        End If

    End Sub

    Private Sub Limpiar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Pending cell edits are committed before the grids and controls are cleared.
        dgMateriales.EndEdit()
        dgTrabajos.EndEdit()

        txtNCliente.Text = ""
        lbNOrden.Text = ""
        lbAsuntoOrden.Text = ""
        txtCliente.Text = ""
        lbNAlbaran.Text = ""
        txtNManual.Text = ""
        dpFecha.Value = Now.Date
        txtObservaciones.Text = ""
        rbOrden.Checked = True
        chObservaciones.Checked = False
        chValorado.Checked = False
        Me.chOcultarImporte.Checked = False
        Me.chImprimirDto.Checked = False

        btnValidar.Text = "NO VALIDADO"
        btnValidar.BackColor = Color.Salmon
        ' Also empties the serial-number table so no numbers stay attached to lines that are no
        ' longer shown.
        numerosSerie.Rows.Clear()

        CargarAlbaran(sender, e)
    End Sub

    Private Function AsignarCodigoAlbaran() As String
        Dim dsN As DataSet
        Dim NSerie As String
        'La función toma el número de serie del Cb
        If Not NuevoAlbaran Then
            If Mid(NAlbaran, 1, 1) = cbSerie.Text Then
                Return Mid(Me.NAlbaran, 2, 6)
            End If
        End If

        ' The prefix is the series plus the last two digits of the year. Series "A" in 2024
        ' searches NAlbaran LIKE 'A24%' and returns the highest match.
        ConsultaSQL("SELECT MAX(NAlbaran) as Maximo FROM Albaranes WHERE NAlbaran LIKE '" & Replace(Me.cbSerie.Text, "'", "''") & Mid(Me.dpFecha.Value.Year, 3, 4) & "%'", dsN)
        ' With no match for that series and year, numbering starts at 0001, giving "240001".
        If ExtraeCampo(dsN.Tables(0).Rows(0).Item(0), "") = "" Then
            Return Mid(Me.dpFecha.Value.Year, 3, 4) & "0001"
        Else
            ' Characters 4 to 7 of the maximum are its counter. For "A240017" that is "0017", plus
            ' one gives "240018".
            NSerie = Mid(Me.dpFecha.Value.Year, 3, 4) & Format(CDbl(Mid(ExtraeCampo(dsN.Tables(0).Rows(0).Item(0), ""), 4, 4)) + 1, "0000")
            Return NSerie
        End If
    End Function

    Private Sub Habilitar(ByVal activo As Boolean)
        GroupBox1.Enabled = activo
        ' GroupBox2 stays enabled in both states, and frEstado is enabled only while editing is
        ' off.
        GroupBox2.Enabled = True
        GroupBox3.Enabled = activo
        GroupBox4.Enabled = activo
        GroupBox5.Enabled = activo
        frOrden.Enabled = activo
        frEstado.Enabled = Not activo

        btnBuscarArticulos1.Enabled = activo
        btnBuscarArticulos2.Enabled = activo
        btnAñadirLinea1.Enabled = activo
        btnAñadirLinea2.Enabled = activo
        btnEliminarLinea1.Enabled = activo
        btnEliminarLinea2.Enabled = activo

        Panel3.Enabled = activo
        ' The grids become read-only whenever the editing controls are disabled.
        dgMateriales.ReadOnly = Not activo
        dgTrabajos.ReadOnly = Not activo
    End Sub

    Private Sub Bloquear(ByVal activo As Boolean)
        ' Guardar and Cancelar are on only in edit mode, and the browse and print actions only
        ' outside it.
        Me.btnNuevo.Enabled = Not activo
        Me.btnModificar.Enabled = Not activo
        Me.btnGuardar.Enabled = activo
        Me.btnCancelar.Enabled = activo
        Me.btnCerrar.Enabled = Not activo
        Me.btnImprimir.Enabled = Not activo
        Me.btnFacturar.Enabled = Not activo
        Me.btnImprimirMatricial.Enabled = Not activo
    End Sub


End Class
