' Partial form class that loads and checks the data of a customer invoice: its settings, combos,
' customer, bank accounts and concept lines. The Load handler drives the sequence: configuration
' first, then the subaccount combo, the combos and the invoice, and then, depending on where the
' invoice comes from (new, existing, point-of-sale ticket, maintenance, repair or delivery note),
' the concept lines and customer data. Shared form state such as NuevaFactura, subcuentaSerie and
' ivaxlineaVentas is set by some methods and read by others, so the call order matters.
' ComprobarFecha checks the invoice date against the dates of the neighbouring invoice numbers
' before saving.
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

#Region "Funciones/Sub Privadas"

    ''' <summary>
    ''' Checks that the invoice date fits between the dates of the invoices numbered just below and
    ''' just above NHueco, within the same series and two-digit year prefix. Returns True when it
    ''' fits or when the user confirms with Yes. With no neighbours at all it returns True without
    ''' asking.
    ''' </summary>
    Private Function ComprobarFecha(ByVal NHueco As String) As Boolean
        Dim dsFacturas As DataSet
        Dim vhFecha1 As String
        Dim vhFecha2 As String
        ComprobarFecha = False
        Dim SerieFactura As String = cbSerie.Text
        ' Lowest invoice number above NHueco with the same prefix. For series "A" and a date in
        ' 2024, Mid("2024",3,2) gives "24", so the pattern is 'A24%'. Its date becomes vhFecha1,
        ' the upper bound.
        ConsultaSQL("SELECT Fecha FROM Facturas WHERE NFactura = " & _
                "(SELECT MIN(NFactura) From Facturas WHERE NFactura LIKE '" & _
                Replace(SerieFactura, "'", "''") & Mid(Year(dpFecha.Value), 3, 2) & "%' AND " & _
                "(NFactura > '" & Replace(NHueco, "'", "''") & "'))", dsFacturas)
        If dsFacturas.Tables(0).Rows.Count > 0 Then vhFecha1 = Format(CDate(ExtraeCampo(dsFacturas.Tables(0).Rows(0).Item("Fecha"), "")), "dd/MM/yyyy")
        ' Highest invoice number below NHueco with the same prefix. Its date becomes vhFecha2, the
        ' lower bound. Only the Fecha column is read from the result.
        ConsultaSQL("SELECT * FROM Facturas WHERE NFactura = " & _
               "(SELECT MAX(NFactura) From Facturas WHERE NFactura LIKE '" & _
               Replace(SerieFactura, "'", "''") & Mid(Year(dpFecha.Value), 3, 2) & "%' AND " & _
               "(NFactura < '" & Replace(NHueco, "'", "''") & "'))", dsFacturas)
        If dsFacturas.Tables(0).Rows.Count > 0 Then vhFecha2 = Format(CDate(ExtraeCampo(dsFacturas.Tables(0).Rows(0).Item("Fecha"), "")), "dd/MM/yyyy")
        'Comprobación rango de facturas según las facturas ya registradas.
        If vhFecha2 <> "" And vhFecha1 <> "" Then
            ' Both ends are inclusive by day. The lower check compares the full value against
            ' midnight of vhFecha2, and the upper check drops the time with .Date, so a date on
            ' the same day as either neighbour passes.
            If dpFecha.Value < CDate(vhFecha2) Or dpFecha.Value.Date > CDate(vhFecha1) Then
                If MsgBox("La fecha de la factura debe estar comprendida entre el " & vhFecha2 & " y el " & vhFecha1 & vbCrLf & "¿Está seguro de guardar?", vbYesNo) = vbYes Then ComprobarFecha = True
            Else
                ComprobarFecha = True
            End If
        ElseIf vhFecha2 <> "" And vhFecha1 = "" Then
            If dpFecha.Value < CDate(vhFecha2) Then
                If MsgBox("La fecha de la factura debe ser mayor o igual que el " & vhFecha2 & vbCrLf & "¿Está seguro de guardar?", vbYesNo) = vbYes Then ComprobarFecha = True
            Else
                ComprobarFecha = True
            End If
        ElseIf vhFecha2 = "" And vhFecha1 <> "" Then
            If dpFecha.Value.Date > CDate(vhFecha1) Then
                If MsgBox("La fecha de la factura debe ser menor o igual que el " & vhFecha1 & vbCrLf & "¿Está seguro de guardar?", vbYesNo) = vbYes Then ComprobarFecha = True
            Else
                ComprobarFecha = True
            End If
        Else
            ComprobarFecha = True
        End If
    End Function

#End Region

#Region "Funciones Cargar Datos"

    ''' <summary>
    ''' Looks up the customer typed in txtNCliente, ignoring customers marked as Baja, and fills the
    ''' header from the first matching row. Nothing changes when the box is empty or nothing
    ''' matches.
    ''' </summary>
    Private Sub CargarDatosCliente()
        Dim dsCliente As New DataSet
        If txtNCliente.Text <> "" Then
            ' The match is a substring search, so "12" can pick "0012" or "1200". An exact code
            ' comes first; otherwise ordering by NCliente makes the first row the lowest code.
            dsCliente.Tables.Add(ConsultaSQLParametros("SELECT Clientes.MOstrarObservacionesFact,Clientes.ObservacionesFact, NCliente as Codigo, Clientes.DtoProntoPago, Clientes.Nombre, TiposIVA.Nombre AS NombreIVA, FormasPago.Descripcion as FormaPago, FormasPago.CPago,Clientes.FPago " & _
                        "FROM Clientes LEFT OUTER JOIN FormasPago ON Clientes.CPago = FormasPago.CPago " & _
                        "LEFT OUTER JOIN TiposIVA ON Clientes.NIVA = TiposIVA.NIVA " & _
                        "WHERE (Baja=0 OR Baja IS NULL) AND NCliente like '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "%' " & _
                        "order by CASE WHEN NCliente = @p0 THEN 0 ELSE 1 END, NCliente", Trim(txtNCliente.Text)))
            If dsCliente.Tables(0).Rows.Count > 0 Then
                ' Replaces the typed text with the full code found. The later calls read
                ' txtNCliente.Text, so they work with the exact code.
                txtNCliente.Text = ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("Codigo"), "")
                lblNombre.Text = ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("Nombre"), "")
                ' With VAT per line, the customer's VAT type is not copied into the header combo.
                ' A customer with no VAT type shows "<NINGUNO>".
                If Not ivaxlineaVentas Then cbTipoIVA.Text = ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("NombreIVA"), "<NINGUNO>")
                txtDtoPPago.Text = ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("DtoProntoPago"), 0)
                ' FPago is used directly as the index into cbFormaPago.
                cbFormaPago.SelectedIndex = ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("FPago"), 0)

                'MOstrarObservaciones
                If ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("MostrarObservacionesFact"), False) Then
                    MsgBox(ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("ObservacionesFact"), ""), vbInformation)
                    txtObservaciones.Text = ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("ObservacionesFact"), "")
                End If

                ' Only index 1 of the payment combo shows the payment-method controls, filled from
                ' the customer's CPago and its description.
                If (cbFormaPago.SelectedIndex = 1) Then
                    lbNFPago.Visible = True
                    lbFPago.Visible = True
                    btnBuscarFPago.Visible = True
                    btnFPago.Visible = True
                    lbNFPago.Text = ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("CPago"), "")
                    lbFPago.Text = ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("FormaPago"), "")
                Else
                    lbNFPago.Visible = False
                    lbFPago.Visible = False
                    btnBuscarFPago.Visible = False
                    btnFPago.Visible = False
                End If
                ' These calls come after the payment fields and the customer code are set, because
                ' they build on them.
                GenerarVencimientos()
                CargarComboCuentasBancarias()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the bank account combo for the current customer. Index 0 is always
    ''' "&lt;NINGUNO&gt;" and the accounts follow it, with default accounts first because of the
    ''' ORDER BY PorDefecto DESC.
    ''' </summary>
    Private Sub CargarComboCuentasBancarias()
        Dim DsCuentas As DataSet
        cbCuentas.Items.Clear()
        cbCuentas.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT * FROM CuentasBancarias WHERE NCliente='" & Replace(txtNCliente.Text, "'", "''") & "' Order By PorDefecto Desc ", DsCuentas)
        For Each row As DataRow In DsCuentas.Tables(0).Rows
            cbCuentas.Items.Add(ExtraeCampo(row("NCuenta"), "") + " - " + ExtraeCampo(row("Nombre"), ""))
        Next
        ' A new invoice preselects the first account, which is the default one when there is one.
        ' Otherwise, or when the customer has no accounts, "<NINGUNO>" is selected.
        If NuevaFactura Then
            If cbCuentas.Items.Count > 1 Then cbCuentas.SelectedIndex = 1 Else cbCuentas.SelectedIndex = 0
        Else
            cbCuentas.SelectedIndex = 0
        End If
    End Sub

#End Region

#Region "Funciones"

    ''' <summary>
    ''' Switches the form into edit mode for an existing invoice. Clearing NuevaFactura makes later
    ''' code, such as the bank account combo, treat it as existing.
    ''' </summary>
    Public Sub Modificar()
        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()
        NuevaFactura = False
        'Si la factura proviene de un mantenimiento, avisar...
        If Not NMantenimiento = "" Then
            MsgBox("Esta factura proviene de un mantenimiento, las modificaciones en la factura no modificaran el cómputo de horas del mantenimiento.", MsgBoxStyle.Information)
        End If
    End Sub

#End Region

#Region "Eventos Boton"

    ''' <summary>
    ''' Leaves edit mode and reloads the stored invoice, which discards unsaved changes. For a new
    ''' invoice it also clears the form and disables the actions that need a saved invoice.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As System.EventArgs)
        Habilitar(False)
        Bloquear(False)
        CargarFactura()
        If NuevaFactura Then
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
            btnImprimirResumen.Enabled = False
            Limpiar(True)
        End If
    End Sub

#End Region

#Region "Eventos Form"

    ''' <summary>
    ''' Keeps the control box hidden on every resize.
    ''' </summary>
    Private Sub frmDetallefactura_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Applies module and accounting settings to the form. It must run before CargarComboSubcuentas
    ''' and the concept loaders, which read subcuentaSerie.
    ''' </summary>
    Private Sub CargarConfiguracion()
        Dim ds As DataSet
        If ModuloComun.moduloOrdenes Then
            frOrden.Visible = True
        Else
            frOrden.Visible = False
        End If

        If ModuloComun.moduloRepresentantes Then
            frComercial.Visible = True
        Else
            frComercial.Visible = False
        End If

        chIvaXLinea.Checked = IvaXLineaVentasDef
        ivaxlineaVentas = IvaXLineaVentasDef
        If ivaxlineaVentas Then cTipoIVA.Visible = True Else cTipoIVA.Visible = False


        ConsultaSQL("SELECT * FROM ConfigContabilidad", ds)
        ' TipoContabVentas False means the subaccount comes from the series. If the table has no
        ' rows, subcuentaSerie keeps its current value.
        If ds.Tables(0).Rows.Count > 0 Then subcuentaSerie = Not ExtraeCampo(ds.Tables(0).Rows(0).Item("TipoContabVentas"), False)

        ' The per-line subaccount column is hidden when the subaccount comes from the series.
        If subcuentaSerie Then
            cSubcuenta.Visible = False
        Else
            cSubcuenta.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the per-line subaccount column with the sales subaccount names, in code order, and
    ''' sets the value shown in empty cells.
    ''' </summary>
    Private Sub CargarComboSubcuentas()
        Dim ds As DataSet
        ConsultaSQL("SELECT  Codigo, Nombre FROM SubcuentasVentas Order By Codigo", ds)
        For Each row As DataRow In ds.Tables(0).Rows
            cSubcuenta.Items.Add(row("Nombre"))
        Next
        If Not subcuentaSerie Then
            ConsultaSQL("Select SubcuentasVentas.Nombre As Subcuenta from Subcuentas INNER JOIN SubcuentasVentas ON Subcuentas.NCuentaVentas=SubcuentasVentas.Codigo", ds)
            ' The shown default is the sales subaccount name of the first row of the Subcuentas
            ' join.
            If ds.Tables(0).Rows.Count > 0 Then cSubcuenta.DefaultCellStyle.NullValue = ExtraeCampo(ds.Tables(0).Rows(0).Item("Subcuenta"), "")
        Else
            ' Here ds still holds the SubcuentasVentas list, so the row check ensures Items(0)
            ' exists before it is used.
            If ds.Tables(0).Rows.Count > 0 Then cSubcuenta.DefaultCellStyle.NullValue = cSubcuenta.Items(0)
        End If
    End Sub

    ''' <summary>
    ''' Load runs configuration, combos and invoice loading in a fixed order, then picks the branch
    ''' that matches the invoice's origin.
    ''' </summary>
    Private Sub frmDetallefactura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarConfiguracion()
        CargarComboSubcuentas()
        txtFoco.Focus()
        dgConceptos.Columns(cCantidad.Name).Width = 50
        dgConceptos.Columns(cReferencia.Name).Width = 80
        dgConceptos.Columns(cConcepto.Name).Width = 512
        dgConceptos.Columns(cPrecio.Name).Visible = True
        dgConceptos.Columns(cDto.Name).Visible = False
        dgConceptos.Columns(cImporte.Name).Visible = True
        dgConceptos.Columns(cPrecioNeto.Name).Visible = False
        dgConceptos.Columns(cDtoNeto.Name).Visible = False
        dgConceptos.Columns(cImporteNeto.Name).Visible = False
        ' The button and serial-number columns are moved to the end of the grid.
        dgConceptos.Columns(cBoton.Name).DisplayIndex = 12
        dgConceptos.Columns(cBoton.Name).Width = 25
        dgConceptos.Columns(cNumsSerie.Name).DisplayIndex = 13
        dgConceptos.Columns(cNumsSerie.Name).Width = 35

        cClase.DisplayIndex = 3
        chIncluirNumsSerie.Checked = NumsSerieConcepto

        lbBase.Text = "0,00"
        lbImporteIVA.Text = "0,00"
        lbTotal.Text = "0,00"

        ' The combos are filled before CargarFactura so that the loaded values can be selected in
        ' them.
        CargarCombos()
        CargarFactura()
        Bloqueo2 = False
        Bloquear(False)
        Habilitar(False)
        ' No source document: an empty NFactura means a new invoice for NCliente, optionally
        ' filled from a point-of-sale ticket. Otherwise an existing invoice is opened and its
        ' series cannot be changed.
        If Not ProcedenteReparacion And Not ProcedenteAlbaran And Not procedeMantenimiento Then
            If NFactura = "" Then
                Nuevo(sender, e)
                txtNCliente.Text = NCliente
                CargarDatosCliente()
                If FacturaTPV Then
                    CargaConceptosTiquet()
                End If
            Else
                cbSerie.Enabled = False
            End If
        Else
            ' From a source document, the concept lines are loaded before CargarDatosCliente,
            ' which then generates the due dates.
            If procedeMantenimiento Then
                txtNCliente.Text = NCliente
                CargarConceptosMantenimientos()
                CargarDatosCliente()
            ElseIf ProcedenteReparacion Then
                txtNCliente.Text = NCliente
                CargarConceptosReparacion()
                CargarDatosCliente()
            Else
                txtNCliente.Text = NCliente
                CargarConceptosAlbaranes()
                CargarDatosCliente()
            End If
        End If

        ' Archived invoices cannot be modified.
        If Archivado Then btnModificar.Enabled = False

        AplicarPermisos()

        ' Simulation mode hides all save and edit buttons but leaves the fields enabled.
        If simulacion Then
            btnModificar.Visible = False
            btnNuevo.Visible = False
            btnCancelar.Visible = False
            btnGuardar.Visible = False
            Habilitar(True)
        End If

        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub

    ''' <summary>
    ''' Converts each ticket row in lstTicket1 into a concept line priced without VAT, enriched with
    ''' article data when the article code exists.
    ''' </summary>
    Private Sub CargaConceptosTiquet()
        'Carga el tiquet final y rellena con los datos los conceptos de la factura...
        Dim vhTipoIva As String = ""
        Dim vhImporte As String
        Dim vhPrecio As String
        Dim vhValor As Decimal
        Dim SinGastos As Boolean = False
        Dim vhnum As String = ""
        Dim vhNombre As String
        Dim ds1 As DataSet
        ds1 = New DataSet
        ' Only sales VAT types without a surcharge are searched by percentage.
        ConsultaSQL("SELECT * from TiposIva Where isNull(ValorRecargo,0)=0 and Ventas='True'", ds1)
        Dim Dv1 As DataView
        Dv1 = New DataView(ds1.Tables(0))

        ' Ticket lines carry their own VAT, so VAT per line is switched on. Disabling user
        ' row-adding during the loop is undone at the end.
        chIvaXLinea.Checked = True
        dgConceptos.AllowUserToAddRows = False
        ' The last row of lstTicket1 is not read.
        For i As Integer = 0 To lstTicket1.Rows.Count - 2
            'Recupera el valor numerico del tipo de iva segun su nombre visible para su busqueda al complementar los datos de los articulos.
            If TextoNumerico(lstTicket1.Rows(i).Cells("cValorIVA1").Value, "0") = "" Then
                ' An empty VAT value is treated as 16 percent.
                vhValor = 16
            Else
                vhValor = CDbl(TextoNumerico(lstTicket1.Rows(i).Cells("cValorIVA1").Value, "16"))
            End If
            Dv1.RowFilter = "Valor='" & Str(vhValor) & "' "
            Dim dt1 As DataTable
            dt1 = Dv1.ToTable
            ' If no VAT type has that percentage, the line is left without a VAT type name.
            If dt1.Rows.Count > 0 Then
                vhTipoIva = ExtraeCampo(dt1.Rows(0).Item("NOmbre"), "")
            Else
                vhTipoIva = ""
            End If
            ' Removes VAT from the ticket price. For example, a PVP of 121 at 21% gives 121 / 1.21
            ' = 100, formatted with DecimVenta decimals.
            vhPrecio = Format(CDbl(lstTicket1.Rows(i).Cells("cPVP1").Value) / (1 + (vhValor / 100)), DecimVenta)            'calcula el importe neto (sin iva)
            vhImporte = Format(CDbl(lstTicket1.Rows(i).Cells("cImporte1").Value) / (1 + (vhValor / 100)), DecimVenta)
            'buscar info del articulo....
            ConsultaSQL("Select Referencia,AExtinguir,CosteSinIva,Nombre,Stock,StockMinimo,ObligarNumSerie,SubcuentasVentas.Nombre As Subcuenta from Articulos LEFT OUTER JOIN SubcuentasVentas ON SubcuentasVentas.Codigo=Articulos.NCuenta WHere NArticulo='" & Replace(lstTicket1.Rows(i).Cells("cCodArticulo1").Value & "", "'", "''") & "'", ds1)
            ' A known article gives a line with its reference, cost, subaccount and tooltip. An
            ' unknown code still adds a line from the ticket, but with no reference and zero
            ' costs.
            If ds1.Tables(0).Rows.Count > 0 Then
                Dim row As DataRow
                row = ds1.Tables(0).Rows(0)
                Dim nrow As Integer = dgConceptos.Rows.Add
                Dim vhCant As Decimal
                ' An empty ticket quantity counts as 0 for the net amount, while the quantity cell
                ' still copies the raw ticket value.
                If CStr(lstTicket1.Rows(i).Cells("cCantidad1").Value) <> "" Then
                    vhCant = lstTicket1.Rows(i).Cells("cCantidad1").Value
                Else
                    vhCant = 0
                End If
                ' Per-line subaccount: the article's sales subaccount, falling back to the first
                ' combo entry. In series mode, the value kept in cSubcuenta.Tag is used.
                If Not subcuentaSerie Then
                    If ExtraeCampo(row("Subcuenta"), "") <> "" Then
                        dgConceptos.Rows(nrow).Cells(cSubcuenta.Name).Value = ExtraeCampo(row("Subcuenta"), "")
                    Else
                        dgConceptos.Rows(nrow).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                    End If
                Else
                    dgConceptos.Rows(nrow).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                End If

                dgConceptos.Rows(nrow).Cells(cReferencia.Name).Value = ExtraeCampo(row("Referencia"), "")
                dgConceptos.Rows(nrow).Cells(cTipo.Name).Value = 1
                dgConceptos.Rows(nrow).Cells(cConcepto.Name).Value = lstTicket1.Rows(i).Cells("cConcepto1").Value
                dgConceptos.Rows(nrow).Cells(cCantidad.Name).Value = lstTicket1.Rows(i).Cells("cCantidad1").Value
                dgConceptos.Rows(nrow).Cells(cPrecio.Name).Value = vhPrecio
                dgConceptos.Rows(nrow).Cells(cDto.Name).Value = 0
                dgConceptos.Rows(nrow).Cells(cImporte.Name).Value = vhImporte
                dgConceptos.Rows(nrow).Cells(cPrecioNeto.Name).Value = ExtraeCampo(row("CosteSinIva"), 0)
                dgConceptos.Rows(nrow).Cells(cDtoNeto.Name).Value = 0
                dgConceptos.Rows(nrow).Cells(cTipoIva.Name).Value = vhTipoIva
                ' The net amount is quantity times the cost without VAT. For example, 3 × 2.50 =
                ' 7.50.
                dgConceptos.Rows(nrow).Cells(cImporteNeto.Name).Value = vhCant * ExtraeCampo(row("CosteSinIva"), 0)
                ' The tag "1" marks articles that require serial numbers.
                dgConceptos.Rows(nrow).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(row("ObligarNumSerie"), False), "1", "0")
                dgConceptos.Rows(nrow).Cells(cNArticulo.Name).Value = lstTicket1.Rows(i).Cells("cCodArticulo1").Value
                ' Articles marked AExtinguir are shown in red.
                If ExtraeCampo(ds1.Tables(0).Rows(0).Item("AExtinguir"), False) Then dgConceptos.Rows(nrow).DefaultCellStyle.ForeColor = Color.Red
                'toolTips
                If ExtraeCampo(row("Nombre"), "") <> "" Then
                    vhNombre = ExtraeCampo(row("Nombre"), "")
                    Dim Vhref As String = ExtraeCampo(row("Referencia"), "")
                    ' The tooltip's PVP comes from ExtraerPrecio for the article code, not from
                    ' the ticket price.
                    Dim vhPVP As Decimal = Format(ExtraerPrecio(ExtraeCampo(lstTicket1.Rows(i).Cells("cCodArticulo1").Value, "")), "0.0000")
                    Dim vhStockM As Decimal = ExtraeCampo(row("StockMinimo"), 0)
                    Dim vhStock As Decimal = ExtraeCampo(row("Stock"), 0)
                    Dim vhTexto As String = "Referencia:" & vbCrLf & Vhref & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & vhNombre & vbCrLf & vbCrLf & "PVP: " & Format(vhPVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(vhStock, "#,##0.00") & "   Stock Mínimo: " & Format(vhStockM, "#,##0.00")
                    dgConceptos.Item(cReferencia.Name, nrow).ToolTipText = vhTexto
                    dgConceptos.Item(cConcepto.Name, nrow).ToolTipText = vhTexto
                End If

            Else
                Dim nrow As Integer = dgConceptos.Rows.Add
                Dim vhCant As Decimal
                If CStr(lstTicket1.Rows(i).Cells("cCantidad1").Value) <> "" Then
                    vhCant = lstTicket1.Rows(i).Cells("cCantidad1").Value
                Else
                    vhCant = 0
                End If

                dgConceptos.Rows(nrow).Cells(cReferencia.Name).Value = ""
                dgConceptos.Rows(nrow).Cells(cTipo.Name).Value = 1
                dgConceptos.Rows(nrow).Cells(cConcepto.Name).Value = lstTicket1.Rows(i).Cells("cConcepto1").Value
                dgConceptos.Rows(nrow).Cells(cCantidad.Name).Value = lstTicket1.Rows(i).Cells("cCantidad1").Value
                dgConceptos.Rows(nrow).Cells(cPrecio.Name).Value = vhPrecio
                dgConceptos.Rows(nrow).Cells(cDto.Name).Value = 0
                dgConceptos.Rows(nrow).Cells(cImporte.Name).Value = vhImporte
                dgConceptos.Rows(nrow).Cells(cPrecioNeto.Name).Value = 0
                dgConceptos.Rows(nrow).Cells(cDtoNeto.Name).Value = 0
                dgConceptos.Rows(nrow).Cells(cTipoIva.Name).Value = vhTipoIva
                dgConceptos.Rows(nrow).Cells(cImporteNeto.Name).Value = 0
                dgConceptos.Rows(nrow).Cells(cNArticulo.Name).Value = lstTicket1.Rows(i).Cells("cCodArticulo1").Value
            End If
        Next

        'Carga Las subcuentas de los articulos correspondientes siguiendo la configuración.
        If subcuentaSerie Then CargaConfiguracionSubcuentaSerie()

        dgConceptos.AllowUserToAddRows = True
        ' Totals are recalculated once, after all lines are in the grid.
        CalcularImporte()
    End Sub

    ''' <summary>
    ''' Users with the read-only permission on customer invoices cannot see the New and Modify
    ''' buttons.
    ''' </summary>
    Public Sub AplicarPermisos()
        btnNuevo.Visible = Not ValidarPermiso("FACTURAS CLIENTES", "SOLO LECTURA", False)
        btnModificar.Visible = Not ValidarPermiso("FACTURAS CLIENTES", "SOLO LECTURA", False)
    End Sub

#End Region

End Class
