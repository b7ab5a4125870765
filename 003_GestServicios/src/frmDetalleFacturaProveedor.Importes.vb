' Handles the amount calculations and editing actions of a supplier invoice form. It covers
' choosing the supplier code, adding and removing concept lines, grouping lines by VAT type, and
' deriving the taxable base, VAT, withholding and total. Recalculation is chained through events:
' a change to the early-payment discount reruns CalcularImporte, which writes lbBaseImponible, and
' that label's TextChanged runs CalcularRetencion and then CalcularTotal. This order means the
' total reads the withholding just computed. A change to expenses reruns only the total, which the
' Bloqueo2 flag can suppress, while the payment-method combo and the add-due-date button drive the
' payment controls and the due-date grid.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop.Word
Imports System.Drawing.Printing
Imports System.Windows.Forms.Form
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the search dialog modally and fills the code and name only when a code was chosen, so
    ''' cancelling leaves the current supplier untouched.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlgBuscador As New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = 2

        dlgBuscador.ShowDialog()

        If dlgBuscador.Codigo <> "" Then
            txtNCliente.Text = dlgBuscador.Codigo
            lblNombre.Text = dlgBuscador.Nombre
            CargarDatosCliente()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the lstIva summary from scratch on each call, then writes the VAT total and the
    ''' taxable base. Columns in lstIva are 0 VAT number, 1 base, 2 type name, 3 VAT, 4 surcharge
    ''' and 5 group total.
    ''' </summary>
    Private Sub CalcularImporte()
        Dim ivaCalculado As Boolean
        Dim subt0, subt18 As Double
        Dim Dto As Double
        Dim impLinea As Double

        Dim dsTmp As New DataSet
        Dim porceIva, porceReq As Double

        Importe = 0

        lstIva.Rows.Clear()

        ' Non-numeric discount text counts as 0, so the base is then just the sum of the lines.
        Dto = ModuloComun.TextoNumerico(Me.txtDtoPPago.Text, "0")

        For Each fila As DataGridViewRow In dgConceptos.Rows
            If Not fila.IsNewRow Then
                Importe = Importe + ModuloComun.TextoNumerico(CStr(fila.Cells(cImporte.Name).Value), "0")
                impLinea = ModuloComun.TextoNumerico(CStr(fila.Cells(cImporte.Name).Value), "0")
                ' Only lines with cDtoTot checked receive the early-payment discount. They are
                ' tracked in subt0 for the final base, while unchecked lines go to subt18
                ' unchanged.
                If fila.Cells(cDtoTot.Name).Value = True Then
                    subt0 = subt0 + ModuloComun.TextoNumerico(CStr(fila.Cells(cImporte.Name).Value), "0")
                    impLinea = impLinea - impLinea * Dto / 100
                Else
                    subt18 = subt18 + ModuloComun.TextoNumerico(CStr(fila.Cells(cImporte.Name).Value), "0")
                End If

                ' A line with no VAT type gets the combo's first item, so every line can be
                ' grouped; with an empty item list it stays ungrouped by name.
                If fila.Cells(cTipoIva.Name).Value Is Nothing And cTipoIva.Items.Count > 0 Then
                    fila.Cells(cTipoIva.Name).Value = cTipoIva.Items(0)
                End If

                ivaCalculado = False
                ' Lines sharing a VAT type name add their discounted amount to the same group row
                ' instead of creating a new one.
                For Each filaIva As DataGridViewRow In lstIva.Rows
                    If CStr(filaIva.Cells(2).Value) = ModuloComun.ExtraeCampo(fila.Cells(cTipoIva.Name).Value, "") Then
                        ivaCalculado = True
                        filaIva.Cells(1).Value = CStr(CDbl(filaIva.Cells(1).Value) + _
                                                      impLinea)
                        Exit For
                    End If
                Next

                ' The first line of a type opens a new group with empty VAT, surcharge and total
                ' cells, which are filled in by the second loop.
                If Not ivaCalculado Then
                    lstIva.Rows.Add()
                    lstIva.Rows(lstIva.Rows.Count - 1).Cells(0).Value = ""
                    lstIva.Rows(lstIva.Rows.Count - 1).Cells(1).Value = impLinea
                    lstIva.Rows(lstIva.Rows.Count - 1).Cells(2).Value = CStr(fila.Cells(cTipoIva.Name).Value)
                    lstIva.Rows(lstIva.Rows.Count - 1).Cells(3).Value = ""
                    lstIva.Rows(lstIva.Rows.Count - 1).Cells(4).Value = ""
                    lstIva.Rows(lstIva.Rows.Count - 1).Cells(5).Value = ""
                End If

            End If
        Next

        Dim Impor, ImpReq As Double

        ImpReq = 0

        For Each filaIva As DataGridViewRow In lstIva.Rows
            ' The early-payment discount was already taken off the lines with cDtoTot checked while
            ' grouping; here the group base is only rounded to cents.
            filaIva.Cells(1).Value = Format(CDbl(filaIva.Cells(1).Value), "0.00")
            ' The VAT and surcharge percentages and the VAT number come from TiposIva by type
            ' name, with quotes doubled so names containing apostrophes still match.
            ModuloComun.ConsultaSQL("SELECT NIva,Valor,valorRecargo FROM TiposIva WHERE Nombre='" & Replace(CStr(filaIva.Cells(2).Value), "'", "''") & "'", dsTmp)

            ' If no type matches, the group keeps its empty cells and contributes nothing to the
            ' VAT total.
            If dsTmp.Tables(0).Rows.Count > 0 Then
                porceIva = ModuloComun.ExtraeCampo(dsTmp.Tables(0).Rows(0).Item("Valor"), CType(0, Object))
                porceReq = ModuloComun.ExtraeCampo(dsTmp.Tables(0).Rows(0).Item("ValorRecargo"), CType(0, Object))
                filaIva.Cells(0).Value = ModuloComun.ExtraeCampo(dsTmp.Tables(0).Rows(0).Item("NIva"), "")

                filaIva.Cells(3).Value = Format(CDbl(filaIva.Cells(1).Value) * (porceIva / 100), "0.00")
                filaIva.Cells(4).Value = Format(CDbl(filaIva.Cells(1).Value) * (porceReq / 100), "0.00")
                filaIva.Cells(5).Value = Format(CDbl(filaIva.Cells(1).Value) + CDbl(filaIva.Cells(3).Value) + _
                                                CDbl(filaIva.Cells(4).Value), "0.00")
                ' Only the VAT amount is summed here, rounded per group; the surcharge in cell 4
                ' is not added to txtImporteIVA.
                ImpReq = ImpReq + Math.Round(CDbl(filaIva.Cells(1).Value) * (porceIva / 100), 2)
            End If
        Next

        Me.txtImporteIVA.Text = ImpReq.ToString("0.00")

        ' For example, a checked line of 100 and an unchecked line of 50 with a 10% discount give
        ' 50 + 100 − 10 = 140, matching the sum of the discounted group bases.
        Impor = (subt18 + subt0) - (subt0 * Dto / 100)

        Me.lbBaseImponible.Text = Format(Impor, "#,##0.00")
    End Sub

    ''' <summary>
    ''' A new row is added at the end; with one row selected, a row based on the selected one is
    ''' inserted at that index, and the blank row pushed to the next index is removed.
    ''' </summary>
    Private Sub btnAñadirLinea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirLinea1.Click
        Dim indice As Integer

        indice = Me.dgConceptos.Rows.Add()

        If Me.dgConceptos.SelectedRows.Count = 1 Then
            Me.dgConceptos.Rows.InsertCopy(indice, Me.dgConceptos.SelectedRows(0).Index)
            Me.dgConceptos.Rows.RemoveAt(indice + 1)
        End If
    End Sub

    ''' <summary>
    ''' Each selected data row is removed together with every serial number in numerosSerie held for
    ''' its article code.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea1.Click
        Dim fSerie As DataView
        Dim fNumSerie As dsNumSerie.NumSerieRow

        If Me.dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            ' The selected new-row placeholder is only deselected, which shrinks SelectedRows and
            ' lets the loop end.
            Do While Me.dgConceptos.SelectedRows.Count > 0
                If Not Me.dgConceptos.SelectedRows(0).IsNewRow Then
                    fSerie = New DataView(numerosSerie, "NArticulo='" & Me.dgConceptos.SelectedRows(0).Cells(cNArticulo.Name).Value & "'", "", DataViewRowState.CurrentRows)
                    ' The DataView tracks deletions from the table, so it empties as each matching
                    ' serial row is removed.
                    Do While fSerie.ToTable.Rows.Count > 0
                        numerosSerie.RemoveNumSerieRow(CType(fSerie(0).Row, dsNumSerie.NumSerieRow))
                    Loop
                    Me.dgConceptos.Rows.Remove(Me.dgConceptos.SelectedRows(0))
                Else
                    Me.dgConceptos.SelectedRows(0).Selected = False
                End If
            Loop
        End If

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlgDatosEmpresa As New dlgDatosEmpresa
        dlgDatosEmpresa.Owner = Me
        dlgDatosEmpresa.ShowDialog()
    End Sub

    ''' <summary>
    ''' Enter on an empty code opens the search dialog; otherwise the typed code is loaded directly.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text = "" Then
                Dim dlgBuscador As New dlgBuscador

                dlgBuscador.Owner = Me
                dlgBuscador.TipoBuscador = 2

                dlgBuscador.ShowDialog()

                If dlgBuscador.Codigo <> "" Then
                    txtNCliente.Text = dlgBuscador.Codigo
                    lblNombre.Text = dlgBuscador.Nombre
                    CargarDatosCliente()
                End If
            Else
                CargarDatosCliente()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The withholding must be computed before the total, because CalcularTotal reads
    ''' txtImporteRetencion.
    ''' </summary>
    Private Sub lbBaseImponible_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbBaseImponible.TextChanged
        CalcularRetencion()
        CalcularTotal()
    End Sub

    Private Sub CalcularTotal()
        Dim Total As Double
        Dim BImp As Double
        Dim Gas As Double
        Dim Imp As Double
        Dim Ret As Double

        ' While Bloqueo2 is set, the total label keeps its previous value.
        If Bloqueo2 Then
            Exit Sub
        End If

        ' Any non-numeric field counts as 0, so a blank field does not stop the total.
        Gas = IIf(Not IsNumeric(Me.txtGastos.Text), 0, Me.txtGastos.Text)
        BImp = IIf(Not IsNumeric(Me.lbBaseImponible.Text), 0, Me.lbBaseImponible.Text)
        Imp = IIf(Not IsNumeric(Me.txtImporteIVA.Text), 0, Me.txtImporteIVA.Text)
        Ret = IIf(Not IsNumeric(Me.txtImporteRetencion.Text), 0, Me.txtImporteRetencion.Text)

        ' For example, a base of 140, expenses of 5, VAT of 29.40 and a withholding of 21.00 give
        ' 153.40.
        Total = BImp + Gas + Imp - Ret
        lbTotal.Text = Format(Total, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Looks up the percentage of the selected withholding type by name and applies it to the
    ''' current base shown in lbBaseImponible.
    ''' </summary>
    Private Sub CalcularRetencion()
        Dim porce As Double
        Dim dsTmp As New DataSet
        Dim ret As Double
        Dim Bimp As Double

        ModuloComun.ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(Me.cbTipoRetencion.Text, "'", "''") & "'", dsTmp)

        If dsTmp.Tables(0).Rows.Count > 0 Then
            porce = ModuloComun.ExtraeCampo(dsTmp.Tables(0).Rows(0).Item("Valor"), CType(0, Object))
        Else
            ' An unknown or empty type name gives a withholding of 0.00.
            porce = 0
        End If

        Bimp = IIf(Not IsNumeric(Me.lbBaseImponible.Text), 0, Me.lbBaseImponible.Text)

        ' For example, 15% of a base of 140 gives 21.00.
        ret = porce * Bimp / 100

        Me.txtImporteRetencion.Text = Format(ret, "0.00")
    End Sub

    Private Sub txtDtoPPago_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDtoPPago.TextChanged
        CalcularImporte()
    End Sub

    Private Sub txtGastos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGastos.TextChanged
        CalcularTotal()
    End Sub
    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        ' Only the second payment method shows the payment-form number, description and the two
        ' buttons that set them.
        If Me.cbFormaPago.SelectedIndex = 1 Then
            Me.lbNFPago.Visible = True
            Me.lbFPago.Visible = True
            Me.btnBuscarFPago.Visible = True
            Me.btnFPago.Visible = True
        Else
            Me.lbNFPago.Visible = False
            Me.lbFPago.Visible = False
            Me.btnBuscarFPago.Visible = False
            Me.btnFPago.Visible = False
        End If

        ' Due dates are regenerated on every change of payment method, whether or not the controls
        ' are shown.
        GenerarVencimientos()
    End Sub
    Private Sub btnBuscarFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim dlgBuscador As New dlgBuscador
        Dim dsTmp As New DataSet

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = 8

        dlgBuscador.ShowDialog()

        If dlgBuscador.Codigo <> "" Then
            Me.lbNFPago.Text = dlgBuscador.Codigo
            Me.lbFPago.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim dlgPago As New dlgFpago
        Dim dsTmp As New DataSet

        dlgPago.Origen = True
        dlgPago.Owner = Me
        dlgPago.ShowDialog()

        ' The payment form is copied back only when the dialog reports Ok, so closing it any other
        ' way keeps the previous values.
        If dlgPago.Ok = True Then
            Me.lbNFPago.Text = dlgPago.FPago
            Me.lbFPago.Text = dlgPago.Descripcion
        End If
    End Sub

    ''' <summary>
    ''' Adds a cash due date dated on the invoice date with a zero amount, then recomputes the
    ''' due-date totals.
    ''' </summary>
    Private Sub btnAñadirVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirVto.Click
        Dim dsTmp As DataSet
        If Not IsDate(Me.txtFechaFactura.Text) Then
            Exit Sub
        End If

        ' The code in txtNCliente must exist in Proveedores; otherwise no due date is added.
        ModuloComun.ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(Me.txtNCliente.Text, "'", "''") & "'", dsTmp)

        If dsTmp.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim ind As Integer

        ind = Me.dgVencimientos2.Rows.Add()

        ' The new row is numbered with the grid's row count after the add.
        Me.dgVencimientos2.Rows(ind).Cells(cNumero.Name).Value = Me.dgVencimientos2.Rows.Count
        Me.dgVencimientos2.Rows(ind).Cells(cFecha.Name).Value = Format(Me.txtFechaFactura.Text, "dd/MM/yyyy")
        Me.dgVencimientos2.Rows(ind).Cells(cTotal.Name).Value = 0
        Me.dgVencimientos2.Rows(ind).Cells(cClase.Name).Value = "Contado"

        TotalVencimientos()
    End Sub
End Class
