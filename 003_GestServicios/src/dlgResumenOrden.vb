''' <summary>
''' Shows the material and labour lines booked against one order or sub-order (NOrden), grouped by
''' reference, in the grid Tabla, and prints them as a Crystal report. Every option or date change
''' goes through Filtrar, which rebuilds the shared Filtro date clause and then calls Redibuja; the
''' three valuation options call Redibuja directly and reuse the last Filtro. Redibuja queries the
''' lines, fills Tabla, sets which value columns and total labels are visible, colours rows whose
''' article has AExtinguir set, and writes the totals into labels that CalcularMargenes then reads
''' back. Imprimir and VerAlbaranesRelacionados both work from the rows already in Tabla, so they
''' reflect the last redraw.
''' </summary>
Public Class dlgResumenOrden
    ''' <summary>
    ''' Set by the caller before the form loads; Load, every query and Imprimir read it. A value
    ''' starting with "S" is handled as a sub-order.
    ''' </summary>
    Public NOrden As String
    ''' <summary>
    ''' Either empty or a date condition starting with " AND ", appended after the WHERE condition
    ''' of every line query in Redibuja. Only Filtrar writes it, so Redibuja uses whatever range
    ''' Filtrar last built.
    ''' </summary>
    Private Filtro As String
    Private Sub dlgResumenOrden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbNOrden.Text = NOrden
        'Ocultar subórdenes
        If Mid(NOrden, 1, 1) = "S" Then
            chIncluir.Visible = False
        End If
        Filtro = ""
        'Iniciar listado
        opMateriales.Checked = True
    End Sub

    ''' <summary>
    ''' Handles chFecha. The range pickers are only shown while the date filter is on, and Filtrar
    ''' is called in both states, so switching the filter off removes the date condition at once.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFecha.CheckedChanged
        If chFecha.Checked Then
            lbDesde.Visible = True
            dtDesde.Visible = True
            lbHasta.Visible = True
            dtHasta.Visible = True
        Else
            lbDesde.Visible = False
            dtDesde.Visible = False
            lbHasta.Visible = False
            dtHasta.Visible = False
        End If
        Filtrar()
    End Sub

    ''' <summary>
    ''' Must run before Redibuja whenever the date filter or its range changes, because Redibuja
    ''' only reads the stored Filtro string.
    ''' </summary>
    Private Sub Filtrar()
        If chFecha.Checked Then
            ' Each picker value is written as two-digit day, month and year text (dd/MM/yy) inside
            ' quotes, and BETWEEN includes both ends. How the database reads that text as a date
            ' depends on its own date settings.
            Filtro = " AND Albaranes.Fecha BETWEEN '" + Format(dtDesde.Value, "dd/MM/yy") + "' AND '" + Format(dtHasta.Value, "dd/MM/yy") + "'"
        Else
            Filtro = ""
        End If
        Redibuja()
    End Sub
    ''' <summary>
    ''' Rebuilds Tabla from scratch. It takes one of three paths (materials only, labour only, or
    ''' both), then marks rows, sums the totals and recomputes the margins. Rs is reused by every
    ''' query in turn, including the per-row article lookups near the end.
    ''' </summary>
    Private Sub Redibuja()
        Dim Rs As DataSet
        Dim TotalNeto, MargenBruto, Precio, Neto, PVP, Cant As Double
        Dim Reg As DataRow
        Dim i As Integer
        Dim Referencia As String
        Dim Concepto As String

        ' Every branch below only appends rows, so the old rows have to go first; without this,
        ' each redraw would add a second copy.
        Tabla.Rows.Clear()

        If opMateriales.Checked Then
            'Materiales
            If chIncluir.Checked Then
                ' The order and its sub-orders ("S" + order + "/" + two digits) are included.
                ' Quotes are doubled so the number stays inside the string literal. Quantity is
                ' net of Abono. Rows are grouped by price and discount as well, so one reference
                ' sold at two prices appears twice.
                ConsultaSQL("SELECT SUM(Cantidad) - SUM(Abono) AS cant, Referencia, SUM(Importe) AS total, SUM(ImporteNeto) as TotalNeto ," +
                             "Concepto,Precio,Neto,Dto,DtoNeto FROM  DetalleAlbaran INNER JOIN Albaranes ON DetalleAlbaran.NAlbaran = Albaranes.NAlbaran" +
                             " WHERE (Albaranes.NOrden = '" + Replace(NOrden, "'", "''") + "' OR Albaranes.NOrden LIKE 'S" + Replace(NOrden, "'", "''") + "/%')" + Filtro + " GROUP BY Referencia, Concepto,Precio,Neto,Dto,DtoNeto " +
                             " ORDER BY Referencia", Rs)
            Else
                ' Same query as above, but limited to lines whose Albaranes.NOrden matches the
                ' order exactly.
                ConsultaSQL("SELECT SUM(Cantidad) - SUM(Abono) AS cant, Referencia, SUM(Importe) AS total, SUM(ImporteNeto) as TotalNeto ," +
                             "Concepto,Precio,Neto,Dto,DtoNeto FROM  DetalleAlbaran INNER JOIN Albaranes ON DetalleAlbaran.NAlbaran = Albaranes.NAlbaran" +
                             " WHERE Albaranes.NOrden='" + Replace(NOrden, "'", "''") + "'" + Filtro + " GROUP BY Referencia,Concepto,Precio,Neto,Dto,DtoNeto " +
                             " ORDER BY Referencia", Rs)
            End If
            'Mostrar resultados
            i = 0
            ' Rows arrive ordered by Referencia, so a reference with several price or discount
            ' groups shows as adjacent rows.
            For Each Reg In Rs.Tables(0).Rows
                'Cantidad
                Cant = ExtraeCampo(Reg("Cant"), 0)
                'Referencia
                Referencia = ExtraeCampo(Reg("Referencia"), "")
                'Total
                PVP = ExtraeCampo(Reg("Total"), 0)
                'Concepto
                Concepto = ExtraeCampo(Reg("Concepto"), "")
                'Precio
                Precio = ExtraeCampo(Reg.Item("Precio"), 0) - (ExtraeCampo(Reg.Item("Precio"), 0) * ExtraeCampo(Reg.Item("Dto"), 0) / 100)
                'Neto
                Neto = ExtraeCampo(Reg.Item("Neto"), 0) - (ExtraeCampo(Reg.Item("Neto"), 0) * ExtraeCampo(Reg.Item("DtoNeto"), 0) / 100)
                'TotalNeto
                TotalNeto = ExtraeCampo(Reg("TotalNeto"), 0)


                ' Groups whose net quantity is zero are not shown. For example, 5 units delivered
                ' and 5 returned through Abono give 0, so no row is added. Those groups are
                ' therefore also left out of the totals summed further down.
                If Cant <> 0 Then
                    With Tabla
                        .Rows.Add()
                        ' Rows.Count - 1 addresses the row that Rows.Add has just appended. Cells
                        ' are looked up by the designer column's Name, so renaming a column keeps
                        ' this working.
                        .Rows(Tabla.Rows.Count - 1).Cells(cCant.Name).Value = Cant
                        .Rows(Tabla.Rows.Count - 1).Cells(cReferencia.Name).Value = Referencia
                        .Rows(Tabla.Rows.Count - 1).Cells(cConcepto.Name).Value = Concepto
                        .Rows(Tabla.Rows.Count - 1).Cells(cNeto.Name).Value = Format(Neto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cTotNeto.Name).Value = Format(TotalNeto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cPrecio.Name).Value = Format(Precio, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cTotal.Name).Value = Format(PVP, "#,##0.00")
                    End With
                    i += 1
                End If
            Next
            ' The Concepto width changes with the number of value columns shown: 430 with two, 250
            ' with all four and 610 with none. The total and margin labels follow the same choice:
            ' Neto shows the net total, PVP shows the PVP total, and both shows both totals plus
            ' the margins.
            If chValorado.Checked Then
                If opNeto.Checked Then
                    Tabla.Columns(cConcepto.Name).Width = 430
                    Tabla.Columns(cNeto.Name).Visible = True
                    Tabla.Columns(cTotNeto.Name).Visible = True
                    Tabla.Columns(cPrecio.Name).Visible = False
                    Tabla.Columns(cTotal.Name).Visible = False
                    Label2.Visible = False
                    Label4.Visible = False
                    lbTotalPVP.Visible = False
                    Label16.Visible = True
                    Label18.Visible = True
                    lbTotalNeto.Visible = True
                    Label5.Visible = False
                    Label7.Visible = False
                    Label8.Visible = False
                    Label10.Visible = False
                    lbMargenEuros.Visible = False
                    lbMargenPorc.Visible = False
                ElseIf opPVP.Checked Then
                    Tabla.Columns(cConcepto.Name).Width = 430
                    Tabla.Columns(cNeto.Name).Visible = False
                    Tabla.Columns(cTotNeto.Name).Visible = False
                    Tabla.Columns(cPrecio.Name).Visible = True
                    Tabla.Columns(cTotal.Name).Visible = True
                    Label2.Visible = True
                    Label4.Visible = True
                    lbTotalPVP.Visible = True
                    Label16.Visible = False
                    Label18.Visible = False
                    lbTotalNeto.Visible = False
                    Label5.Visible = False
                    Label7.Visible = False
                    Label8.Visible = False
                    Label10.Visible = False
                    lbMargenEuros.Visible = False
                    lbMargenPorc.Visible = False
                ElseIf opNetoPVP.Checked Then
                    Tabla.Columns(cConcepto.Name).Width = 250
                    Tabla.Columns(cNeto.Name).Visible = True
                    Tabla.Columns(cTotNeto.Name).Visible = True
                    Tabla.Columns(cPrecio.Name).Visible = True
                    Tabla.Columns(cTotal.Name).Visible = True
                    Label2.Visible = True
                    Label4.Visible = True
                    lbTotalPVP.Visible = True
                    Label16.Visible = True
                    Label18.Visible = True
                    lbTotalNeto.Visible = True
                    Label5.Visible = True
                    Label7.Visible = True
                    Label8.Visible = True
                    Label10.Visible = True
                    lbMargenEuros.Visible = True
                    lbMargenPorc.Visible = True
                End If
            Else
                Tabla.Columns(cConcepto.Name).Width = 610
                Tabla.Columns(cNeto.Name).Visible = False
                Tabla.Columns(cTotNeto.Name).Visible = False
                Tabla.Columns(cPrecio.Name).Visible = False
                Tabla.Columns(cTotal.Name).Visible = False
                Label16.Visible = False
                Label18.Visible = False
                lbTotalNeto.Visible = False
                Label5.Visible = False
                Label7.Visible = False
                Label8.Visible = False
                Label10.Visible = False
                lbMargenEuros.Visible = False
                lbMargenPorc.Visible = False
                Label2.Visible = False
                Label4.Visible = False
                lbTotalPVP.Visible = False
            End If
        ElseIf opOperarios.Checked Then
            If chValorado.Checked Then
                If opNeto.Checked Then
                    Tabla.Columns(cConcepto.Name).Width = 430
                    Tabla.Columns(cNeto.Name).Visible = True
                    Tabla.Columns(cTotNeto.Name).Visible = True
                    Tabla.Columns(cPrecio.Name).Visible = False
                    Tabla.Columns(cTotal.Name).Visible = False
                    Label2.Visible = False
                    Label4.Visible = False
                    lbTotalPVP.Visible = False
                    Label16.Visible = True
                    Label18.Visible = True
                    lbTotalNeto.Visible = True
                    Label5.Visible = False
                    Label7.Visible = False
                    Label8.Visible = False
                    Label10.Visible = False
                    lbMargenEuros.Visible = False
                    lbMargenPorc.Visible = False
                ElseIf opPVP.Checked Then
                    Tabla.Columns(cConcepto.Name).Width = 430
                    Tabla.Columns(cNeto.Name).Visible = False
                    Tabla.Columns(cTotNeto.Name).Visible = False
                    Tabla.Columns(cPrecio.Name).Visible = True
                    Tabla.Columns(cTotal.Name).Visible = True
                    Label2.Visible = True
                    Label4.Visible = True
                    lbTotalPVP.Visible = True
                    Label16.Visible = False
                    Label18.Visible = False
                    lbTotalNeto.Visible = False
                    Label5.Visible = False
                    Label7.Visible = False
                    Label8.Visible = False
                    Label10.Visible = False
                    lbMargenEuros.Visible = False
                    lbMargenPorc.Visible = False
                ElseIf opNetoPVP.Checked Then
                    Tabla.Columns(cConcepto.Name).Width = 250
                    Tabla.Columns(cNeto.Name).Visible = True
                    Tabla.Columns(cTotNeto.Name).Visible = True
                    Tabla.Columns(cPrecio.Name).Visible = True
                    Tabla.Columns(cTotal.Name).Visible = True
                    Label2.Visible = True
                    Label4.Visible = True
                    lbTotalPVP.Visible = True
                    Label16.Visible = True
                    Label18.Visible = True
                    lbTotalNeto.Visible = True
                    Label5.Visible = True
                    Label7.Visible = True
                    Label8.Visible = True
                    Label10.Visible = True
                    lbMargenEuros.Visible = True
                    lbMargenPorc.Visible = True
                End If
            Else
                Tabla.Columns(cConcepto.Name).Width = 610
                Tabla.Columns(cNeto.Name).Visible = False
                Tabla.Columns(cTotNeto.Name).Visible = False
                Tabla.Columns(cPrecio.Name).Visible = False
                Tabla.Columns(cTotal.Name).Visible = False
                Label16.Visible = False
                Label18.Visible = False
                lbTotalNeto.Visible = False
                Label5.Visible = False
                Label7.Visible = False
                Label8.Visible = False
                Label10.Visible = False
                lbMargenEuros.Visible = False
                lbMargenPorc.Visible = False
                Label2.Visible = False
                Label4.Visible = False
                lbTotalPVP.Visible = False
            End If
            If chIncluir.Checked Then
                ' Labour lines come from DetalleAlbaran2. The quantity is a plain SUM(Cantidad)
                ' with no Abono subtracted, and rows are grouped by Operario instead of Concepto.
                ConsultaSQL("SELECT SUM(Cantidad)  AS cant, Referencia, SUM(Importe) AS total,Operario,Precio,SUM(ImporteNeto) as TotalNeto" +
                ",Neto,Dto,DtoNeto FROM  DetalleAlbaran2 INNER JOIN Albaranes ON DetalleAlbaran2.NAlbaran = Albaranes.NAlbaran" +
                             " WHERE (Albaranes.NOrden = '" + Replace(NOrden, "'", "''") + "' OR Albaranes.NOrden LIKE 'S" + Replace(NOrden, "'", "''") + "/%')" + Filtro + " GROUP BY Referencia,Operario,Precio,Neto,Dto,DtoNeto" +
                              " ORDER BY Referencia", Rs)
            Else
                ConsultaSQL("SELECT SUM(Cantidad) AS cant, Referencia, SUM(Importe) AS total,Operario,Precio,SUM(ImporteNeto) as TotalNeto" +
                ",Neto,Dto,DtoNeto FROM  DetalleAlbaran2 INNER JOIN Albaranes ON DetalleAlbaran2.NAlbaran = Albaranes.NAlbaran" +
                             " WHERE Albaranes.NOrden='" + Replace(NOrden, "'", "''") + "'" + Filtro + " GROUP BY Referencia,Operario,Precio,Neto,Dto,DtoNeto" +
                             " ORDER BY Referencia", Rs)
            End If
            For Each Reg In Rs.Tables(0).Rows
                'Cantidad
                Cant = ExtraeCampo(Reg("Cant"), 0)
                'Referencia
                Referencia = ExtraeCampo(Reg("Referencia"), "")
                'Total
                PVP = ExtraeCampo(Reg("Total"), 0)
                'Operario
                Concepto = ExtraeCampo(Reg("Operario"), "")
                'Neto
                Neto = ExtraeCampo(Reg.Item("Precio"), 0) - (ExtraeCampo(Reg.Item("Precio"), 0) * ExtraeCampo(Reg.Item("Dto"), 0) / 100)
                ' This assignment replaces the one above, so the Neto cell shows Neto less DtoNeto
                ' percent.
                Neto = ExtraeCampo(Reg.Item("Neto"), 0) - (ExtraeCampo(Reg.Item("Neto"), 0) * ExtraeCampo(Reg.Item("DtoNeto"), 0) / 100)
                'TotalNeto
                TotalNeto = ExtraeCampo(Reg("TotalNeto"), 0)
                ' The discounted Precio is what goes into the cPrecio column for labour rows. For
                ' example, Precio 30 with Dto 0 shows 30.00.
                MargenBruto = ExtraeCampo(Reg.Item("Precio"), 0) - (ExtraeCampo(Reg.Item("Precio"), 0) * ExtraeCampo(Reg.Item("Dto"), 0) / 100)
                'PVP
                PVP = ExtraeCampo(Reg("Total"), 0)
                If Cant <> 0 Then
                    With Tabla
                        .Rows.Add()
                        .Rows(Tabla.Rows.Count - 1).Cells(cCant.Name).Value = Cant
                        .Rows(Tabla.Rows.Count - 1).Cells(cReferencia.Name).Value = Referencia
                        .Rows(Tabla.Rows.Count - 1).Cells(cConcepto.Name).Value = Concepto
                        .Rows(Tabla.Rows.Count - 1).Cells(cNeto.Name).Value = Format(Neto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cTotNeto.Name).Value = Format(TotalNeto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cPrecio.Name).Value = Format(MargenBruto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cTotal.Name).Value = Format(PVP, "#,##0.00")
                    End With
                    i += 1
                End If
            Next
        Else
            ' This path fills both lists: materials rows first, then labour rows appended after
            ' them. Each block is ordered by Referencia only within itself.
            If chIncluir.Checked Then
                ConsultaSQL("SELECT SUM(Cantidad) - SUM(Abono) AS cant, Referencia, SUM(Importe) AS total, SUM(ImporteNeto) as TotalNeto," +
                                                     "Concepto,Precio,Neto,Dto,DtoNeto FROM  DetalleAlbaran INNER JOIN Albaranes ON DetalleAlbaran.NAlbaran = Albaranes.NAlbaran" +
                                                     " WHERE (Albaranes.NOrden = '" + Replace(NOrden, "'", "''") + "' OR Albaranes.NOrden LIKE 'S" + Replace(NOrden, "'", "''") + "/%')" + Filtro + " GROUP BY Referencia, Concepto,Precio,Neto,Dto,DtoNeto" +
                                                     " ORDER BY Referencia", Rs)
            Else
                ConsultaSQL("SELECT SUM(Cantidad) - SUM(Abono) AS cant, Referencia, SUM(Importe) AS total, SUM(ImporteNeto) as TotalNeto," +
                                                     "Concepto,Precio,Neto,Dto,DtoNeto FROM  DetalleAlbaran INNER JOIN Albaranes ON DetalleAlbaran.NAlbaran = Albaranes.NAlbaran" +
                                                     " WHERE Albaranes.NOrden='" + Replace(NOrden, "'", "''") + "'" + Filtro + " GROUP BY Referencia,Concepto,Precio,Neto,Dto,DtoNeto" +
                                                     " ORDER BY Referencia", Rs)
            End If
            'Mostrar resultados
            i = 0
            For Each Reg In Rs.Tables(0).Rows
                'Cantidad
                Cant = ExtraeCampo(Reg("Cant"), 0)
                'Referencia
                Referencia = ExtraeCampo(Reg("Referencia"), "")
                'Total
                PVP = ExtraeCampo(Reg("Total"), 0)
                'Concepto
                Concepto = ExtraeCampo(Reg("Concepto"), "")
                'Neto
                Neto = ExtraeCampo(Reg.Item("Precio"), 0) - (ExtraeCampo(Reg.Item("Precio"), 0) * ExtraeCampo(Reg.Item("Dto"), 0) / 100)
                ' As in the labour path, this replaces the value above, and the Neto cell shows
                ' Neto less DtoNeto percent.
                Neto = ExtraeCampo(Reg.Item("Neto"), 0) - (ExtraeCampo(Reg.Item("Neto"), 0) * ExtraeCampo(Reg.Item("DtoNeto"), 0) / 100)
                'TotalNeto
                TotalNeto = ExtraeCampo(Reg("TotalNeto"), 0)
                'MargenBruto
                MargenBruto = ExtraeCampo(Reg.Item("Precio"), 0) - (ExtraeCampo(Reg.Item("Precio"), 0) * ExtraeCampo(Reg.Item("Dto"), 0) / 100)


                If Cant <> 0 Then
                    With Tabla
                        .Rows.Add()
                        .Rows(Tabla.Rows.Count - 1).Cells(cCant.Name).Value = Cant
                        .Rows(Tabla.Rows.Count - 1).Cells(cReferencia.Name).Value = Referencia
                        .Rows(Tabla.Rows.Count - 1).Cells(cConcepto.Name).Value = Concepto
                        .Rows(Tabla.Rows.Count - 1).Cells(cNeto.Name).Value = Format(Neto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cTotNeto.Name).Value = Format(TotalNeto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cPrecio.Name).Value = Format(MargenBruto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cTotal.Name).Value = Format(PVP, "#,##0.00")
                    End With
                    i += 1
                End If
            Next
            If chValorado.Checked Then
                If opNeto.Checked Then
                    Tabla.Columns(cConcepto.Name).Width = 430
                    Tabla.Columns(cNeto.Name).Visible = True
                    Tabla.Columns(cTotNeto.Name).Visible = True
                    Tabla.Columns(cPrecio.Name).Visible = False
                    Tabla.Columns(cTotal.Name).Visible = False
                    Label2.Visible = False
                    Label4.Visible = False
                    lbTotalPVP.Visible = False
                    Label16.Visible = True
                    Label18.Visible = True
                    lbTotalNeto.Visible = True
                    Label5.Visible = False
                    Label7.Visible = False
                    Label8.Visible = False
                    Label10.Visible = False
                    lbMargenEuros.Visible = False
                    lbMargenPorc.Visible = False
                ElseIf opPVP.Checked Then
                    Tabla.Columns(cConcepto.Name).Width = 430
                    Tabla.Columns(cNeto.Name).Visible = False
                    Tabla.Columns(cTotNeto.Name).Visible = False
                    Tabla.Columns(cPrecio.Name).Visible = True
                    Tabla.Columns(cTotal.Name).Visible = True
                    Label2.Visible = True
                    Label4.Visible = True
                    lbTotalPVP.Visible = True
                    Label16.Visible = False
                    Label18.Visible = False
                    lbTotalNeto.Visible = False
                    Label5.Visible = False
                    Label7.Visible = False
                    Label8.Visible = False
                    Label10.Visible = False
                    lbMargenEuros.Visible = False
                    lbMargenPorc.Visible = False
                ElseIf opNetoPVP.Checked Then
                    Tabla.Columns(cConcepto.Name).Width = 250
                    Tabla.Columns(cNeto.Name).Visible = True
                    Tabla.Columns(cTotNeto.Name).Visible = True
                    Tabla.Columns(cPrecio.Name).Visible = True
                    Tabla.Columns(cTotal.Name).Visible = True
                    Label2.Visible = True
                    Label4.Visible = True
                    lbTotalPVP.Visible = True
                    Label16.Visible = True
                    Label18.Visible = True
                    lbTotalNeto.Visible = True
                    Label5.Visible = True
                    Label7.Visible = True
                    Label8.Visible = True
                    Label10.Visible = True
                    lbMargenEuros.Visible = True
                    lbMargenPorc.Visible = True
                End If
            Else
                Tabla.Columns(cConcepto.Name).Width = 610
                Tabla.Columns(cNeto.Name).Visible = False
                Tabla.Columns(cTotNeto.Name).Visible = False
                Tabla.Columns(cPrecio.Name).Visible = False
                Tabla.Columns(cTotal.Name).Visible = False
                Label16.Visible = False
                Label18.Visible = False
                lbTotalNeto.Visible = False
                Label5.Visible = False
                Label7.Visible = False
                Label8.Visible = False
                Label10.Visible = False
                lbMargenEuros.Visible = False
                lbMargenPorc.Visible = False
                Label2.Visible = False
                Label4.Visible = False
                lbTotalPVP.Visible = False
            End If
            ' Runs after the materials rows are already in Tabla, so the labour rows go underneath
            ' them in the same grid.
            If chIncluir.Checked Then
                ConsultaSQL("SELECT SUM(Cantidad)  AS cant, Referencia, SUM(Importe) AS total,Operario,Precio,SUM(ImporteNeto) as TotalNeto" +
                ",Neto,Dto,DtoNeto FROM  DetalleAlbaran2 INNER JOIN Albaranes ON DetalleAlbaran2.NAlbaran = Albaranes.NAlbaran" +
                             " WHERE (Albaranes.NOrden = '" + Replace(NOrden, "'", "''") + "' OR Albaranes.NOrden LIKE 'S" + Replace(NOrden, "'", "''") + "/%')" + Filtro + " GROUP BY Referencia,Operario,Precio,Neto,Dto,DtoNeto" +
                              " ORDER BY Referencia", Rs)
            Else
                ConsultaSQL("SELECT SUM(Cantidad) AS cant, Referencia, SUM(Importe) AS total,Operario,Precio,SUM(ImporteNeto) as TotalNeto" +
                ",Neto,Dto,DtoNeto FROM  DetalleAlbaran2 INNER JOIN Albaranes ON DetalleAlbaran2.NAlbaran = Albaranes.NAlbaran" +
                             " WHERE Albaranes.NOrden='" + Replace(NOrden, "'", "''") + "'" + Filtro + " GROUP BY Referencia,Operario,Precio,Neto,Dto,DtoNeto" +
                             " ORDER BY Referencia", Rs)
            End If
            For Each Reg In Rs.Tables(0).Rows
                'Cantidad
                Cant = ExtraeCampo(Reg("Cant"), 0)
                'Referencia
                Referencia = ExtraeCampo(Reg("Referencia"), "")
                'Total
                PVP = ExtraeCampo(Reg("Total"), 0)
                'Operario
                Concepto = ExtraeCampo(Reg("Operario"), "")
                'Neto
                Neto = ExtraeCampo(Reg.Item("Precio"), 0) - (ExtraeCampo(Reg.Item("Precio"), 0) * ExtraeCampo(Reg.Item("Dto"), 0) / 100)
                Neto = ExtraeCampo(Reg.Item("Neto"), 0) - (ExtraeCampo(Reg.Item("Neto"), 0) * ExtraeCampo(Reg.Item("DtoNeto"), 0) / 100)
                'TotalNeto
                TotalNeto = ExtraeCampo(Reg("TotalNeto"), 0)
                MargenBruto = ExtraeCampo(Reg.Item("Precio"), 0) - (ExtraeCampo(Reg.Item("Precio"), 0) * ExtraeCampo(Reg.Item("Dto"), 0) / 100)
                'PVP
                PVP = ExtraeCampo(Reg("Total"), 0)
                If Cant <> 0 Then
                    With Tabla
                        .Rows.Add()
                        .Rows(Tabla.Rows.Count - 1).Cells(cCant.Name).Value = Cant
                        .Rows(Tabla.Rows.Count - 1).Cells(cReferencia.Name).Value = Referencia
                        .Rows(Tabla.Rows.Count - 1).Cells(cConcepto.Name).Value = Concepto
                        .Rows(Tabla.Rows.Count - 1).Cells(cNeto.Name).Value = Format(Neto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cTotNeto.Name).Value = Format(TotalNeto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cPrecio.Name).Value = Format(MargenBruto, "#,##0.00")
                        .Rows(Tabla.Rows.Count - 1).Cells(cTotal.Name).Value = Format(PVP, "#,##0.00")
                    End With
                    i += 1
                End If
            Next
        End If

        ' Runs one Articulos query per grid row, keyed on the Referencia cell with its quotes
        ' doubled. A reference with no article row keeps the default colour, and so does a null
        ' AExtinguir, which counts as False.
        For i = 0 To Tabla.Rows.Count - 1
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" + Replace(CStr(Tabla.Rows(i).Cells(cReferencia.Name).Value), "'", "''") + "'", Rs)
            If Rs.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(Rs.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                    Tabla.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                End If
            End If
        Next

        ' The totals are summed from the grid cells and not from the query results, so they cover
        ' only rows that were added, those with a nonzero quantity.
        TotalNeto = 0
        For i = 0 To Tabla.Rows.Count - 1
            ' The cells hold text already formatted as "#,##0.00". An empty cell counts as 0; any
            ' other text is turned back into a number by the addition using the current culture,
            ' the same culture Format used. For example, "1,234.50" adds 1234.5 where the comma is
            ' the group separator.
            TotalNeto += IIf(CStr(Tabla.Rows(i).Cells(cTotNeto.Name).Value) = "", 0, CStr(Tabla.Rows(i).Cells(cTotNeto.Name).Value))
        Next
        'Totales
        lbTotalNeto.Text = Format(TotalNeto, "#,##0.00")
        ' Whichever option is chosen, the PVP total is the sum of the cTotal cells, which hold the
        ' summed Importe of each row.
        If opPVP.Checked Or opNetoPVP.Checked Then
            TotalNeto = 0
            For i = 0 To Tabla.Rows.Count - 1
                TotalNeto += IIf(CStr(Tabla.Rows(i).Cells(cTotal.Name).Value) = "", 0, CStr(Tabla.Rows(i).Cells(cTotal.Name).Value))
            Next
        Else
            TotalNeto = 0
            For i = 0 To Tabla.Rows.Count - 1
                TotalNeto += IIf(CStr(Tabla.Rows(i).Cells(cTotal.Name).Value) = "", 0, CStr(Tabla.Rows(i).Cells(cTotal.Name).Value))
            Next
        End If
        lbTotalPVP.Text = Format(TotalNeto, "#,##0.00")
        ' Must come after both total labels are written, because CalcularMargenes reads them back
        ' as text.
        CalcularMargenes()
    End Sub
    ''' <summary>
    ''' Reads both total labels back as numbers, so it must run after Redibuja has set them.
    ''' Example: PVP 1,000.00 and Neto 750.00 give a margin of 250.00 and 25.00 %. A PVP total of
    ''' zero shows a percentage of 0.00.
    ''' </summary>
    Private Sub CalcularMargenes()
        ' The two label texts are converted to numbers by the subtraction itself, so both labels
        ' must hold numeric text by the time this runs.
        lbMargenEuros.Text = Format(lbTotalPVP.Text - lbTotalNeto.Text, "#,##0.00")
        ' Avoids dividing by zero when nothing has a PVP value, for example when the grid is
        ' empty.
        If CDbl(lbTotalPVP.Text) = 0 Then
            lbMargenPorc.Text = Format(0, "#,##0.00")
        Else
            lbMargenPorc.Text = Format(lbMargenEuros.Text / lbTotalPVP.Text * 100, "#,##0.00")
        End If
    End Sub
    ''' <summary>
    ''' Handles chValorado. The three valuation options are only offered while the listing is
    ''' valued. Filtrar then redraws, and Redibuja sets columns and labels from chValorado and the
    ''' checked option.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        If chValorado.Checked Then
            opNeto.Visible = True
            opPVP.Visible = True
            opNetoPVP.Visible = True
        Else
            opNeto.Visible = False
            opPVP.Visible = False
            opNetoPVP.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub chIncluir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIncluir.CheckedChanged
        Filtrar()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        Filtrar()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        Filtrar()
    End Sub

    ''' <summary>
    ''' Fires both when this option becomes checked and when it becomes unchecked, and either way
    ''' the grid is rebuilt for the option that is now selected.
    ''' </summary>
    Private Sub opMateriales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opMateriales.CheckedChanged
        If chValorado.Checked Then
            opNeto.Visible = True
            opPVP.Visible = True
        End If
        Filtrar()
    End Sub

    ''' <summary>
    ''' The labels hidden here are set again by Redibuja, which runs through Filtrar below and shows
    ''' or hides them from the chosen valuation option, so their final state comes from there.
    ''' </summary>
    Private Sub opOperarios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opOperarios.CheckedChanged
        If chValorado.Checked Then
            opNeto.Visible = True
            opPVP.Visible = True
            Label16.Visible = False
            Label18.Visible = False
            lbTotalNeto.Visible = False
            Label5.Visible = False
            Label7.Visible = False
            Label8.Visible = False
            Label10.Visible = False
            lbMargenEuros.Visible = False
            lbMargenPorc.Visible = False
            Label2.Visible = False
            Label4.Visible = False
            lbTotalPVP.Visible = False
        End If
        Filtrar()
    End Sub
    ''' <summary>
    ''' Does nothing without a selected row. Otherwise it opens dlgAlbaranesRelacionados for the
    ''' first selected row, with its reference and concept (the operario for labour rows) and the
    ''' current include setting.
    ''' </summary>
    Private Sub VerAlbaranesRelacionados()
        If Tabla.SelectedRows.Count <= 0 Then
            Exit Sub
        End If
        Dim dlg As New dlgAlbaranesRelacionados

        dlg.Owner = Me

        dlg.Referencia = Tabla.SelectedRows(0).Cells(cReferencia.Name).Value
        dlg.Descripcion = Tabla.SelectedRows(0).Cells(cConcepto.Name).Value
        ' Tipo is 1 for the materials list and 2 for any other list, including the combined one.
        dlg.Tipo = IIf(Me.opMateriales.Checked, 1, 2)
        dlg.Incluir = chIncluir.Checked
        dlg.NOrden = NOrden
        ' Modal, owned by this form. When it closes this form is activated again, and the
        ' Activated handler rebuilds the grid.
        dlg.ShowDialog()

    End Sub

    ''' <summary>
    ''' Escape closes the form only when Shift is not held.
    ''' </summary>
    Private Sub dlgResumenOrden_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Filtrar runs each time the form is activated, so the grid is queried again after returning
    ''' from any other window, not only on first show.
    ''' </summary>
    Private Sub dlgResumenOrden_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Filtrar()
    End Sub

    ''' <summary>
    ''' Calls Redibuja directly and not Filtrar, because changing the valuation does not change the
    ''' date range, so the stored Filtro is still current.
    ''' </summary>
    Private Sub opNeto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opNeto.CheckedChanged
        Redibuja()
    End Sub

    Private Sub opPVP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opPVP.CheckedChanged
        Redibuja()
    End Sub

    Private Sub opAmbos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Redibuja()
    End Sub

    ''' <summary>
    ''' Selects the combined list that Redibuja builds in its last path; like the other list
    ''' options, it re-shows the Neto and PVP choices when the list is valued.
    ''' </summary>
    Private Sub opAmbosListado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opAmbosListado.CheckedChanged
        If chValorado.Checked Then
            opNeto.Visible = True
            opPVP.Visible = True
        End If
        Filtrar()
    End Sub

    Private Sub opNetoPVP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opNetoPVP.CheckedChanged
        Redibuja()
    End Sub

    Private Sub opNetoPVPExcep_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Redibuja()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        VerAlbaranesRelacionados()
    End Sub

    ''' <summary>
    ''' Both buttons share Imprimir: True opens a preview and False goes through the printer dialog.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir(False)
    End Sub

    Private Sub btnPrevisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevisualizar.Click
        Imprimir(True)
    End Sub

    ''' <summary>
    ''' Removes the title-bar buttons each time the form is resized, leaving btnCerrar and Escape as
    ''' the shown ways to close it.
    ''' </summary>
    Private Sub dlgResumenOrden_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    ''' <summary>
    ''' Imprime las líneas de la tabla con el informe de la valoración elegida: neto, PVP, ambos o
    ''' sin valorar. Previsualizar las enseña en frmImprimir; si no, van a la impresora que se elija.
    ''' Con chImprimirAlbaranes cada línea lleva los albaranes de la orden en que aparece.
    ''' </summary>
    Private Sub Imprimir(ByVal Previsualizar As Boolean)
        Dim Datos As New DatosImp
        Dim Informe As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim Cliente, Asunto, Tipo, Fechas, Albaranes As String
        Dim i As Integer

        ' @p0 is compared with both Ordenes.NOrden and SubOrdenes.NSubOrden, so one query serves
        ' an order number and a sub-order number; for a sub-order the client comes from its parent
        ' order. If no row matches, Cliente and Asunto are left unset.
        Dim DatosOrden As DataTable = ConsultaSQLParametros("SELECT Cliente, Asunto FROM Ordenes WHERE NOrden=@p0 UNION SELECT Ordenes.Cliente, SubOrdenes.Asunto FROM SubOrdenes INNER JOIN Ordenes ON SubOrdenes.NOrden=Ordenes.NOrden WHERE SubOrdenes.NSubOrden=@p0", NOrden)
        If DatosOrden.Rows.Count > 0 Then
            Cliente = ExtraeCampo(DatosOrden.Rows(0)("Cliente"), "")
            Asunto = ExtraeCampo(DatosOrden.Rows(0)("Asunto"), "")
        End If
        If opMateriales.Checked Then
            Tipo = "Materiales"
        ElseIf opOperarios.Checked Then
            Tipo = "Mano de Obra"
        Else
            Tipo = "Materiales y Mano de Obra"
        End If
        Fechas = ""
        ' ToShortDateString uses the current culture, unlike the dd/MM/yy text Filtrar uses for
        ' the query.
        If chFecha.Checked Then Fechas = "Del " & dtDesde.Value.ToShortDateString & " al " & dtHasta.Value.ToShortDateString

        ' The report rows are built from the grid as currently shown, in grid order, so the
        ' printout follows the last redraw, including the date filter.
        For i = 0 To Tabla.Rows.Count - 1
            Albaranes = ""
            If chImprimirAlbaranes.Checked Then
                ' Finds the distinct albaranes of the order whose material line matches on
                ' Referencia and Concepto, or whose labour line matches on Referencia and
                ' Operario. With chIncluir checked, @p0 is the "S" + order + "/%" pattern, so
                ' sub-orders match too; otherwise @p0 is the bare order number, which LIKE only
                ' matches exactly.
                Dim DatosAlbaranes As DataTable = ConsultaSQLParametros("SELECT DISTINCT Albaranes.NAlbaran FROM Albaranes LEFT OUTER JOIN DetalleAlbaran2 ON Albaranes.NAlbaran = DetalleAlbaran2.NAlbaran LEFT OUTER JOIN DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran " & _
                    "WHERE (Albaranes.NOrden = @p3 OR Albaranes.NOrden LIKE @p0) AND ((DetalleAlbaran.Referencia=@p1 AND DetalleAlbaran.Concepto=@p2) OR (DetalleAlbaran2.Referencia=@p1 AND DetalleAlbaran2.Operario=@p2)) ORDER BY Albaranes.NAlbaran", _
                    IIf(chIncluir.Checked, "S" & NOrden & "/%", NOrden), CStr(Tabla.Rows(i).Cells(cReferencia.Name).Value), CStr(Tabla.Rows(i).Cells(cConcepto.Name).Value), NOrden)
                For Each Albaran As DataRow In DatosAlbaranes.Rows
                    ' Joins the numbers with ", " and no leading separator. For example, two
                    ' albaranes give "A1, A2", and none leaves the text empty.
                    Albaranes = Albaranes & IIf(Albaranes = "", "", ", ") & ExtraeCampo(Albaran("NAlbaran"), "")
                Next
            End If
            With Tabla.Rows(i)
                ' The margin values come from the labels and are the same on every report row.
                ' Cliente, Asunto, Tipo and Fechas are also repeated per row so the report can
                ' read them from any row.
                Datos.ResumenOrden.AddResumenOrdenRow(NOrden, CStr(.Cells(cCant.Name).Value), CStr(.Cells(cReferencia.Name).Value), CStr(.Cells(cConcepto.Name).Value), Fechas, TextoNumerico(.Cells(cNeto.Name).Value, 0), TextoNumerico(.Cells(cTotNeto.Name).Value, 0), TextoNumerico(.Cells(cPrecio.Name).Value, 0), TextoNumerico(.Cells(cTotal.Name).Value, 0), TextoNumerico(lbMargenEuros.Text, 0), TextoNumerico(lbMargenPorc.Text, 0), Tipo, Cliente, Asunto, Albaranes)
            End With
        Next

        ' The report layout follows the same valuation choice as the grid; when chValorado is
        ' unchecked, the unvalued layout is used whatever option is still selected.
        If chValorado.Checked And opNeto.Checked Then
            Informe = New ResumenOrden
        ElseIf chValorado.Checked And opPVP.Checked Then
            Informe = New ResumenOrdenPVP
        ElseIf chValorado.Checked And opNetoPVP.Checked Then
            Informe = New ResumenOrdenAmbos
        Else
            Informe = New ResumenOrdenSinValorar
        End If
        ' The data set is fully filled before being attached, so both preview and printing see
        ' every row.
        Informe.SetDataSource(Datos)

        If Previsualizar Then
            Dim Pantalla As New frmImprimir
            Pantalla.Text = "Vista Previa"
            Pantalla.Impresora.ReportSource = Informe
            Pantalla.ShowDialog()
        ElseIf PrintDialog1.ShowDialog() = DialogResult.OK Then
            Informe.PrintOptions.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            ' Prints the number of copies chosen in the dialog, uncollated, and the 0, 0 page
            ' range covers every page.
            Informe.PrintToPrinter(PrintDialog1.PrinterSettings.Copies, False, 0, 0)
        End If
    End Sub
End Class
