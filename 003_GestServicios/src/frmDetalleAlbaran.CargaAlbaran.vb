Imports ClaseInicial.Estructuras
Imports GarreTo.Tipos
Imports ClassFicherosExcel
Imports System.Windows.Forms.DataGridView
Imports Microsoft.Office.Interop

Imports stdole
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the delivery-note detail form for the note number held in NAlbaran. It first decides
    ''' whether the note belongs to the cash-sales series. It then loads the material lines into
    ''' dgMateriales, with their article data, serial-number counts and per-line charges, and the
    ''' labour lines into dgTrabajos. Next come the header fields, the serial numbers, the linked
    ''' order or repair, and the supplements. Each grid's totals are recomputed right after its rows
    ''' are loaded, and Valoracion and Validar run only once every grid, control and the Suplementos
    ''' array hold this note's data.
    ''' </summary>
    Private Sub CargarAlbaran(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim DS As DataSet
        Dim Serie As String
        ' Only the first series flagged VentasContado=1 is used. The series is the first character
        ' of the note number, so a note such as "A000123" counts as a cash sale when that flagged
        ' series is "A".
        ConsultaSQL("SELECT * FROM SeriesAlbaranes WHERE VentasContado=1", DS)
        If DS.Tables(0).Rows.Count > 0 Then
            Serie = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("Serie"))
        End If
        If Serie = Mid(NAlbaran, 1, 1) Then
            VtasCto = True
        Else
            VtasCto = False
        End If

        ' The grid is cleared first so that loading a note again rebuilds its rows instead of
        ' appending to the ones already shown.
        dgMateriales.Rows.Clear()
        Dim IndFoco As Integer
        ' Every selected detail and article column is in the GROUP BY, so each detail line stays
        ' one row. COUNT over the left-joined NumerosSerie gives how many serial numbers are
        ' already tied to that line's article on this note. Lines whose reference matches no
        ' article keep NULL article fields. The result goes into DatosAlbaran, ordered by
        ' NConcepto, so grid rows follow line order.
        ConsultaSQL("SELECT  DetalleAlbaran.NConcepto," & _
                            "DetalleAlbaran.Cantidad," & _
                            "DetalleAlbaran.Abono," & _
                            "DetalleAlbaran.Referencia," & _
                            "DetalleAlbaran.Concepto," & _
                            "DetalleAlbaran.Dto," & _
                            "DetalleAlbaran.Precio," & _
                            "DetalleAlbaran.Importe," & _
                            "DetalleAlbaran.DtoNeto," & _
                            "DetalleAlbaran.Neto," & _
                            "DetalleAlbaran.ImporteNeto," & _
                            "DetalleAlbaran.Facturar," & _
                            "DetalleAlbaran.NArticulo," & _
                            "DetalleAlbaran.NPedido, " & _
                            "Articulos.AExtinguir," & _
                            "Articulos.Nombre as NombreArt," & _
                            "Articulos.ObligarNumSerie," & _
                            "Articulos.NArticulo as NArticuloArt," & _
                            "Articulos.StockMinimo," & _
                            "Articulos.Stock," & _
                            "Count(NumerosSerie.NumSerie) AS NumsSerie " & _
                            "FROM " & _
                                        "DetalleAlbaran LEFT OUTER JOIN Articulos ON " & _
                                         "DetalleAlbaran.Referencia=Articulos.Referencia " & _
                                         " LEFT OUTER JOIN NumerosSerie ON NumerosSerie.NAlbaranSalida=DetalleAlbaran.NAlbaran AND NumerosSerie.NArticulo=DetalleAlbaran.NArticulo " & _
                                         "WHERE DetalleAlbaran.NAlbaran='" & NAlbaran & "' " & _
                                         "GROUP BY DetalleAlbaran.Cantidad,DetalleAlbaran.Abono," & _
                                         "DetalleAlbaran.Referencia,DetalleAlbaran.Concepto," & _
                                         "DetalleAlbaran.Dto,DetalleAlbaran.Precio," & _
                                         "DetalleAlbaran.Importe," & _
                                         "DetalleAlbaran.DtoNeto,DetalleAlbaran.Neto," & _
                                         "DetalleAlbaran.ImporteNeto,DetalleAlbaran.Facturar," & _
                                         "DetalleAlbaran.NArticulo,DetalleAlbaran.NPedido, Articulos.AExtinguir,Articulos.Nombre ,Articulos.NArticulo  ,Articulos.StockMinimo,Articulos.Stock,DetalleAlbaran.NConcepto,Articulos.ObligarNumSerie" & _
                                         " ORDER BY DetalleAlbaran.NConcepto", DatosAlbaran)


        Dim Color As Color


        ' One grid row is added per detail line. FilaNuevaM is the index returned by Rows.Add, and
        ' every cell of that line is addressed through it.
        For Ind = 0 To DatosAlbaran.Tables(0).Rows.Count - 1
            'Materiales
            Dim FilaNuevaM As Integer = dgMateriales.Rows.Add
            dgMateriales.Rows(FilaNuevaM).Cells(cCantidadMaterial.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Cantidad"))
            dgMateriales.Rows(FilaNuevaM).Cells(cAbonoMaterial.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Abono"))
            dgMateriales.Rows(FilaNuevaM).Cells(cReferenciaMaterial.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Referencia"))
            dgMateriales.Rows(FilaNuevaM).Cells(cConceptoMaterial.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Concepto"))
            dgMateriales.Rows(FilaNuevaM).Cells(cDtoMaterial.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Dto"))
            ' Prices are formatted to four decimals and amounts to two, so a price of 12.5 shows
            ' as "12.5000" and an amount of 12.5 as "12.50".
            dgMateriales.Rows(FilaNuevaM).Cells(cPrecioMaterial.Name).Value = Format(ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Precio"), 0), "0.0000")
            dgMateriales.Rows(FilaNuevaM).Cells(cImporteMaterial.Name).Value = Format(ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Importe"), 0), "0.00")
            dgMateriales.Rows(FilaNuevaM).Cells(cDtoNetoMaterial.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("DtoNeto"), 0)
            dgMateriales.Rows(FilaNuevaM).Cells(cPrecioNetoMaterial.Name).Value = Format(ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Neto"), 0), "0.0000")
            dgMateriales.Rows(FilaNuevaM).Cells(cImporteNetoMaterial.Name).Value = Format(ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("ImporteNeto"), 0), "0.00")
            ' The same Facturar expression drives both the "Sí"/"No" text and the green or salmon
            ' background, so the text and the colour always agree.
            dgMateriales.Rows(FilaNuevaM).Cells(cFacturarMaterial.Name).Value = IIf(ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Facturar"), True), "Sí", "No")
            ' The Tag of the serial-number cell holds the string "1" when the article requires
            ' serial numbers and "0" otherwise, not a Boolean.
            dgMateriales.Rows(FilaNuevaM).Cells(cNumsSerie.Name).Tag = IIf(ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("ObligarNumSerie"), False), "1", "0")
            dgMateriales.Rows(FilaNuevaM).Cells(cFacturarMaterial.Name).Style.BackColor = IIf(ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Facturar"), True), Color.LightGreen, Color.LightSalmon)

            dgMateriales.Rows(FilaNuevaM).Cells(cNPedido.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("NPedido"))
            dgMateriales.Rows(FilaNuevaM).Cells(cNArticulo.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("NArticulo"))


            ' Articles flagged AExtinguir get red reference and concept text. Black is set
            ' explicitly in the other case.
            If ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("AExtinguir"), False) = True Then
                dgMateriales.Rows(FilaNuevaM).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                dgMateriales.Rows(FilaNuevaM).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
            Else
                dgMateriales.Rows(FilaNuevaM).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                dgMateriales.Rows(FilaNuevaM).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
            End If
            '****************************
            If ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("NombreArt"), "") <> "" Then
                Dim Nombre As String = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("NombreArt"), "")
                Dim Ref As String = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Referencia"), "")
                ' Format returns text that is converted back to Double, so PVP is rounded to four
                ' decimals, e.g. 3.14159 becomes 3.1416.
                Dim PVP As Double = Format(ExtraerPrecio(DatosAlbaran.Tables(0).Rows(Ind)("NArticuloArt")), "0.0000")
                Dim StkMin As Double = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("StockMinimo"), 0)
                Dim Stock As Double = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("Stock"), 0)
                Dim Todo = "Referencia:" & vbCrLf & Ref & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StkMin, "#,##0.00")

                dgMateriales.Item(cReferenciaMaterial.Name, FilaNuevaM).ToolTipText = Todo
                dgMateriales.Item(cConceptoMaterial.Name, FilaNuevaM).ToolTipText = Todo
            End If
            '*****************
            If NArticuloSel <> "" And NArticuloSel = ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("NArticulo"), "") Then
                dgMateriales.Rows(FilaNuevaM).DefaultCellStyle.BackColor = Color.LightSteelBlue
                IndFoco = FilaNuevaM
            End If

            ' The count comes from the COUNT column of the query. Red marks lines that already
            ' have at least one serial number linked to this note, and white marks those with
            ' none.
            If ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("NumsSerie"), 0) > 0 Then
                dgMateriales.Rows(FilaNuevaM).Cells(cNumsSerie.Name).Style.BackColor = Color.Red
            Else
                dgMateriales.Rows(FilaNuevaM).Cells(cNumsSerie.Name).Style.BackColor = Color.White
            End If


            ' One query runs per detail line, filtered by note and NConcepto, and reuses DS.
            ' Matching charges are copied into a typed dsTasas table kept in the Tag of the line's
            ' cTasas cell. Lines without charges leave that Tag as the new row had it.
            ConsultaSQL("Select TasasAlbaran.*,Tasas.Nombre from TasasAlbaran INNER JOIN Tasas ON Tasas.NTasa=TasasAlbaran.NTasa WHere NAlbaran='" & NAlbaran & _
            "' and NConcepto='" & ModuloComun.ExtraeCampo(DatosAlbaran.Tables(0).Rows(Ind)("NConcepto"), "") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                Dim TablaTasas As New dsTasas.TasasDataTable
                For Each fila As DataRow In DS.Tables(0).Rows
                    TablaTasas.AddTasasRow(ModuloComun.ExtraeCampo(fila("NArticulo"), ""), ModuloComun.ExtraeCampo(fila("NTasa"), ""), ModuloComun.ExtraeCampo(fila("Nombre"), ""), ModuloComun.ExtraeCampo(fila("Precio"), ""))
                Next
                dgMateriales.Rows(FilaNuevaM).Cells(cTasas.Name).Tag = TablaTasas
            End If


        Next
        ' IndFoco starts at 0, so the grid scrolls only when the highlighted row lies below the
        ' first one.
        If IndFoco <> 0 Then
            dgMateriales.FirstDisplayedScrollingRowIndex = IndFoco
        End If
        ' The totals are computed only after every material row exists, because they are taken
        ' from the grid contents.
        CalcularTotalMaterialesNeto()
        CalcularTotalMateriales()

        'Operarios
        Dim Hora As String
        ' Labour lines come from DetalleAlbaran2, ordered by NConcepto, into the form-level
        ' DatosAlbaran2.
        dgTrabajos.Rows.Clear()
        ConsultaSQL("SELECT * FROM DetalleAlbaran2 WHERE NAlbaran='" & NAlbaran & "' ORDER BY NConcepto", DatosAlbaran2)


        For Ind = 0 To DatosAlbaran2.Tables(0).Rows.Count - 1
            ' TipoHora 1 maps to "FEST" and 2 to "NOC". Any other value falls through to "LAB",
            ' e.g. 0 or 5 both show "LAB".
            If ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("TipoHora"), 0) = 1 Then
                Hora = "FEST"
            ElseIf ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("TipoHora"), 0) = 2 Then
                Hora = "NOC"
            Else
                Hora = "LAB"
            End If
            'Trabajos
            Dim FilaNuevaT As Integer = dgTrabajos.Rows.Add
            dgTrabajos.Rows(FilaNuevaT).Cells(cCantidadTrabajo.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Cantidad"))
            dgTrabajos.Rows(FilaNuevaT).Cells(cRefTrabajo.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Referencia"))
            ' The concept column of the labour grid shows the Operario field, not a description.
            dgTrabajos.Rows(FilaNuevaT).Cells(cConceptoTrabajo.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Operario"))
            dgTrabajos.Rows(FilaNuevaT).Cells(cDtoTrabajo.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Dto"), 0)
            dgTrabajos.Rows(FilaNuevaT).Cells(cPrecioTrabajo.Name).Value = Format(ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Precio"), 0), "0.0000")
            dgTrabajos.Rows(FilaNuevaT).Cells(cImporteTrabajo.Name).Value = Format(ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Importe"), 0), "0.00")
            dgTrabajos.Rows(FilaNuevaT).Cells(cDtoNetoTrabajo.Name).Value = ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("DtoNeto"), 0)
            dgTrabajos.Rows(FilaNuevaT).Cells(cPrecioNetoTrabajo.Name).Value = Format(ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Neto"), 0), "0.0000")
            dgTrabajos.Rows(FilaNuevaT).Cells(cImpNetoTrabajo.Name).Value = Format(ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("ImporteNeto"), 0), "0.00")
            dgTrabajos.Rows(FilaNuevaT).Cells(cTipoTrabajo.Name).Value = Hora
            dgTrabajos.Rows(FilaNuevaT).Cells(cFacturarTrabajo.Name).Value = IIf(ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Facturar"), True), "Sí", "No")
            dgTrabajos.Rows(FilaNuevaT).Cells(cFacturarTrabajo.Name).Style.BackColor = IIf(ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Facturar"), True), Color.LightGreen, Color.LightSalmon)
            ' Cuadrante is shown the same way as Facturar, with matching text and background.
            dgTrabajos.Rows(FilaNuevaT).Cells(cCuadrante.Name).Value = IIf(ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Cuadrante"), True), "Sí", "No")
            dgTrabajos.Rows(FilaNuevaT).Cells(cCuadrante.Name).Style.BackColor = IIf(ModuloComun.ExtraeCampo(DatosAlbaran2.Tables(0).Rows(Ind)("Cuadrante"), True), Color.LightGreen, Color.LightSalmon)

        Next
        CalcularTotalOperariosNeto()
        CalcularTotalOperarios()

        ' The header comes from Albaranes, with the IVA type name pulled in through a left join.
        ' When the note is not found, no header control is changed.
        ConsultaSQL("SELECT Albaranes.*, TiposIVA.Nombre AS NombreIVA FROM Albaranes LEFT OUTER JOIN TiposIVA ON Albaranes.TipoIVA = TiposIVA.NIVA WHERE NAlbaran='" & NAlbaran & "'", DS)
        If DS.Tables(0).Rows.Count > 0 Then
            ' Bloqueo stays True from here until every header control below has been assigned, so
            ' it spans all of those control changes.
            Bloqueo = True

            ' The note number is split into its first character, the series, and the next six
            ' characters, the number. For example, "A000123" gives series "A" and number "000123".
            cbSerie.Text = Mid(ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("NAlbaran")), 1, 1)
            lbNAlbaran.Text = Mid(ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("NAlbaran")), 2, 6)
            txtNManual.Text = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("NManual"))
            lbNOrden.Text = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("NOrden"))
            txtNCliente.Text = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("NCliente"))
            txtCliente.Text = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("Cliente"))
            dpFecha.Value = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("Fecha"))
            chObservaciones.Checked = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("ImprimirObservaciones"), False)
            ' ValoradoPVP 0 selects the net option and 1 selects PVP. Any other value leaves both
            ' option buttons as they were.
            Dim ValoradoPVP = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("ValoradoPVP"), 0)
            If ValoradoPVP = 0 Then
                opNeto.Checked = True
            ElseIf ValoradoPVP = 1 Then
                opPVP.Checked = True
            End If

            ' TipoOrden 0, 1 and 2 select order, repair and notice in that order. Other values
            ' leave the radio buttons unchanged.
            Dim TipoOrden = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("TipoOrden"), 0)
            If TipoOrden = 0 Then
                rbOrden.Checked = True
            ElseIf TipoOrden = 1 Then
                rbReparacion.Checked = True
            ElseIf TipoOrden = 2 Then
                rbAviso.Checked = True
            End If
            chValorado.Checked = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("Valorado"), False)

            txtObservaciones.Text = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("Observaciones"))
            Validado = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("Validado"), False)
            ' "<NINGUNO>" is passed for notes whose IVA type has no matching name.
            cbTipoIVA.Text = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("NombreIVA"), "<NINGUNO>")
            ' Base, IVA and total are shown as stored in the header, two decimals each. They are
            ' not taken from the grid totals computed above.
            lbBaseImponible.Text = Format(ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("BaseImponible"), 0), "0.00")
            lbImporteIVA.Text = Format(ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("ImporteIVA"), 0), "0.00")
            lbTotal.Text = Format(ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("Total"), 0), "0.00")
            chOcultarImporte.Checked = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("OcultarImporte"), False)
            chImprimirDto.Checked = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0)("ImprimirDto"), False)
            Bloqueo = False
        End If

        ' Serial numbers load only for a non-empty note number. numerosSerie is cleared first so
        ' it holds exactly this note's outgoing serial numbers.
        If NAlbaran <> "" Then
            ConsultaSQL("Select * from NumerosSerie Where NAlbaranSalida='" & NAlbaran & "'", DS)
            numerosSerie.Rows.Clear()
            For Each fila As DataRow In DS.Tables(0).Rows
                numerosSerie.AddNumSerieRow(ModuloComun.ExtraeCampo(fila("NArticulo"), ""), ModuloComun.ExtraeCampo(fila("NumSerie"), ""), ModuloComun.ExtraeCampo(fila("NAlbaranEntrada"), ""), ModuloComun.ExtraeCampo(fila("NAlbaranSalida"), ""), ModuloComun.ExtraeCampo(fila("NTicket"), ""), ModuloComun.ExtraeCampo(fila("NFacturaEntrada"), ""), ModuloComun.ExtraeCampo(fila("NFacturaSalida"), ""), ModuloComun.ExtraeCampo(fila("MesesGarantia"), 0), ModuloComun.ExtraeCampo(fila("Comentario"), ""))
            Next
        End If

        'CALCULO DE SUPLEMENTOS***********************************************************************Cálculo de suplementos
        If lbNOrden.Text <> "" Then
            ' A seven-character NOrden is treated as a repair number. The frame caption and label
            ' switch to repair wording, and the text shown is the repair's Cliente.
            If lbNOrden.Text.Length = 7 Then
                frOrden.Text = "Reparación Asociada"
                Label26.Text = "Reparación :"
                ConsultaSQL("Select Cliente from Reparaciones Where NReparacion='" & lbNOrden.Text & "'", DS)
                If DS.Tables(0).Rows.Count > 0 Then
                    lbAsuntoOrden.Text = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0).Item("Cliente"))
                End If
            Else
                ' Otherwise a leading "S" means a sub-order looked up in Subordenes, and anything
                ' else is looked up in Ordenes. Either way, the Asunto field is shown.
                If Mid(lbNOrden.Text, 1, 1) = "S" Then
                    ConsultaSQL("SELECT * FROM Subordenes WHERE NSuborden='" & lbNOrden.Text & "'", DS)
                Else
                    ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & lbNOrden.Text & "'", DS)
                End If
                If DS.Tables(0).Rows.Count > 0 Then
                    lbAsuntoOrden.Text = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(0).Item("Asunto"))
                End If
            End If
        End If

        ' Supplements are read in Indice order. ReDim with the row count as upper bound gives one
        ' element more than there are rows. With 2 rows the array has 3 elements and only indices
        ' 0 and 1 are filled, so Length > 1 below holds exactly when at least one supplement was
        ' read.
        ConsultaSQL("SELECT * FROM DetalleAlbaranSuplementos WHERE NAlbaran='" & NAlbaran & "' ORDER BY Indice", DS)
        ReDim Suplementos(DS.Tables(0).Rows.Count)
        For Ind = 0 To DS.Tables(0).Rows.Count - 1
            Suplementos(Ind).Cantidad = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(Ind)("Cantidad"), 0)
            Suplementos(Ind).Precio = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(Ind)("Precio"), 0)
            ' Tipo codes 0 to 4 become their display names. Any other code leaves Tipo as it was
            ' in that element.
            Select Case ModuloComun.ExtraeCampo(DS.Tables(0).Rows(Ind)("Tipo"), 0)
                Case 0
                    Suplementos(Ind).Tipo = "Pernocta Nacional"
                Case 1
                    Suplementos(Ind).Tipo = "Desplazamiento"
                Case 2
                    Suplementos(Ind).Tipo = "Guardia"
                Case 3
                    Suplementos(Ind).Tipo = "Pernocta Internacional"
                Case 4
                    Suplementos(Ind).Tipo = "Dieta"
            End Select
            Suplementos(Ind).NOperario = ModuloComun.ExtraeCampo(DS.Tables(0).Rows(Ind)("NOperario"))
        Next
        ' The button turns green when the note has supplements and peach when it has none, giving
        ' a quick visual cue.
        If Suplementos.Length > 1 Then
            btnSuplementos.BackColor = Color.LightGreen
        Else
            btnSuplementos.BackColor = Color.PeachPuff
        End If

        Valoracion()
        Validar()

    End Sub
End Class
