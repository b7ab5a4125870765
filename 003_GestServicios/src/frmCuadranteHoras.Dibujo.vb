' Builds an hours grid for operators in two forms: a month calendar for one operator, and tables
' of hour totals per operator. Load reads the permission that decides whether every active
' operator or only the current one is listed. It then sets month, year and the operator combo
' while Bloquear holds Redibuja back. Redibuja draws either the 42-cell calendar (six rows of
' seven, Monday first) or, on the other tab, a table for a date range; Redibuja2 builds the
' monthly totals table against HorasXMes. Each resets the shared Suma counters, calls CalculoHoras
' per day and reads the counters afterwards, so the totals are whatever CalculoHoras adds up.
Partial Public Class frmCuadranteHoras
    Inherits System.Windows.Forms.Form

    Private Sub CargarOperarios()
        Dim RsOperario As DataSet
        Dim DrOperario As DataRow

        ' With the permission, every operator whose Baja is False or null is listed; otherwise
        ' only the current operator, with the number padded to four digits (7 becomes "0007").
        If VerTodosOperariosCuadranteHoras = True Then
            ConsultaSQL("SELECT * FROM Operarios Where isNUll(Operarios.Baja,'False')='False' ORDER BY NOperario", RsOperario)
        Else
            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Format(CDbl(NOperarioActual), "0000") & "'", RsOperario)
        End If

        cbOperario.Items.Clear()

        For Each DrOperario In RsOperario.Tables(0).Rows
            ' Each entry reads "Nombre - NOperario".
            cbOperario.Items.Add(DrOperario("Nombre") & " - " & ExtraeCampo(DrOperario("NOperario"), ""))
        Next

        ' Selecting the first entry only when the list is non-empty avoids an out-of-range
        ' SelectedIndex when the query returns no rows.
        If cbOperario.Items.Count > 0 Then
            cbOperario.SelectedIndex = 0
        End If
    End Sub

    Private Sub frmCuadranteHoras_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub dlgCuadranteHoras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This flag is read again by Redibuja and Redibuja2, so all three lists use the same
        ' operator scope.
        VerTodosOperariosCuadranteHoras = ValidarPermiso("CUADRANTE TODOS OPERARIOS", "", False)

        ' While Bloquear is True, any call to Redibuja returns at once, so setting the month, year
        ' and combo below triggers no redraw through it.
        Bloquear = True

        ' The redraw timer starts off; nothing here re-enables it.
        tRedibujar.Enabled = False
        tRedibujar.Stop()

        ' Starting with RedibujaCalendario True makes the first redraw lay out the grid cells and
        ' the summary, not just recompute hours.
        RedibujaCalendario = True

        ' Value, not Text: a text not yet validated leaves Value (and so Mes and Año) at 0.
        udMes.Value = Month(Now())
        udAño.Value = Year(Now())

        CargarOperarios()

        Bloquear = False
    End Sub

    Private Sub Redibuja()
        Dim RsHoras As DataSet
        Dim Control As Control
        Dim NDia As Integer
        Dim Dia As Integer
        Dim Dia2 As Integer
        Dim DiaSemana1 As Integer
        Dim TextoHoras As String
        Dim DrTurnos As DataRow

        ' Guard paired with the Bloquear setup in Load.
        If Bloquear = True Then Exit Sub

        ' The six counters are shared with CalculoHoras and must be zero before the day loop, or
        ' totals would carry over from the previous redraw.
        SumaNormales = 0
        sumaextra1 = 0
        sumaextra2 = 0
        sumasabados = 0
        sumafestivos = 0
        sumanocturnidad = 0

        ' Tab 0 is the month calendar; any other tab builds the date-range table in the Else
        ' branch.
        If TabControl1.SelectedIndex = 0 Then
            Try
                ' DaysInMonth throws for a month outside 1-12 or a year outside 1-9999, so this
                ' serves as a validity check on Mes and Año before any date is built from them.
                DateTime.DaysInMonth(Año, Mes)
            Catch
                Exit Sub
            End Try

            udMes.Minimum = 1
            udMes.Maximum = 12

            ' DiaSemana1 is the cell of day 1 in a Monday-first week, and each day goes in cell
            ' Dia + DiaSemana1 - 1: for a month starting on Wednesday, day 1 is cell 3 and day 10
            ' is cell 12.
            Dim MiFecha As Date = "01/" & Format(Mes, "00") & "/" & Format(Año, "0000")
            Select Case (MiFecha.DayOfWeek)
                Case DayOfWeek.Monday
                    DiaSemana1 = 1
                Case DayOfWeek.Tuesday
                    DiaSemana1 = 2
                Case DayOfWeek.Wednesday
                    DiaSemana1 = 3
                Case DayOfWeek.Thursday
                    DiaSemana1 = 4
                Case DayOfWeek.Friday
                    DiaSemana1 = 5
                Case DayOfWeek.Saturday
                    DiaSemana1 = 6
                Case DayOfWeek.Sunday
                    DiaSemana1 = 7
            End Select

            If RedibujaCalendario = True Then
                ' The first pass hides and clears all 42 cells and resets every button to
                ' PeachPuff, so cells used by the previous month's layout do not stay visible or
                ' coloured.
                For Dia2 = 1 To 42
                    For Each Control In TabPage1.Controls
                        If Control.Name = "lb" & CStr(Dia2) Then
                            With CType(Control, Label)
                                .Text = ""
                                .Visible = False
                            End With
                        End If

                        If Control.Name = "t" & CStr(Dia2) Then
                            With CType(Control, Label)
                                .Text = ""
                                .Tag = ""
                                .Visible = False
                            End With
                        End If

                        If Control.Name = ("b" & CStr(Dia2) & "1") Or Control.Name = ("b" & CStr(Dia2) & "2") Or Control.Name = ("b" & CStr(Dia2) & "3") Then
                            With CType(Control, Button)
                                .Visible = False
                                .BackColor = Color.PeachPuff
                            End With
                        End If
                    Next
                Next

                ' The second pass shows only the cells holding this month's days.
                For Dia2 = 1 To DateTime.DaysInMonth(Año, Mes)
                    For Each Control In TabPage1.Controls

                        If Control.Name = ("lb" & CStr(Dia2 + DiaSemana1 - 1)) Then
                            With CType(Control, Label)
                                .Text = Dia2
                                .Visible = True
                                ' Holidays found by CalcularFestivo get a red day number; other
                                ' days a pale yellow one.
                                If CalcularFestivo(Dia2, Mes, Año) = True Then
                                    .BackColor = Color.LightCoral
                                Else
                                    .BackColor = Color.LightGoldenrodYellow
                                End If
                            End With
                        End If

                        If Control.Name = ("t" & CStr(Dia2 + DiaSemana1 - 1)) Then
                            With CType(Control, Label)
                                ' Tag stores the real day number, so it can be read from the
                                ' control without recomputing the cell offset.
                                .Tag = CStr(Dia2)
                                .Visible = True
                            End With
                        End If

                        If Control.Name = ("b" & CStr(Dia2 + DiaSemana1 - 1) & "1") Or Control.Name = ("b" & CStr(Dia2 + DiaSemana1 - 1) & "2") Or Control.Name = ("b" & CStr(Dia2 + DiaSemana1 - 1) & "3") Then
                            With CType(Control, Button)
                                .Tag = CStr(Dia2)
                                .Visible = True
                            End With
                        End If

                    Next
                Next
            End If

            ' An empty NOperario leaves the hour labels blank and the counters at zero.
            If NOperario <> "" Then

                For NDia = 1 To DateTime.DaysInMonth(Año, Mes)
                    Dia = NDia
                    For Each Control In TabPage1.Controls

                        If Control.Name = ("t" & CStr(Dia + DiaSemana1 - 1)) Then
                            With CType(Control, Label)

                                ' When the calendar is not being redrawn, CalculoHoras still runs
                                ' for each day so the counters are filled, but the label keeps its
                                ' old text.
                                If RedibujaCalendario = True Then
                                    .Text = CalculoHoras(Dia, Mes, Año, NOperario)
                                Else
                                    CalculoHoras(Dia, Mes, Año, NOperario)
                                End If

                            End With
                        End If
                    Next
                Next
            End If

            If RedibujaCalendario = True Then
                If NOperario <> "" Then
                    'Pintado de Horas trabajadas para un determinado operario
                    If HorasAlbaranes = True Then
                        ConsultaSQL("SELECT DAY(Fecha) AS Dia " & _
                                    " FROM DetalleAlbaranSuplementos INNER JOIN Albaranes ON DetalleAlbaranSuplementos.NAlbaran = Albaranes.NAlbaran " & _
                                    "WHERE NOperario='" & Replace(NOperario, "'", "''") & "' AND MONTH(Fecha) = '" & Mes & "' AND YEAR(Fecha) = '" & Año & "'", RsHoras)
                    Else
                        ConsultaSQL("SELECT DAY(Fecha) AS Dia " & _
                                        " FROM SuplementosOperarioDia " & _
                                        "WHERE NOperario='" & Replace(NOperario, "'", "''") & "' AND MONTH(Fecha) = '" & Mes & "' AND YEAR(Fecha) = '" & Año & "'", RsHoras)
                    End If

                    For Each DrTurnos In RsHoras.Tables(0).Rows
                        ' Several rows for the same day simply recolour the same button.
                        Dia = ExtraeCampo(DrTurnos("Dia"), "")

                        For Each Control In TabPage1.Controls
                            If Control.Name = ("b" & CStr(Dia + DiaSemana1 - 1) & "1") Then
                                With CType(Control, Button)
                                    .BackColor = Color.LightGreen
                                End With
                            End If
                        Next
                    Next
                End If
            End If

            If RedibujaCalendario = True Then
                If NOperario <> "" Then
                    ' One query runs per day of the month, turning the third button green when the
                    ' date falls inside a DetalleBajasOperario range (BETWEEN includes both ends).
                    For NDia = 1 To DateTime.DaysInMonth(Año, Mes)
                        Dim FechaBaja As Date

                        Dia = NDia
                        ' The date is built day first, the same order as the one used for the
                        ' first of the month above.
                        FechaBaja = Dia & "/" & Mes & "/" & Año
                        ConsultaSQL("SELECT * FROM DetalleBajasOperario WHERE NOperario='" & Replace(NOperario, "'", "''") & "' AND '" & FechaBaja & "' BETWEEN Desde AND Hasta", RsHoras)

                        If RsHoras.Tables(0).Rows.Count > 0 Then
                            For Each Control In TabPage1.Controls
                                If Control.Name = ("b" & CStr(Dia + DiaSemana1 - 1) & "3") Then
                                    With CType(Control, Button)
                                        .BackColor = Color.LightGreen
                                    End With
                                End If
                            Next
                        End If
                    Next
                End If
            End If

            'SUMA DE HORAS TOTALES
            If RedibujaCalendario = True Then
                ' Only non-zero categories are listed, while TOT is always added: 40 normal and 2
                ' EX1 hours give "LAB: 40 h.   EX1: 2 h.   ", a new line, then "TOT: 42 h.". The
                ' first item is assigned, not appended, because TextoHoras starts empty.
                If SumaNormales > 0 Then
                    TextoHoras = "LAB: " & SumaNormales & " h.   "
                End If
                If sumaextra1 > 0 Then
                    TextoHoras = TextoHoras & "EX1: " & sumaextra1 & " h.   "
                End If
                If sumaextra2 > 0 Then
                    TextoHoras = TextoHoras & "EX2: " & sumaextra2 & " h.   "
                End If
                If sumasabados > 0 Then
                    TextoHoras = TextoHoras & "SAB: " & sumasabados & " h.   "
                End If
                If sumafestivos > 0 Then
                    TextoHoras = TextoHoras & "FES: " & sumafestivos & " h.   "
                End If
                If sumanocturnidad > 0 Then
                    TextoHoras = TextoHoras & "NOC: " & sumanocturnidad & " h.   "
                End If
                TextoHoras = TextoHoras & vbNewLine & "TOT: " & (SumaNormales + sumaextra1 + sumaextra2 + sumasabados + sumafestivos + sumanocturnidad) & " h."

                lbResumen.Text = TextoHoras
            End If
        Else
            BarraProgreso.Value = 0
            BarraProgreso.Minimum = 0

            Tabla.Items.Clear()

            Dim NumeroDias As Integer
            ' TotalDays is rounded by CInt, and the loop below runs from 0 to NumeroDias
            ' inclusive, so both end dates count: from the 1st to the 3rd is 2, giving 3 days. If
            ' Hasta is before Desde the loop does not run and each operator gets a row of zeros.
            NumeroDias = CInt(dtHasta.Value.Subtract(dtDesde.Value).TotalDays)

            If VerTodosOperariosCuadranteHoras = True Then
                ConsultaSQL("SELECT * FROM Operarios  Where isNUll(Operarios.Baja,'False')='False'  ORDER BY NOperario", RsHoras)
            Else
                ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Format(CInt(NOperarioActual), "0000") & "'", RsHoras)
            End If

            ' The bar's maximum is the operator count, and it advances one step per operator row
            ' added.
            BarraProgreso.Maximum = RsHoras.Tables(0).Rows.Count

            For Each DrTurnos In RsHoras.Tables(0).Rows
                ' The counters are reset for each operator, so each row holds only that operator's
                ' hours for the range.
                SumaNormales = 0
                sumaextra1 = 0
                sumaextra2 = 0
                sumasabados = 0
                sumafestivos = 0
                sumanocturnidad = 0

                ' Each day's date is passed to CalculoHoras as separate day, month and year, so
                ' the range can cross month and year boundaries.
                For Dia2 = 0 To NumeroDias
                    CalculoHoras(dtDesde.Value.AddDays(Dia2).Day, dtDesde.Value.AddDays(Dia2).Month, dtDesde.Value.AddDays(Dia2).Year, ExtraeCampo(DrTurnos("NOperario"), ""))
                Next

                Tabla.Items.Add(ExtraeCampo(DrTurnos("NOperario"), ""))
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(DrTurnos("Nombre"), ""))
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(SumaNormales)
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(sumaextra1)
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(sumaextra2)
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(sumasabados)
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(sumafestivos)
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(sumanocturnidad)
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(SumaNormales + sumaextra1 + sumaextra2 + sumasabados + sumafestivos + sumanocturnidad)

                BarraProgreso.Value += 1
            Next
        End If
    End Sub

    Private Sub Redibuja2()
        'PESTAÑA DE TOTALES MENSUALES
        Dim RsOperarios As DataSet
        Dim DrOperarios As DataRow
        Dim RsHorasXMes As DataSet
        Dim Diferencia As Double
        Dim SumaTrabajadas, SumaMes As Object
        Dim HorasAConvenio As Integer
        Dim Dia As Integer

        Barra.Value = 0
        Barra.Minimum = 0

        Tabla2.Items.Clear()
        ' Despite its name, HorasAConvenio holds the number of days in the chosen month, e.g. 29
        ' for February of a leap year.
        HorasAConvenio = DateTime.DaysInMonth(Convert.ToInt32(udAño.Value), Convert.ToInt32(udMes.Value))

        If VerTodosOperariosCuadranteHoras = True Then
            ConsultaSQL("SELECT * FROM Operarios Where isNUll(Operarios.Baja,'False')='False'  ORDER BY NOperario", RsOperarios)
        Else
            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Format(CInt(NOperarioActual), "0000") & "'", RsOperarios)
        End If

        Barra.Maximum = RsOperarios.Tables(0).Rows.Count

        For Each DrOperarios In RsOperarios.Tables(0).Rows
            SumaNormales = 0
            sumaextra1 = 0
            sumaextra2 = 0
            sumasabados = 0
            sumafestivos = 0
            sumanocturnidad = 0

            ' Dia runs 0 to N-1 and CalculoHoras gets Dia + 1, so days 1 to N are summed.
            For Dia = 0 To HorasAConvenio - 1
                CalculoHoras(Dia + 1, Convert.ToInt32(udMes.Value), Convert.ToInt32(udAño.Value), ExtraeCampo(DrOperarios("NOperario"), ""))
            Next

            ' HorasXMes is filtered by month number and operator only, and the first column of the
            ' first row is taken as that operator's recorded hours; no row means 0.
            ConsultaSQL("Select horas from HorasXMes " & _
                        "Where Mes='" & udMes.Value & "' and Noperario='" & Replace(CStr(ExtraeCampo(DrOperarios("NOperario"), "")), "'", "''") & "'", RsHorasXMes)

            SumaMes = 0
            SumaTrabajadas = 0
            Diferencia = 0

            If RsHorasXMes.Tables(0).Rows.Count > 0 Then
                SumaTrabajadas = ExtraeCampo(RsHorasXMes.Tables(0).Rows(0).Item(0), 0)
            Else
                SumaTrabajadas = 0
            End If

            'Calculo y representación
            SumaMes = SumaNormales + sumaextra1 + sumaextra2 + sumasabados + sumafestivos + sumanocturnidad
            ' Diferencia is recorded minus calculated hours: 160 recorded against 150 summed gives
            ' 10; a negative value means more hours were calculated than recorded.
            Diferencia = SumaTrabajadas - SumaMes

            Tabla2.Items.Add(ExtraeCampo(DrOperarios("NOperario"), ""))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(DrOperarios("Nombre"), ""))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(SumaNormales)
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(sumaextra1)
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(sumaextra2)
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(sumasabados)
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(sumafestivos)
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(sumanocturnidad)
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(SumaTrabajadas)
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(SumaMes)
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Diferencia)

            Barra.Value += 1
        Next
    End Sub

End Class
