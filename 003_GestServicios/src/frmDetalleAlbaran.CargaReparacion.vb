' Builds a new delivery note from one or more repairs. For each repair number it adds a heading
' row, the repair's material lines and a blank separator row to the materials grid, and adds the
' repair's labour lines to the labour grid. Totals are then recalculated, the header fields are
' filled from the first repair returned, and the order subject is looked up. Finally a new note
' code is assigned before Valoracion and Validar run. Option Strict Off lets the String results of
' Format and the Object results of IIf be assigned to Double and Color without explicit casts.
Option Strict Off

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the repair numbers from the first NumPedidos entries of Reparaciones and fills both
    ''' grids and the header from the database through ConsultaSQL, which fills the DataSet passed
    ''' to it.
    ''' </summary>
    Private Sub CargarReparacion()
        Dim i As Integer
        Dim Datos, DatosMaterial, DatosTrabajos As DataSet
        Dim Col As Integer = 0
        Dim NFila As Integer
        Dim Reparacion As String
        Dim UnaReparacion As Boolean

        ' Builds a quoted, comma-separated list for the IN clause, doubling single quotes inside
        ' each number; for "R1" and "O'K" the result is 'R1','O''K', with a trailing comma.
        For i = 0 To NumPedidos - 1
            Reparacion = Reparacion & "'" & Replace(Reparaciones(i), "'", "''") & "',"
        Next
        ' Drops the trailing comma, giving 'R1','O''K'.
        Reparacion = Mid(Reparacion, 1, Reparacion.Length - 1)

        If Reparaciones.Length = 1 Then
            UnaReparacion = True
        End If

        ' Both grids are emptied first, so loading again replaces earlier rows instead of
        ' appending to them.
        dgMateriales.Rows.Clear()
        dgTrabajos.Rows.Clear()
        ' Ordering by start date and then number keeps the heading rows chronological and makes
        ' Rows(0) the earliest repair, which the header section reads later.
        ConsultaSQL("SELECT Reparaciones.*, TiposIVA.Nombre AS NombreIVA FROM Reparaciones LEFT OUTER JOIN TiposIVA ON Reparaciones.TipoIVA = TiposIVA.NIVA WHERE NReparacion IN (" & Reparacion & ") ORDER BY FechaInicio,NReparacion", Datos)
        For Col = 0 To Datos.Tables(0).Rows.Count - 1
            ' Heading row: only the concept is filled, as "Reparación Nº <number> ** Fecha: <start
            ' date>"; every other cell stays blank.
            NFila = dgMateriales.Rows.Add()
            dgMateriales.Rows(NFila).Cells(cCantidadMaterial.Name).Value = ""
            dgMateriales.Rows(NFila).Cells(cAbonoMaterial.Name).Value = ""
            dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Value = ""
            dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Value = "Reparación Nº " & ExtraeCampo(Datos.Tables(0).Rows(Col)("NReparacion"), "") & " ** Fecha: " & ExtraeCampo(Datos.Tables(0).Rows(Col)("FechaInicio"), "")
            dgMateriales.Rows(NFila).Cells(cDtoMaterial.Name).Value = ""
            dgMateriales.Rows(NFila).Cells(cPrecioMaterial.Name).Value = ""
            dgMateriales.Rows(NFila).Cells(cImporteMaterial.Name).Value = ""
            dgMateriales.Rows(NFila).Cells(cDtoNetoMaterial.Name).Value = ""
            dgMateriales.Rows(NFila).Cells(cPrecioNetoMaterial.Name).Value = ""
            dgMateriales.Rows(NFila).Cells(cImporteNetoMaterial.Name).Value = ""
            dgMateriales.Rows(NFila).Cells(cNPedido.Name).Value = ""

            ' The LEFT OUTER JOIN keeps material lines whose Referencia matches no article; for
            ' those lines the article columns come back empty and the defaults passed to
            ' ExtraeCampo apply.
            ConsultaSQL("SELECT DetalleReparacion.*,Articulos.ObligarNumSerie,Articulos.CosteSinIva, Articulos.AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock FROM DetalleReparacion LEFT OUTER JOIN Articulos ON DetalleReparacion.Referencia=Articulos.Referencia   WHERE NReparacion ='" & Replace(ExtraeCampo(Datos.Tables(0).Rows(Col)("NReparacion"), ""), "'", "''") & "' ORDER BY NConcepto", DatosMaterial)
            For i = 0 To DatosMaterial.Tables(0).Rows.Count - 1
                Dim Cantidad As Double = ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("Cantidad"), 0)
                ' Lines with zero quantity are not shown.
                If Cantidad <> 0 Then
                    NFila = dgMateriales.Rows.Add()
                    dgMateriales.Rows(NFila).Cells(cCantidadMaterial.Name).Value = Format(Cantidad, "0.00") ' Cantidad
                    dgMateriales.Rows(NFila).Cells(cAbonoMaterial.Name).Value = 0 'Abono
                    dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("Referencia"), "") 'Referencia
                    dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("Concepto"), "") 'Concepto
                    dgMateriales.Rows(NFila).Cells(cDtoMaterial.Name).Value = ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("Dto"), "") 'Descuento
                    dgMateriales.Rows(NFila).Cells(cPrecioMaterial.Name).Value = Format(ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("Precio"), 0), "0.0000")  'Precio de venta
                    dgMateriales.Rows(NFila).Cells(cImporteMaterial.Name).Value = Format(ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("Importe"), 0), "0.00") 'Importe de venta
                    dgMateriales.Rows(NFila).Cells(cDtoNetoMaterial.Name).Value = 0 'Descuento neto 
                    ' Net price is the article's cost without VAT, while the sale price and amount
                    ' are copied from the stored line without being recomputed.
                    dgMateriales.Rows(NFila).Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("CosteSinIva"), 0), "0.0000") 'Precio neto 
                    ' Net amount is quantity times cost, for example 3 × 2.5 shown as "7.50".
                    dgMateriales.Rows(NFila).Cells(cImporteNetoMaterial.Name).Value = Format(Cantidad * ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("CosteSinIva"), 0), "0.00") 'Importe neto 
                    dgMateriales.Rows(NFila).Cells(cNArticulo.Name).Value = ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("NArticulo"), "") 'Ntros. Art.
                    ' The serial-number flag is kept in the cell's Tag as "1" or "0", so the
                    ' visible cell value is unaffected.
                    dgMateriales.Rows(NFila).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("ObligarNumSerie"), False), "1", "0")
                    ' Articles marked AExtinguir show their reference and concept in red, and all
                    ' others are set explicitly to black.
                    If ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("AExtinguir"), False) Then
                        dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                        dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                    Else
                        dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                        dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                    End If

                    ' A tooltip is added only when the join found an article name.
                    If ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("NombreArt"), "") <> "" Then
                        Dim Art, Ref As String
                        Dim Pvp, Stock, StockM As Double
                        'Referencia, Articulo, PVP, Stock y Stock mínimo
                        Art = ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("NombreArt"), "")
                        Ref = ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("Referencia"), "")
                        ' Format returns text, which Option Strict Off converts back to Double, so
                        ' Pvp keeps four decimals of the price from ExtraerPrecio.
                        Pvp = Format(ExtraerPrecio(DatosMaterial.Tables(0).Rows(i)("NArticuloArt")), "0.0000")
                        StockM = ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("StockMinimo"), 0)
                        Stock = ExtraeCampo(DatosMaterial.Tables(0).Rows(i)("Stock"), 0)

                        Dim Plantilla As String
                        ' The tooltip lists reference, name, PVP, current stock and minimum stock
                        ' on separate lines and is shared by the reference and concept cells.
                        Plantilla = "Referencia:" & ControlChars.NewLine & Ref & ControlChars.NewLine & ControlChars.NewLine & _
                            "Nombre:" & ControlChars.NewLine & Art & ControlChars.NewLine & ControlChars.NewLine & _
                            "PVP: " & Format(Pvp, "#,##0.0000") & ControlChars.NewLine & _
                            "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockM, "#,##0.00")
                        dgMateriales.Item(cReferenciaMaterial.Name, NFila).ToolTipText = Plantilla
                        dgMateriales.Item(cConceptoMaterial.Name, NFila).ToolTipText = Plantilla
                    End If
                End If
            Next

            ' A blank row closes each repair's materials before the next heading row.
            NFila = dgMateriales.Rows.Add()
            dgMateriales.Rows(NFila).Cells(cCantidadMaterial.Name).Value = "" ' Cantidad
            dgMateriales.Rows(NFila).Cells(cAbonoMaterial.Name).Value = "" 'Abono
            dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Value = "" 'Referencia
            dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Value = "" 'Concepto
            dgMateriales.Rows(NFila).Cells(cDtoMaterial.Name).Value = "" 'Descuento
            dgMateriales.Rows(NFila).Cells(cPrecioMaterial.Name).Value = "" 'Precio de venta
            dgMateriales.Rows(NFila).Cells(cImporteMaterial.Name).Value = "" 'Importe de venta
            dgMateriales.Rows(NFila).Cells(cDtoNetoMaterial.Name).Value = "" 'Descuento neto 
            dgMateriales.Rows(NFila).Cells(cPrecioNetoMaterial.Name).Value = "" 'Precio neto 
            dgMateriales.Rows(NFila).Cells(cImporteNetoMaterial.Name).Value = "" 'Importe neto 
            dgMateriales.Rows(NFila).Cells(cNPedido.Name).Value = "" 'Número de pedido

            ' Labour lines are joined to Operarios on NOperario = Referencia to obtain the
            ' operator's net price; with no match PrecioNeto falls back to 0.
            ConsultaSQL("SELECT DetalleReparacion2.*,Operarios.PrecioNeto FROM DetalleReparacion2 LEFT OUTER JOIN Operarios ON Operarios.NOperario=DetalleReparacion2.Referencia WHERE NReparacion='" & Replace(ExtraeCampo(Datos.Tables(0).Rows(Col).Item("NReparacion"), ""), "'", "''") & "' ORDER BY NConcepto", DatosTrabajos)
            For i = 0 To DatosTrabajos.Tables(0).Rows.Count - 1
                Dim TipoHora As String
                ' Maps TipoHora as 1 to "FEST" and 2 to "NOC"; any other value, including the
                ' default 0 for a missing one, becomes "LAB".
                If ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("TipoHora"), 0) = 1 Then
                    TipoHora = "FEST"
                ElseIf ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("TipoHora"), 0) = 2 Then
                    TipoHora = "NOC"
                Else
                    TipoHora = "LAB"
                End If
                NFila = dgTrabajos.Rows.Add()
                dgTrabajos.Rows(NFila).Cells(cCantidadTrabajo.Name).Value = ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("Cantidad"), "") ' Cantidad
                dgTrabajos.Rows(NFila).Cells(cRefTrabajo.Name).Value = ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("Referencia"), "") 'Referencia
                dgTrabajos.Rows(NFila).Cells(cConceptoTrabajo.Name).Value = ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("Operario"), "") 'Concepto
                dgTrabajos.Rows(NFila).Cells(cDtoTrabajo.Name).Value = ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("Dto"), 0) 'Descuento
                dgTrabajos.Rows(NFila).Cells(cPrecioTrabajo.Name).Value = Format(ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("Precio"), 0), "0.0000")  'Precio de venta
                dgTrabajos.Rows(NFila).Cells(cImporteTrabajo.Name).Value = Format(ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("Importe"), 0), "0.00") 'Importe de venta
                dgTrabajos.Rows(NFila).Cells(cDtoNetoTrabajo.Name).Value = 0 'Descuento neto 
                dgTrabajos.Rows(NFila).Cells(cPrecioNetoTrabajo.Name).Value = Format(ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("PrecioNeto"), 0), "0.0000") 'Precio neto 
                ' Net amount is quantity times the operator's net price, for example 2 × 18 shown
                ' as "36.00".
                dgTrabajos.Rows(NFila).Cells(cImpNetoTrabajo.Name).Value = Format(ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("Cantidad"), 0) * ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("PrecioNeto"), 0), "0.00") 'Importe neto
                dgTrabajos.Rows(NFila).Cells(cTipoTrabajo.Name).Value = TipoHora
                ' Facturar defaults to True, so a missing value displays "Sí" on green and only an
                ' explicit false shows "No" on salmon.
                dgTrabajos.Rows(NFila).Cells(cFacturarTrabajo.Name).Value = IIf(ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("Facturar"), True), "Sí", "No")
                dgTrabajos.Rows(NFila).Cells(cFacturarTrabajo.Name).Style.BackColor() = IIf(ExtraeCampo(DatosTrabajos.Tables(0).Rows(i)("Facturar"), True), Color.LightGreen, Color.LightSalmon)
                ' Every labour line loaded here starts with Cuadrante "No" on salmon.
                dgTrabajos.Rows(NFila).Cells(cCuadrante.Name).Value = "No"
                dgTrabajos.Rows(NFila).Cells(cCuadrante.Name).Style.BackColor = Color.LightSalmon
            Next
        Next

        ' Totals are calculated only after every repair's rows are in both grids.
        CalcularTotalOperariosNeto()
        CalcularTotalOperarios()

        CalcularTotalMaterialesNeto()
        CalcularTotalMateriales()

        ' The header comes from the earliest repair. Bloqueo is True only while these controls are
        ' being filled.
        If Datos.Tables(0).Rows.Count > 0 Then
            Bloqueo = True
            txtNCliente.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NCliente"), "")
            txtCliente.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Cliente"), "")
            dpFecha.Value = ExtraeCampo(Datos.Tables(0).Rows(0)("FechaInicio"), "")
            chObservaciones.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("ImprimirObservaciones"), False)

            ' Notes built from repairs always start with the PVP option selected.
            opPVP.Checked = True

            chValorado.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("Valorado"), False)
            txtObservaciones.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Observaciones"), "")
            Bloqueo = False
        End If

        ' Datos is reused here because the repair data has already been read. An order number
        ' beginning with "S" is looked up in Subordenes, and any other number in Ordenes.
        If lbNOrden.Text <> "" Then
            If Mid(lbNOrden.Text, 1, 1) = "S" Then
                ConsultaSQL("SELECT * FROM Subordenes WHERE NSuborden='" & Replace(lbNOrden.Text, "'", "''") & "'", Datos)
            Else
                ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(lbNOrden.Text, "'", "''") & "'", Datos)
            End If
            If Datos.Tables(0).Rows.Count > 0 Then
                lbAsuntoOrden.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Asunto"), "")
            End If
        End If

        ' The controls are enabled and locked before focus moves to the client number.
        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()
        ' The form is marked as a new note and receives a freshly assigned code.
        NuevoAlbaran = True
        lbNAlbaran.Text = AsignarCodigoAlbaran()

        ' The full note number is the series prefix plus the code, for example "A" and "00012"
        ' give "A00012".
        NAlbaran = cbSerie.Text & lbNAlbaran.Text

        ' Valoracion and Validar run last, once the grids, header and note number are all in
        ' place.
        Valoracion()
        Validar()
    End Sub

End Class
