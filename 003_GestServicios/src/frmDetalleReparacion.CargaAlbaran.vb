' Loads one repair delivery note, identified by NReparacion, into the form. Its material lines go
' into dgMateriales and its labour lines into dgTrabajos. The header fields come from the repair
' record joined with supplier, VAT type and budget names. The load fills both grids first and then
' the header controls. Only after that does it call the total, valuation and validation routines,
' so those routines work on the freshly loaded rows. The search button swaps the client. For an
' existing note it reprices the note, and otherwise it loads the client's data.
Imports GestServicios.ModuloComun
Imports System.Drawing.Printing
Imports GestServicios.GarreTo
Imports System.Security.Cryptography.X509Certificates

Partial Public Class frmDetalleReparacion
    Inherits System.Windows.Forms.Form

#Region "Variables Locales"

#End Region

    Private Sub CargarAlbaran(ByVal sender As Object, ByVal e As System.EventArgs)

        ' i does two jobs. It first holds the index of the highlighted material row, and later it
        ' is the loop counter for labour rows. It starts at 0, so a match on the first row does
        ' not trigger the scroll below.
        Dim DatosReparacion As DataSet, i As Integer

        'Detalle Material
        dgMateriales.Rows.Clear()
        ' The LEFT OUTER JOIN keeps lines whose Referencia has no matching article, and their
        ' article columns come back null. Single quotes in NReparacion are doubled so the value
        ' stays a string literal. Ordering by NConcepto keeps grid rows in line-number order.
        ConsultaSQL("SELECT DetalleReparacion.*, Articulos.AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock FROM DetalleReparacion LEFT OUTER JOIN Articulos ON DetalleReparacion.Referencia=Articulos.Referencia " & _
            "WHERE DetalleReparacion.NReparacion='" & Replace(NReparacion, "'", "''") & "' ORDER BY DetalleReparacion.NConcepto", DatosAlbaran)

        For k As Integer = 0 To DatosAlbaran.Tables(0).Rows.Count - 1
            Dim Linea As Integer
            Linea = dgMateriales.Rows.Add
            dgMateriales.Rows(Linea).Cells(cCantidadMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("Cantidad"), "")
            dgMateriales.Rows(Linea).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("Referencia"), "")
            dgMateriales.Rows(Linea).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("Concepto"), "")
            dgMateriales.Rows(Linea).Cells(cDtoMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("Dto"), "")
            ' Prices are shown with four decimals and amounts with two. For example, 12.5 becomes
            ' "12.5000" and 37.5 becomes "37.50". Null values fall back to 0.
            dgMateriales.Rows(Linea).Cells(cPrecioMaterial.Name).Value = Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("Precio"), 0), "0.0000")
            dgMateriales.Rows(Linea).Cells(cImporteMaterial.Name).Value = Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("Importe"), 0), "0.00")
            ' A null Facturar defaults to True, so lines with no flag show "Sí" on green.
            dgMateriales.Rows(Linea).Cells(cFacturarMaterial.Name).Value = IIf(ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("Facturar"), True), "Sí", "No")
            dgMateriales.Rows(Linea).Cells(cFacturarMaterial.Name).Style.BackColor = IIf(ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("Facturar"), True), Color.LightGreen, Color.LightSalmon)
            dgMateriales.Rows(Linea).Cells(cNArticulo.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("NArticulo"), "")

            'Colores
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("AExtinguir"), False) Then
                ' Articles flagged AExtinguir get red reference and concept text. Every other row,
                ' including rows with no matching article, is set to black explicitly.
                dgMateriales.Rows(Linea).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                dgMateriales.Rows(Linea).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
            Else
                dgMateriales.Rows(Linea).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                dgMateriales.Rows(Linea).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
            End If

            ' The tooltip is built only when the join found an article, which is signalled by a
            ' non-empty NombreArt.
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("NombreArt"), "") <> "" Then
                ' PVP comes from ExtraerPrecio for the article number. It is formatted to four
                ' decimals and converted back to Double, which rounds it. The tip lists reference
                ' and name on separate lines, then price, current stock and minimum stock.
                Dim Nombre As String = ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("NombreArt"), ""), Referencia As String = ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("Referencia"), ""), PVP As Double = Format(ExtraerPrecio(DatosAlbaran.Tables(0).Rows(k)("NArticuloArt")), "0.0000"), StMin As Double = ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("StockMinimo"), 0), Stk As Double = ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("Stock"), 0), _
                      Tip As String = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stk, "#,##0.00") & "   Stock Mínimo: " & Format(StMin, "#,##0.00")
                dgMateriales.Item(cReferenciaMaterial.Name, Linea).ToolTipText = Tip
                dgMateriales.Item(cConceptoMaterial.Name, Linea).ToolTipText = Tip
            End If

            ' The row whose NArticulo equals NArticuloSel is tinted. If several rows match, i
            ' keeps the last one. An empty NArticuloSel highlights nothing.
            If NArticuloSel <> "" And NArticuloSel = ExtraeCampo(DatosAlbaran.Tables(0).Rows(k)("NArticulo"), "") Then
                dgMateriales.Rows(Linea).DefaultCellStyle.BackColor = Color.LightSteelBlue
                i = Linea
            End If
        Next

        ' Scrolls so the highlighted row is the first one visible.
        If i <> 0 Then dgMateriales.FirstDisplayedScrollingRowIndex = i

        dgTrabajos.Rows.Clear()
        ConsultaSQL("SELECT * FROM DetalleReparacion2 WHERE NReparacion='" & Replace(NReparacion, "'", "''") & "' ORDER BY NConcepto", DatosAlbaran2)

        ' i is reused here as the labour row counter, so its highlight value is no longer needed
        ' after the scroll above.
        For i = 0 To DatosAlbaran2.Tables(0).Rows.Count - 1
            Dim Tipo2 As String
            ' TipoHora 1 maps to holiday (FEST), 2 to night (NOC), and any other value, including
            ' null, to LAB.
            If ExtraeCampo(DatosAlbaran2.Tables(0).Rows(i)("TipoHora"), 0) = 1 Then
                Tipo2 = "FEST"
            ElseIf ExtraeCampo(DatosAlbaran2.Tables(0).Rows(i)("TipoHora"), 0) = 2 Then
                Tipo2 = "NOC"
            Else
                Tipo2 = "LAB"
            End If

            Dim Linea As Integer
            Linea = dgTrabajos.Rows.Add
            dgTrabajos.Rows(Linea).Cells(cCantidadTrabajo.Name).Value = ExtraeCampo(DatosAlbaran2.Tables(0).Rows(i)("Cantidad"), "")
            dgTrabajos.Rows(Linea).Cells(cRefTrabajo.Name).Value = ExtraeCampo(DatosAlbaran2.Tables(0).Rows(i)("Referencia"), "")
            ' The concept column of the labour grid shows the Operario field, not a concept text.
            dgTrabajos.Rows(Linea).Cells(cConceptoTrabajo.Name).Value = ExtraeCampo(DatosAlbaran2.Tables(0).Rows(i)("Operario"), "")
            ' Labour discounts default to 0, whereas material discounts default to an empty
            ' string.
            dgTrabajos.Rows(Linea).Cells(cDtoTrabajo.Name).Value = ExtraeCampo(DatosAlbaran2.Tables(0).Rows(i)("Dto"), 0)
            dgTrabajos.Rows(Linea).Cells(cPrecioTrabajo.Name).Value = Format(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(i)("Precio"), 0), "0.0000")
            dgTrabajos.Rows(Linea).Cells(cImporteTrabajo.Name).Value = Format(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(i)("Importe"), 0), "0.00")
            dgTrabajos.Rows(Linea).Cells(cTipoTrabajo.Name).Value = Tipo2
            dgTrabajos.Rows(Linea).Cells(cFacturarTrabajo.Name).Value = IIf(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(i)("Facturar"), True), "Sí", "No")
            dgTrabajos.Rows(Linea).Cells(cFacturarTrabajo.Name).Style.BackColor = IIf(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(i)("Facturar"), True), Color.LightGreen, Color.LightSalmon)
        Next

        ' The joins add display names for the subcontract supplier, the VAT type and the linked
        ' budget. A repair with none of these still returns its row.
        ConsultaSQL("SELECT Reparaciones.*,Proveedores.Nombre AS Proveedor, TiposIVA.Nombre AS NombreIVA,Presupuestos.Titulo AS Presupuesto FROM Reparaciones LEFT OUTER JOIN PRESUPUESTOS ON Reparaciones.NPresupuesto=Presupuestos.NPresupuesto LEFT OUTER JOIN Proveedores ON Proveedores.NProveedor=Reparaciones.NProveedorST LEFT OUTER JOIN TiposIVA ON Reparaciones.TipoIVA = TiposIVA.NIVA WHERE NReparacion='" & Replace(NReparacion, "'", "''") & "'", DatosReparacion)

        ' If no header row exists, the header controls keep their current values, but totals and
        ' validation still run below.
        If DatosReparacion.Tables(0).Rows.Count > 0 Then

            ' Bloqueo stays True for the whole header fill and is reset at the end of this block.
            ' It is class-level state that other members can read while the controls change.
            Bloqueo = True
            ' The repair number is split into a one-character series and a six-character number.
            ' For example, "A000123" gives series "A" and number "000123".
            cbSerie.Text = Mid(ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("NReparacion"), ""), 1, 1)
            lbNAlbaran.Text = Mid(ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("NReparacion"), ""), 2, 6)
            txtNCliente.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("NCliente"), "")
            txtCliente.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("Cliente"), "")
            dpFecha.Value = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("FechaInicio"), "")

            ' The end date is checked and set only when stored. Otherwise the picker is left
            ' untouched.
            If Not IsDBNull(DatosReparacion.Tables(0).Rows(0)("FechaFin")) Then
                dtFechaFin.Checked = True
                dtFechaFin.Value = DatosReparacion.Tables(0).Rows(0)("FechaFin")
            End If

            chObservaciones.Checked = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("ImprimirObservaciones"), False)
            chPedirConfirmacion.Checked = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("PEdirCOnfirmacion"), False)
            ' Index 1 stands for confirmed and index 0 for not confirmed, and a null value counts
            ' as not confirmed.
            cbConfirmado.SelectedIndex = IIf(ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("Confirmado"), False), 1, 0)
            lbNPresupuesto.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("NPresupuesto"), "")
            lbPresupuesto.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("Presupuesto"), "")
            chValorado.Checked = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("Valorado"), False)
            txtObservaciones.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("Observaciones"), "")
            txtDescripcion.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("Descripcion"), "")
            txtDescripcionST.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("DescripcionST"), "")
            txtNProveedor.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("NProveedorST"), "")
            Validado = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("Validado"), False)
            lblNombre.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("Proveedor"), "")
            txtNombreC.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("ContactoST"), "")
            txtTelefono.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("TelefonoST"), "")
            txtRMA.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("RMA"), "")

            If Not IsDBNull(DatosReparacion.Tables(0).Rows(0)("FechaEnvioST")) Then
                dtFechaEnvio.Checked = True
                dtFechaEnvio.Value = DatosReparacion.Tables(0).Rows(0)("FechaEnvioST")
            End If

            If Not IsDBNull(DatosReparacion.Tables(0).Rows(0)("FechaRecepcionST")) Then
                dtFechaRecepcion.Checked = True
                dtFechaRecepcion.Value = DatosReparacion.Tables(0).Rows(0)("FechaRecepcionST")
            End If


            ' A null state is treated as PENDIENTE. Any state not listed below keeps the button's
            ' current back colour.
            Estado = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("ESTADO"), "PENDIENTE")
            btnEstado.Text = Estado

            Select Case Estado
                Case "PENDIENTE"
                    btnEstado.BackColor = Color.LightPink
                Case "EN CURSO"
                    btnEstado.BackColor = Color.LightYellow
                Case "REPARADO"
                    btnEstado.BackColor = Color.LightGreen
                Case "NO REPARACION"
                    btnEstado.BackColor = Color.LightSalmon
            End Select

            ' When the repair has no VAT type, the join yields null and the combo shows
            ' "<NINGUNO>".
            cbTipoIVA.Text = ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("NombreIVA"), "<NINGUNO>")
            ' These are the stored totals, shown with two decimals. The calculations below run
            ' right after, on the loaded grids.
            lbBaseImponible.Text = Format(ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("BaseImponible"), 0), "0.00")
            lbImporteIVA.Text = Format(ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("ImporteIVA"), 0), "0.00")
            lbTotal.Text = Format(ExtraeCampo(DatosReparacion.Tables(0).Rows(0)("Total"), 0), "0.00")
            Bloqueo = False

        End If

        ' The order matters. Material and labour totals are computed before Valoracion and Validar
        ' run on them.
        CalcularTotalMateriales()
        CalcularTotalOperarios()
        Valoracion()
        Validar()

    End Sub

    ''' <summary>
    ''' Opens the search dialog modally with TipoBuscador 1 and reads its Codigo and Nombre after it
    ''' closes. An empty Codigo leaves the form unchanged.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = 1
        dlgBuscador.ShowDialog()

        If dlgBuscador.Codigo <> "" Then
            ' When an existing note gets a different client, prices are recalculated for the
            ' current lines. A new note, or the same client picked again, only loads the client
            ' data.
            If Not NuevoAlbaran And txtNCliente.Text <> dlgBuscador.Codigo Then
                txtNCliente.Text = dlgBuscador.Codigo
                txtCliente.Text = dlgBuscador.Nombre
                Call RecalcularPrecios(sender, e)

            Else
                txtNCliente.Text = dlgBuscador.Codigo
                txtCliente.Text = dlgBuscador.Nombre
                CargarDatosCliente()
            End If
        End If

    End Sub

End Class
