' Builds the monthly hours grid for one worker and the reports drawn from it. CalculoHoras splits
' one day's logged hours into normal, first extra, second extra, Saturday, festive and nocturnal
' hours, using leave ranges, holiday ranges and the bands of the worker's group. It returns the
' day's cell text and also adds the day into form-level sums. SumarHorasMes, DesgloseMes and the
' print routines read those sums, so each one resets them or snapshots them around every call. Day
' buttons build a date from their Tag plus the month and year selectors, open a dialog and usually
' redraw afterwards. The worker number is always the last four characters of the combo text.
Partial Public Class frmCuadranteHoras
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes a day, month, year and worker number and returns an empty string when the day holds no
    ''' hours. Otherwise it returns CRLF-separated lines such as LAB, EX1 and TOT. As a side effect
    ''' it adds each category into SumaNormales, sumaextra1, sumaextra2, sumasabados, sumafestivos
    ''' and sumanocturnidad. Callers that want one month's totals must zero those sums first, as
    ''' SumarHorasMes does.
    ''' </summary>
    Private Function CalculoHoras(ByVal dia As Integer, ByVal mes As Integer, ByVal año As Integer, ByVal NOperario As String) As String
        Dim HorasNormales As Double
        Dim HorasExtra1 As Double
        Dim HorasExtra2 As Double
        Dim FechaCuadrante As Date
        Dim HorasLaborables As Double
        Dim LabDe1
        Dim LabDe2
        Dim LabDe3 As Boolean
        Dim SabDe1 As Double
        Dim SabHasta1 As Double
        Dim RLaboralesDe1 As Double
        Dim RLaboralesHasta1 As Double
        Dim RLaboralesDe3 As Double
        Dim RLaboralesHasta3 As Double
        Dim RLaboralesDe2 As Double
        Dim RLaboralesHasta2 As Double
        Dim HorasSabado As Double
        Dim HorasNocturnas As Double
        Dim HorasFestivas As Double
        Dim ds As DataSet
        Dim dsComprobacionBajas As DataSet
        Dim dsComprobacionFestivos As DataSet
        Dim strHoras As String
        Dim Dia2 As DataRow
        Dim sFecha As String

        'Construimos primero la fecha
        sFecha = dia & "/" & mes & "/" & año

        ' Only the first matching leave row is read. Its Horas value becomes the day's normal
        ' hours, and 8 is used when that value is zero or missing.
        ConsultaSQL("SELECT * FROM DetalleBajasOperario WHERE NOperario='" & TextoSQL(NOperario) & "' AND '" & sFecha & "' BETWEEN Desde AND Hasta", dsComprobacionBajas)
        If dsComprobacionBajas.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(dsComprobacionBajas.Tables(0).Rows(0).Item("Horas"), 0) <> 0 Then
                HorasNormales = ExtraeCampo(dsComprobacionBajas.Tables(0).Rows(0).Item("Horas"), 0)
            Else
                HorasNormales = 8
            End If
        End If


        ' A holiday range covering the day switches to a single summed total of the day's hours,
        ' with no split by hour type or weekday.
        ConsultaSQL("SELECT * FROM DetalleFestivosOperario WHERE NOperario ='" & TextoSQL(NOperario) & "' AND '" & sFecha & "' BETWEEN Desde AND Hasta", dsComprobacionFestivos)
        ' HorasLaborables is 8 minus the holiday's Horas, with zero or null counted as 8. A
        ' holiday with Horas 8 leaves 0 working hours. One with Horas 3 leaves 5 working hours.
        If dsComprobacionFestivos.Tables(0).Rows.Count > 0 Then

            'Hacemos esta operacion por si acaso tiene horas la baja
            HorasLaborables = 8 - (IIf(ExtraeCampo(dsComprobacionFestivos.Tables(0).Rows(0).Item("Horas"), 8) = 0, 8, ExtraeCampo(dsComprobacionFestivos.Tables(0).Rows(0).Item("Horas"), 8)))

            ConsultaSQL("SELECT SUM(Cantidad) AS Horas FROM HorasOperarios WHERE NOperario='" & TextoSQL(NOperario) & "' AND Fecha='" & sFecha & "' GROUP BY Fecha", ds)
            'Es festivo y hay que calcular el total de horas
            If ds.Tables(0).Rows.Count > 0 Then
                'No hay bajas sumamos el total de horas
                If HorasLaborables = 0 Then
                    ' With no working hours left, every logged hour on the holiday counts as
                    ' festive.
                    HorasFestivas = ExtraeCampo(ds.Tables(0).Rows(0).Item("Horas"), 0)
                Else
                    ' With working hours left, the first HorasLaborables logged hours count as
                    ' normal and the rest as first extra. For example, 5 working hours and 9
                    ' logged hours give LAB 5 and EX1 4.
                    HorasNormales = HorasLaborables
                    HorasExtra1 = ExtraeCampo(ds.Tables(0).Rows(0).Item("Horas"), 0) - HorasLaborables
                End If
            End If


        Else
            ' Grouping by TipoHora gives one row per hour type for the day, so the loop below adds
            ' each type into its own category.
            ConsultaSQL("SELECT SUM(Cantidad) AS Horas,TipoHora FROM HorasOperarios WHERE NOperario='" & TextoSQL(NOperario) & "' AND Fecha='" & sFecha & "' GROUP BY Fecha,TipoHora", ds)

            For Each Dia2 In ds.Tables(0).Rows
                ' Types 1 and 2 are classed by type alone. Every other type, including a missing
                ' one read as 0, falls through to the weekday rule.
                If ExtraeCampo(Dia2.Item("TipoHora"), 0) = 1 Then
                    'Las horas de sábado son festivas
                    HorasFestivas = HorasFestivas + ExtraeCampo(Dia2.Item("Horas"), 0)
                ElseIf ExtraeCampo(Dia2.Item("TipoHora"), 0) = 2 Then
                    'Horas nocturnas
                    HorasNocturnas = HorasNocturnas + ExtraeCampo(Dia2.Item("Horas"), 0)
                Else 'Es un día normal de trabajo
                    ' The d/m/yyyy text becomes a Date through Visual Basic's string-to-date
                    ' conversion, which follows the current culture's date order.
                    FechaCuadrante = sFecha


                    ' Ordinary hours go to festive on a Sunday, to Saturday hours on a Saturday,
                    ' and to normal hours on any other day. Normal hours are added on top of any
                    ' leave hours set above.
                    If FechaCuadrante.DayOfWeek = DayOfWeek.Sunday Then
                        HorasFestivas = HorasFestivas + ExtraeCampo(Dia2.Item("Horas"), 0)
                    ElseIf FechaCuadrante.DayOfWeek = DayOfWeek.Saturday Then
                        HorasSabado = HorasSabado + ExtraeCampo(Dia2.Item("Horas"), 0)
                    Else
                        HorasNormales = HorasNormales + ExtraeCampo(Dia2.Item("Horas"), 0)
                    End If
                End If
            Next
        End If


        'Buscamos si tiene convenio en las horas extra
        LabDe1 = False
        LabDe2 = False
        LabDe3 = False
        ' The worker's group row supplies the Saturday band, three weekday bands and their on/off
        ' flags. If no row is found, every bound stays 0 and every flag stays False.
        ConsultaSQL("SELECT * FROM GruposOperarios INNER JOIN Operarios ON GruposOperarios.Codigo = Operarios.NGrupo WHERE NOperario='" & TextoSQL(NOperario) & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ' Each value that is read falls back to 0 or False through ExtraeCampo when the column
            ' is null.
            SabDe1 = ExtraeCampo(ds.Tables(0).Rows(0).Item("SabDe1"), 0)
            SabHasta1 = ExtraeCampo(ds.Tables(0).Rows(0).Item("SabHasta1"), 0)
            RLaboralesDe1 = ExtraeCampo(ds.Tables(0).Rows(0).Item("LabDe1"), 0)
            RLaboralesHasta1 = ExtraeCampo(ds.Tables(0).Rows(0).Item("LabHasta1"), 0)
            RLaboralesDe2 = ExtraeCampo(ds.Tables(0).Rows(0).Item("LabDe2"), 0)
            RLaboralesHasta2 = ExtraeCampo(ds.Tables(0).Rows(0).Item("LabHasta2"), 0)
            RLaboralesDe3 = ExtraeCampo(ds.Tables(0).Rows(0).Item("LabDe3"), 0)
            RLaboralesHasta3 = ExtraeCampo(ds.Tables(0).Rows(0).Item("LabHasta3"), 0)
            LabDe1 = ExtraeCampo(ds.Tables(0).Rows(0).Item("Lab1"), False)
            LabDe2 = ExtraeCampo(ds.Tables(0).Rows(0).Item("Lab2"), False)
            LabDe3 = ExtraeCampo(ds.Tables(0).Rows(0).Item("Lab3"), False)
        End If

        'Miramos si el sábado tiene horas fuera del periodo normal
        'Si es así lo pasamos a extra
        If HorasSabado > 0 Then
            ' Saturday hours above SabHasta1 move to festive and Saturday keeps exactly SabHasta1.
            ' For example, 6 hours with SabHasta1 4 give SAB 4 and FES 2. With no group row
            ' SabHasta1 is 0, so all Saturday hours become festive.
            If HorasSabado > SabHasta1 Then
                HorasFestivas = HorasFestivas + (HorasSabado - SabHasta1)
                HorasSabado = HorasSabado - (HorasSabado - SabHasta1)
            ElseIf HorasSabado < SabDe1 Then
                HorasNormales = HorasNormales + (SabDe1 - HorasSabado)
                HorasSabado = HorasSabado - (SabDe1 - HorasSabado)
            End If
        End If

        ' The second-extra band is applied first and the first-extra band is then tested against
        ' the reduced value. With bands 8–10 and 10–14 and 12 normal hours, EX2 becomes 2 and LAB
        ' 10. Then 10 falls inside 8–10, so EX1 becomes 2 and LAB ends at 8.
        If HorasNormales > 0 Then
            ' Normal hours inside the band are cut down to its lower bound, and the part above
            ' that bound becomes second extra.
            If LabDe3 = True And HorasNormales >= RLaboralesDe3 And HorasNormales <= RLaboralesHasta3 Then

                HorasExtra2 = HorasNormales - RLaboralesDe3
                HorasNormales = HorasNormales - HorasExtra2

            End If
            ' The band test uses the already reduced normal hours. LabDe2 is untyped here, so the
            ' And combines its value with the two comparisons.
            If LabDe2 And HorasNormales >= RLaboralesDe2 And HorasNormales <= RLaboralesHasta2 Then

                HorasExtra1 = HorasNormales - RLaboralesDe2
                HorasNormales = HorasNormales - HorasExtra1
            End If

        End If
        ' A category is written only when its value is positive, so a zero category leaves no
        ' line. The LAB line has no " h." suffix, unlike the others.
        If HorasNormales > 0 Then
            strHoras = "LAB: " & HorasNormales & vbCrLf
        End If

        If HorasExtra1 > 0 Then
            strHoras = strHoras & "EX1: " & HorasExtra1 & " h." & vbCrLf
        End If
        If HorasExtra2 > 0 Then
            strHoras = strHoras & "EX2: " & HorasExtra2 & " h." & vbCrLf
        End If
        If HorasSabado > 0 Then
            strHoras = strHoras & "SAB: " & HorasSabado & " h." & vbCrLf
        End If
        If HorasFestivas > 0 Then
            strHoras = strHoras & "FES: " & HorasFestivas & " h." & vbCrLf
        End If
        If HorasNocturnas > 0 Then
            strHoras = strHoras & "NOC: " & HorasNocturnas & " h." & vbCrLf
        End If

        If strHoras <> "" Then
            ' TOT adds all six categories after the Saturday and band moves, so it equals the
            ' day's hours as redistributed. For LAB 8 and EX1 2 the text is a blank line, then
            ' "LAB: 8", "EX1: 2 h." and "TOT: 10 h.".
            strHoras = vbCrLf & strHoras & "TOT: " & HorasNormales + HorasExtra1 + HorasExtra2 + HorasSabado + HorasFestivas + HorasNocturnas & " h."
        End If

        ' These form-level sums only ever grow here. SumarHorasMes zeroes them, and DesgloseMes
        ' reads each day's share as the change across one call.
        SumaNormales = SumaNormales + HorasNormales
        sumaextra1 = sumaextra1 + HorasExtra1
        sumaextra2 = sumaextra2 + HorasExtra2

        sumasabados = sumasabados + HorasSabado
        sumafestivos = sumafestivos + HorasFestivas
        sumanocturnidad = sumanocturnidad + HorasNocturnas

        ' The returned string is the day's cell text. Callers that only need the sums ignore it.
        CalculoHoras = strHoras

    End Function


    ''' <summary>
    ''' Returns True when a holiday range covers the date or the date is a Sunday, and False
    ''' otherwise, including on Saturdays. It filters on the form-level NOperario, not on a
    ''' parameter.
    ''' </summary>
    Private Function CalcularFestivo(ByVal dia As Integer, ByVal mes As Integer, ByVal año As Integer) As Boolean
        Dim dsComprobacionFestivos As DataSet
        Dim sFecha As String
        Dim FechaCuadrante As Date
        sFecha = dia & "/" & mes & "/" & año
        ' Holiday ranges are matched with the same BETWEEN Desde AND Hasta test that CalculoHoras
        ' uses.
        ConsultaSQL("SELECT * FROM DetalleFestivosOperario WHERE NOperario ='" & TextoSQL(NOperario) & "' AND '" & sFecha & "' BETWEEN Desde AND Hasta", dsComprobacionFestivos)
        If dsComprobacionFestivos.Tables(0).Rows.Count > 0 Then
            Return True
        Else

            ' The text is turned into a Date the same culture-dependent way as in CalculoHoras.
            FechaCuadrante = sFecha
            If FechaCuadrante.DayOfWeek = DayOfWeek.Sunday Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Changing the month only refreshes the worker number, the Mes field and the salary box. The
    ''' grid is redrawn by Enter in the month field or by the buttons that call Redibuja.
    ''' </summary>
    Private Sub udMes_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udMes.ValueChanged
        NOperario = Microsoft.VisualBasic.Right(cbOperario.Text, 4)
        Mes = udMes.Value
        CargaSalario()
    End Sub

    ''' <summary>
    ''' Like the month handler, this updates Año and the salary only and does not redraw the grid.
    ''' </summary>
    Private Sub udAño_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udAño.ValueChanged
        NOperario = Microsoft.VisualBasic.Right(cbOperario.Text, 4)
        Año = udAño.Value
        CargaSalario()
    End Sub

    Private Sub cbOperario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbOperario.KeyPress
        ' The key is marked handled according to RellenaCombo's return value.
        e.Handled = RellenaCombo(cbOperario, Asc(e.KeyChar))
    End Sub

    Private Sub cbOperario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOperario.SelectedIndexChanged
        NOperario = Microsoft.VisualBasic.Right(cbOperario.Text, 4)

        CargaSalario()

    End Sub
    ''' <summary>
    ''' Doubles every single quote so that the value can sit inside a quoted SQL literal. For
    ''' example, a'b becomes a''b.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Resets the salary box to "0" first, so that a worker and month with no stored row never
    ''' shows the previous worker's figure.
    ''' </summary>
    Private Sub CargaSalario()
        Dim ds As DataSet
        txtSalario.Text = "0"
        'Buscamos la mensualidad
        ConsultaSQL("Select Mensualidad from MensualidadesOperarios Where NOperario='" & TextoSQL(Microsoft.VisualBasic.Right(cbOperario.Text, 4)) & "' and Mes='" & udMes.Value & "' and Año='" & udAño.Value & "'", ds)
        ' Only the first row is used. Mes and Año are compared as quoted text taken from the
        ' selectors.
        If ds.Tables(0).Rows.Count > 0 Then
            txtSalario.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Mensualidad"), 0)

        End If
    End Sub

    ''' <summary>
    ''' The sender is cast to a Label whose Tag holds the day number, and an empty Tag means the
    ''' cell carries no day. Nothing happens unless HorasAlbaranes is True.
    ''' </summary>
    Private Sub t1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t1.DoubleClick, t2.DoubleClick, t3.DoubleClick, t4.DoubleClick, t5.DoubleClick, t6.DoubleClick, t7.DoubleClick, t14.DoubleClick, t13.DoubleClick, t12.DoubleClick, t11.DoubleClick, t10.DoubleClick, t9.DoubleClick, t8.DoubleClick, t28.DoubleClick, t27.DoubleClick, t26.DoubleClick, t25.DoubleClick, t24.DoubleClick, t23.DoubleClick, t22.DoubleClick, t35.DoubleClick, t34.DoubleClick, t33.DoubleClick, t32.DoubleClick, t31.DoubleClick, t30.DoubleClick, t29.DoubleClick, t20.DoubleClick, t19.DoubleClick, t18.DoubleClick, t17.DoubleClick, t16.DoubleClick, t15.DoubleClick, t21.DoubleClick, t42.DoubleClick, t41.DoubleClick, t40.DoubleClick, t39.DoubleClick, t38.DoubleClick, t37.DoubleClick, t36.DoubleClick
        If HorasAlbaranes = True Then
            Dim dlg As dlgAlbaranesOperarios
            Dim lblDestino As Label
            ' An empty worker list leaves no worker number to pass, so the handler stops here.
            If cbOperario.Items.Count = 0 Then
                Exit Sub
            End If
            lblDestino = sender
            If lblDestino.Tag = "" Then Exit Sub
            dlg = New dlgAlbaranesOperarios
            dlg.NOperario = Microsoft.VisualBasic.Right(cbOperario.Text, 4)
            ' Format with "00" pads the month to two digits and leaves a four-digit year as it is.
            ' Tag "5", month 3 and year 2024 give "5/03/2024".
            dlg.Fecha = lblDestino.Tag + "/" + Format(udMes.Value, "00") + "/" + Format(udAño.Value, "00")
            dlg.Owner = Me
            dlg.ShowDialog()
            ' The grid is redrawn after the modal dialog closes, so that any changes made in it
            ' show up.
            Redibuja()
        End If


    End Sub

    Private Sub dlgCuadranteHoras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcular.Click
        Redibuja()
    End Sub

    ''' <summary>
    ''' Tab 0 shows the summary and breakdown print buttons. Every other tab shows only the general
    ''' print button.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            btnImprimirResumen.Visible = True
            btnImprimir.Visible = False
            btnImprimirDesglose.Visible = True
        Else
            btnImprimirResumen.Visible = False
            btnImprimirDesglose.Visible = False
            btnImprimir.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the supplements for the day in the clicked button's Tag. The rows come from
    ''' delivery-note supplements when HorasAlbaranes is set, and from the per-day supplements table
    ''' otherwise.
    ''' </summary>
    Private Sub BotonSuplementos(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b11.Click, b21.Click, b31.Click, b41.Click, b51.Click, b61.Click, b71.Click, b141.Click, b131.Click, b121.Click, b111.Click, b101.Click, b91.Click, b81.Click, b211.Click, b201.Click, b191.Click, b181.Click, b171.Click, b161.Click, b151.Click, b281.Click, b271.Click, b261.Click, b251.Click, b241.Click, b231.Click, b221.Click, b351.Click, b341.Click, b331.Click, b321.Click, b311.Click, b301.Click, b291.Click, b421.Click, b411.Click, b401.Click, b391.Click, b381.Click, b371.Click, b361.Click
        Dim btn As Button
        Dim Fecha As DateTime
        btn = sender

        ' Buttons for cells outside the month carry an empty Tag and do nothing.
        If btn.Tag = "" Then
            Exit Sub
        Else
            ' The built text is converted to a DateTime under the current culture and then put
            ' into the SQL text as a quoted literal.
            Fecha = btn.Tag + "/" + Format(udMes.Value, "00") + "/" + Format(udAño.Value, "00")
            Dim ds As DataSet

            ' The delivery-note query joins Albaranes to reach the worker and date, and orders the
            ' rows by Indice.
            If HorasAlbaranes = True Then
                ConsultaSQL("SELECT * FROM DetalleAlbaranSuplementos INNER JOIN Albaranes ON DetalleAlbaranSuplementos.NAlbaran = Albaranes.NAlbaran WHERE NOperario='" & TextoSQL(NOperario) & "' AND Fecha = '" & Fecha & "' ORDER BY Indice", ds)
            Else
                ConsultaSQL("SELECT * FROM SuplementosOperarioDia WHERE NOperario='" & TextoSQL(NOperario) & "' AND Fecha = '" & Fecha & "'", ds)
            End If

            ' ReDim sets the upper bound to the row count, so the array holds one element more
            ' than there are rows and the last element stays empty.
            ReDim Suplementos(ds.Tables(0).Rows.Count)
            For n As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Suplementos(n).Cantidad = ExtraeCampo(ds.Tables(0).Rows(n).Item("Cantidad"), 0)
                Suplementos(n).Precio = ExtraeCampo(ds.Tables(0).Rows(n).Item("Precio"), 0)
                ' Only types 0 to 4 are given a label. Any other type leaves that element's Tipo
                ' at its default.
                Select Case ExtraeCampo(ds.Tables(0).Rows(n).Item("Tipo"), 0)
                    Case 0
                        Suplementos(n).Tipo = "Pernocta Nacional"
                    Case 1
                        Suplementos(n).Tipo = "Desplazamiento"
                    Case 2
                        Suplementos(n).Tipo = "Guardia"
                    Case 3
                        Suplementos(n).Tipo = "Pernocta Internacional"
                    Case 4
                        Suplementos(n).Tipo = "Dieta"
                End Select
                Suplementos(n).NOperario = ExtraeCampo(ds.Tables(0).Rows(n).Item("NOperario"), "")

                Suplementos(n).NOrden = ExtraeCampo(ds.Tables(0).Rows(n).Item("NOrden"), "")

            Next

            ' The dialog gets the owner, the worker and the date. The Suplementos array is filled
            ' before the dialog opens.
            Dim ds2 As New dlgSuplementos
            ds2.Owner = Me
            ds2.NOperario = NOperario
            ds2.fecha = Fecha

            ' Add and remove line buttons are hidden when the supplements come from delivery notes
            ' and shown when they come from the per-day table.
            If HorasAlbaranes = True Then
                ds2.btnAñadirLinea1.Visible = False
                ds2.btnEliminarLinea1.Visible = False
            Else
                ds2.btnAñadirLinea1.Visible = True
                ds2.btnEliminarLinea1.Visible = True

            End If

            ds2.ShowDialog()
            ' Redraws after the dialog closes so that any change shows in the grid.
            Redibuja()

        End If

    End Sub

    ''' <summary>
    ''' Opens the orders dialog for the day in the button's Tag and redraws when it closes. An empty
    ''' Tag skips the click.
    ''' </summary>
    Private Sub BotonAusencias(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b12.Click, b22.Click, b32.Click, b42.Click, b52.Click, b62.Click, b72.Click, b142.Click, b132.Click, b122.Click, b112.Click, b102.Click, b92.Click, b82.Click, b212.Click, b202.Click, b192.Click, b182.Click, b172.Click, b162.Click, b152.Click, b282.Click, b272.Click, b262.Click, b252.Click, b242.Click, b232.Click, b222.Click, b352.Click, b342.Click, b332.Click, b322.Click, b312.Click, b302.Click, b292.Click, b422.Click, b412.Click, b402.Click, b392.Click, b382.Click, b372.Click, b362.Click
        Dim btn As Button
        Dim Fecha As DateTime
        btn = sender

        If btn.Tag = "" Then
            Exit Sub
        Else
            Fecha = btn.Tag + "/" + Format(udMes.Value, "00") + "/" + Format(udAño.Value, "00")
            Dim dlg As New dlgOrdenesOperarios

            dlg.Owner = Me
            dlg.NOperario = NOperario
            dlg.fecha = Fecha
            dlg.ShowDialog()
            Redibuja()
        End If

    End Sub

    ''' <summary>
    ''' Enter refreshes the worker number and the month, then redraws the grid, which ValueChanged
    ''' does not do.
    ''' </summary>
    Private Sub udMes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles udMes.KeyDown
        If e.KeyCode = Keys.Enter Then
            NOperario = Microsoft.VisualBasic.Right(cbOperario.Text, 4)
            Mes = udMes.Value
            Redibuja()
        End If
    End Sub

    Private Sub udAño_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles udAño.KeyDown
        If e.KeyCode = Keys.Enter Then
            NOperario = Microsoft.VisualBasic.Right(cbOperario.Text, 4)
            Año = udAño.Value
            Redibuja()
        End If
    End Sub

    Private Sub btnImprimirResumen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirResumen.Click
        Me.ImprimirResumenMensual()
    End Sub

    Private Sub btnImprimirDesglose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirDesglose.Click

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmCuadranteHoras_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' ControlBox is switched off again on every resize.
        Me.ControlBox = False
    End Sub

    Private Sub btnIntroducirHoras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntroducirHoras.Click
        Dim dlg2 As New frmIntroducirHorasCuadrante
        dlg2.Owner = Me
        dlg2.ShowDialog()

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSalario.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    ''' <summary>
    ''' Unlocks the salary panel and disables its own button until btnGuardarSalario saves and locks
    ''' the panel again.
    ''' </summary>
    Private Sub btnModSalario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModSalario.Click
        pSalario.Enabled = True
        btnModSalario.Enabled = False

    End Sub

    Private Sub btnGuardarSalario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarSalario.Click
        GuardarSalario()
        pSalario.Enabled = False
        btnModSalario.Enabled = True
    End Sub
    ''' <summary>
    ''' Saves the salary box as the only row for the selected worker, month and year.
    ''' </summary>
    Private Sub GuardarSalario()
        Dim Salario As Double

        ' An empty box is saved as 0. Any other text goes through CDbl under the current culture,
        ' and non-numeric text throws before any SQL runs.
        If txtSalario.Text = "" Then
            Salario = 0
        Else
            Salario = CDbl(txtSalario.Text)
        End If
        ' Deleting before inserting keeps at most one row for each worker, month and year.
        EjecutaSQL("Delete MensualidadesOperarios Where NOperario='" & TextoSQL(Microsoft.VisualBasic.Right(cbOperario.Text, 4)) & "' and Mes='" & udMes.Value & "' and Año='" & udAño.Value & "'")

        ' The Double becomes text and any comma is replaced by a point, so 1234,5 is written as
        ' 1234.5.
        EjecutaSQL("insert into MensualidadesOperarios (NOperario,Mes,Año,Mensualidad) values ('" & TextoSQL(Microsoft.VisualBasic.Right(cbOperario.Text, 4)) & "','" & udMes.Value & "','" & udAño.Value & "','" & Replace(Salario, ",", ".") & "')")
        ' Reloads the box from the table so that it shows the stored value.
        CargaSalario()

    End Sub

    ''' <summary>
    ''' Disabling the timer first makes each enabling produce a single Redibuja, which makes the
    ''' timer a one-shot deferred redraw.
    ''' </summary>
    Private Sub tRedibujar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tRedibujar.Tick
        tRedibujar.Enabled = False
        tRedibujar.Stop()
        Redibuja()
    End Sub

    Private Sub SimpleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleToolStripMenuItem.Click
        ImprimirDesgloseMensual()
    End Sub

    Private Sub IncluyendoOrdenesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncluyendoOrdenesToolStripMenuItem.Click
        ImprimirDesgloseMensualOrdenes()
    End Sub


    Private Sub TotalOperariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalOperariosToolStripMenuItem.Click
        ImprimirMensualidadesOperarios()
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub t1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t1.Click

    End Sub

    Private Sub t2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t2.Click

    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Redibuja()
    End Sub
    ''' <summary>
    ''' Shows the absence for the day in the button's Tag. Unlike the supplements and orders
    ''' buttons, no redraw follows.
    ''' </summary>
    Private Sub b13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b23.Click, b13.Click, b163.Click, b153.Click, b143.Click, b133.Click, b123.Click, b113.Click, b103.Click, b93.Click, b83.Click, b73.Click, b63.Click, b53.Click, b43.Click, b33.Click, b353.Click, b343.Click, b333.Click, b323.Click, b313.Click, b303.Click, b293.Click, b283.Click, b273.Click, b263.Click, b253.Click, b243.Click, b233.Click, b223.Click, b213.Click, b203.Click, b193.Click, b183.Click, b173.Click, b423.Click, b413.Click, b403.Click, b393.Click, b383.Click, b373.Click, b363.Click
        Dim btn As Button
        Dim Fecha As DateTime
        btn = sender

        If btn.Tag = "" Then
            Exit Sub
        Else
            Fecha = btn.Tag + "/" + Format(udMes.Value, "00") + "/" + Format(udAño.Value, "00")
            Dim dlg As New dlgMostrarAusencia

            dlg.Owner = Me
            dlg.Fecha = Fecha
            dlg.NOperario = Microsoft.VisualBasic.Right(cbOperario.Text, 4)
            dlg.Operario = cbOperario.Text
            dlg.ShowDialog()
        End If


    End Sub


    Private Sub t29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t29.Click

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Redibuja2()
    End Sub

    ''' <summary>
    ''' Listado de la pestaña que se ve: las horas de cada operario entre fechas (Tabla) o las del
    ''' mes con las trabajadas según HorasXMes y la diferencia (Tabla2).
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim Datos As New DatosImp2
        Dim Fila As ListViewItem
        ' Tab index 1 prints Tabla, and every other index prints Tabla2. Each ListView row becomes
        ' one Horas row, with TextoNumerico applied to every numeric cell.
        If TabControl1.SelectedIndex = 1 Then
            For Each Fila In Tabla.Items
                ' Tabla fills the first nine fields, and the last two are passed as 0.
                Datos.Horas.AddHorasRow(Fila.Text, Fila.SubItems(1).Text, TextoNumerico(Fila.SubItems(2).Text, 0), TextoNumerico(Fila.SubItems(3).Text, 0), TextoNumerico(Fila.SubItems(4).Text, 0), TextoNumerico(Fila.SubItems(5).Text, 0), TextoNumerico(Fila.SubItems(6).Text, 0), TextoNumerico(Fila.SubItems(7).Text, 0), TextoNumerico(Fila.SubItems(8).Text, 0), 0, 0)
            Next
        Else
            For Each Fila In Tabla2.Items
                ' Subitem 9 is passed before subitem 8, and subitem 10 fills the last field, so
                ' the column order differs from the ListView layout.
                Datos.Horas.AddHorasRow(Fila.Text, Fila.SubItems(1).Text, TextoNumerico(Fila.SubItems(2).Text, 0), TextoNumerico(Fila.SubItems(3).Text, 0), TextoNumerico(Fila.SubItems(4).Text, 0), TextoNumerico(Fila.SubItems(5).Text, 0), TextoNumerico(Fila.SubItems(6).Text, 0), TextoNumerico(Fila.SubItems(7).Text, 0), TextoNumerico(Fila.SubItems(9).Text, 0), TextoNumerico(Fila.SubItems(8).Text, 0), TextoNumerico(Fila.SubItems(10).Text, 0))
            Next
        End If
        VerInforme(New lstHoras, Datos)
    End Sub

    ''' <summary>
    ''' Resumen del mes del operario elegido: horas de cada tipo con su precio según su grupo, y los
    ''' suplementos (pernoctas, guardias, desplazamientos, dietas) con su importe.
    ''' </summary>
    Private Sub ImprimirResumenMensual()
        Dim Datos As New DatosImp2
        Dim NOp As String = Microsoft.VisualBasic.Right(cbOperario.Text, 4)
        ' Precios follows the index layout documented on PreciosHoras. Indices 0 to 5 pair with
        ' the six hour sums.
        Dim Precios() As Double = PreciosHoras(NOp)
        Dim Cantidad(4), Importe(4) As Double
        ' Recomputes the month from day 1 to the last day, which replaces whatever the sums held
        ' from the grid.
        SumarHorasMes(NOp)
        ' Passing Dia 0 removes the day filter, so the counts and amounts cover the whole month.
        SuplementosMes(NOp, 0, Cantidad, Importe)
        ' Supplements are passed in the order 0, 3, 2, 1, 4 (national stay, international stay,
        ' guard, travel, meal), which is the report's field order and not the type order.
        Datos.ResumenHoras.AddResumenHorasRow(cbOperario.Text, MonthName(udMes.Value) & " " & udAño.Value, SumaNormales, Precios(0), sumaextra1, Precios(1), sumaextra2, Precios(2), sumasabados, Precios(3), sumafestivos, Precios(4), sumanocturnidad, Precios(5), NOp, Cantidad(0), Cantidad(3), Cantidad(2), Cantidad(1), Cantidad(4), Importe(0), Importe(3), Importe(2), Importe(1), Importe(4))
        VerInforme(New ResumenHoras, Datos)
    End Sub

    Private Sub ImprimirDesgloseMensual()
        VerInforme(New DesgloseHoras, DesgloseMes(False))
    End Sub

    Private Sub ImprimirDesgloseMensualOrdenes()
        VerInforme(New DesgloseHorasOrdenes, DesgloseMes(True))
    End Sub

    ''' <summary>
    ''' Una fila por día del mes del operario elegido, con las horas de cada tipo, sus precios, los
    ''' suplementos del día, el salario y el plus del mes y, con Ordenes, las órdenes del día.
    ''' </summary>
    Private Function DesgloseMes(ByVal Ordenes As Boolean) As DatosImp2
        ' Each day produces one DesgloseHoras row. The Ordenes flag only decides whether the order
        ' list is filled in.
        Dim Datos As New DatosImp2
        Dim NOp As String = Microsoft.VisualBasic.Right(cbOperario.Text, 4)
        Dim Precios() As Double = PreciosHoras(NOp)
        Dim Cantidad(4), Importe(4), Lab, Ex1, Ex2, Sab, Fes, Noc, Salario, Plus As Double
        Dim Dia As Integer
        Dim ListaOrdenes As String

        ' The LEFT OUTER JOIN keeps the worker row even when the month has no salary row.
        ' Mensualidad then comes back null and is read as 0. The arguments follow the @p0, @p1,
        ' @p2 order of the query.
        Dim DatosOperario As DataTable = ConsultaSQLParametros("SELECT Operarios.PlusMensual, MensualidadesOperarios.Mensualidad FROM Operarios LEFT OUTER JOIN MensualidadesOperarios ON MensualidadesOperarios.NOperario=Operarios.NOperario AND MensualidadesOperarios.Mes=@p1 AND MensualidadesOperarios.Año=@p2 WHERE Operarios.NOperario=@p0", NOp, CStr(udMes.Value), CStr(udAño.Value))
        If DatosOperario.Rows.Count > 0 Then
            Plus = ExtraeCampo(DatosOperario.Rows(0)("PlusMensual"), 0)
            Salario = ExtraeCampo(DatosOperario.Rows(0)("Mensualidad"), 0)
        End If
        ' Fetched once for the month as one row per day and order with a nonzero quantity, sorted
        ' by NOrden. The loop filters it by day in memory.
        Dim DatosOrdenes As DataTable = ConsultaSQLParametros("SELECT DAY(Fecha) AS Dia, NOrden FROM HorasOperarios WHERE NOperario=@p0 AND MONTH(Fecha)=@p1 AND YEAR(Fecha)=@p2 AND Cantidad<>0 GROUP BY DAY(Fecha), NOrden ORDER BY NOrden", NOp, CInt(udMes.Value), CInt(udAño.Value))

        ' DaysInMonth follows leap years, so February 2024 gives 29 rows. Because each row uses
        ' differences of the sums, the sums need no reset first.
        For Dia = 1 To DateTime.DaysInMonth(udAño.Value, udMes.Value)
            ' CalculoHoras adds the day to the month sums, so the day's hours are what each sum grows.
            Lab = SumaNormales : Ex1 = sumaextra1 : Ex2 = sumaextra2 : Sab = sumasabados : Fes = sumafestivos : Noc = sumanocturnidad
            CalculoHoras(Dia, udMes.Value, udAño.Value, NOp)
            SuplementosMes(NOp, Dia, Cantidad, Importe)
            ListaOrdenes = ""
            If Ordenes Then
                ' DataTable.Select keeps the rows whose Dia equals the loop day, and the matching
                ' orders are joined with ", ". A day with orders A and B gets "A, B".
                For Each Orden As DataRow In DatosOrdenes.Select("Dia=" & Dia)
                    ListaOrdenes = ListaOrdenes & IIf(ListaOrdenes = "", "", ", ") & ExtraeCampo(Orden("NOrden"), "")
                Next
            End If
            ' Each supplement count is paired with its price at type plus 6: count 0 with price 6,
            ' 3 with 9, 2 with 8, 4 with 10 and 1 with 7. Salary and plus repeat on every row.
            Datos.DesgloseHoras.AddDesgloseHorasRow(CStr(Dia), SumaNormales - Lab, sumaextra1 - Ex1, sumaextra2 - Ex2, sumasabados - Sab, sumafestivos - Fes, sumanocturnidad - Noc, cbOperario.Text, MonthName(udMes.Value) & " " & udAño.Value, Precios(0), Precios(1), Precios(2), Precios(3), Precios(4), Precios(5), NOp, Cantidad(0), Cantidad(3), Cantidad(2), Cantidad(4), Cantidad(1), Precios(6), Precios(9), Precios(8), Precios(10), Precios(7), Salario, Plus, ListaOrdenes)
        Next
        Return Datos
    End Function

    ''' <summary>
    ''' Total del mes de cada operario: horas valoradas con los precios de su grupo más suplementos,
    ''' el plus y el salario del mes.
    ''' </summary>
    Private Sub ImprimirMensualidadesOperarios()
        Dim Datos As New DatosImp2
        Dim Operarios As DataSet
        Dim Cantidad(4), Importe(4), Salario, Plus, TotalDias As Double

        ' With the flag set, every worker whose Baja is False or null is listed. Otherwise only
        ' the current worker is listed.
        If VerTodosOperariosCuadranteHoras = True Then
            ConsultaSQL("SELECT * FROM Operarios Where isNUll(Operarios.Baja,'False')='False' ORDER BY NOperario", Operarios)
        Else
            ' The current worker number is padded to four digits, so 7 becomes "0007".
            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Format(CInt(NOperarioActual), "0000") & "'", Operarios)
        End If
        For Each Operario As DataRow In Operarios.Tables(0).Rows
            Dim NOp As String = ExtraeCampo(Operario("NOperario"), "")
            Dim Precios() As Double = PreciosHoras(NOp)
            ' SumarHorasMes zeroes the sums for each worker, so every total counts only that
            ' worker's month.
            SumarHorasMes(NOp)
            SuplementosMes(NOp, 0, Cantidad, Importe)
            ' Each hour sum is multiplied by its group price, and the five supplement amounts are
            ' then added. For example, 160 LAB at 10 plus 5 EX1 at 15 plus 30 of supplements gives
            ' 1705.
            TotalDias = SumaNormales * Precios(0) + sumaextra1 * Precios(1) + sumaextra2 * Precios(2) + sumasabados * Precios(3) + sumafestivos * Precios(4) + sumanocturnidad * Precios(5) + Importe(0) + Importe(1) + Importe(2) + Importe(3) + Importe(4)
            Plus = ExtraeCampo(Operario("PlusMensual"), 0)
            Salario = 0
            Dim Mensualidad As DataTable = ConsultaSQLParametros("SELECT Mensualidad FROM MensualidadesOperarios WHERE NOperario=@p0 AND Mes=@p1 AND Año=@p2", NOp, CStr(udMes.Value), CStr(udAño.Value))
            If Mensualidad.Rows.Count > 0 Then Salario = ExtraeCampo(Mensualidad.Rows(0)("Mensualidad"), 0)
            ' The third field is always 0. The last field adds plus and salary to the day total:
            ' 1705 + 100 + 1200 gives 3005, rounded to two decimals.
            Datos.HorasOperarios.AddHorasOperariosRow(ExtraeCampo(Operario("Nombre"), ""), Math.Round(TotalDias, 2), 0, Plus, Salario, Math.Round(TotalDias + Plus + Salario, 2))
        Next
        VerInforme(New lstMensualidadesOperarios, Datos)
    End Sub

    ''' <summary>
    ''' Pone a cero las sumas del formulario y les suma cada día del mes elegido del operario.
    ''' </summary>
    Private Sub SumarHorasMes(ByVal NOp As String)
        ' Zeroing every sum first makes the result depend only on this worker and month. The day
        ' text that CalculoHoras returns is ignored.
        SumaNormales = 0
        sumaextra1 = 0
        sumaextra2 = 0
        sumasabados = 0
        sumafestivos = 0
        sumanocturnidad = 0
        For Dia As Integer = 1 To DateTime.DaysInMonth(udAño.Value, udMes.Value)
            CalculoHoras(Dia, udMes.Value, udAño.Value, NOp)
        Next
    End Sub

    ''' <summary>
    ''' Precios del grupo del operario: la hora de cada tipo (0 LAB, 1 EX1, 2 EX2, 3 SAB, 4 FES,
    ''' 5 NOC) y cada suplemento, en el orden de sus tipos más 6 (6 pernocta nacional, 7 kilómetro
    ''' de desplazamiento, 8 guardia, 9 pernocta internacional, 10 dieta).
    ''' </summary>
    Private Function PreciosHoras(ByVal NOp As String) As Double()
        ' Precios(10) declares eleven elements, indices 0 to 10.
        Dim Precios(10) As Double
        Dim Grupo As DataTable = ConsultaSQLParametros("SELECT GruposOperarios.* FROM GruposOperarios INNER JOIN Operarios ON GruposOperarios.Codigo = Operarios.NGrupo WHERE NOperario=@p0", NOp)
        ' Without a group row every price stays 0, so values computed from these prices come out
        ' as 0.
        If Grupo.Rows.Count > 0 Then
            Precios(0) = ExtraeCampo(Grupo.Rows(0)("labprecio1"), 0)
            Precios(1) = ExtraeCampo(Grupo.Rows(0)("labprecio2"), 0)
            Precios(2) = ExtraeCampo(Grupo.Rows(0)("labprecio3"), 0)
            Precios(3) = ExtraeCampo(Grupo.Rows(0)("sabprecio1"), 0)
            Precios(4) = ExtraeCampo(Grupo.Rows(0)("domprecio1"), 0)
            Precios(5) = ExtraeCampo(Grupo.Rows(0)("Nocturnidad"), 0)
            Precios(6) = ExtraeCampo(Grupo.Rows(0)("Pernocta"), 0)
            Precios(7) = ExtraeCampo(Grupo.Rows(0)("Km"), 0)
            Precios(8) = ExtraeCampo(Grupo.Rows(0)("Guardia"), 0)
            Precios(9) = ExtraeCampo(Grupo.Rows(0)("PernoctaInter"), 0)
            Precios(10) = ExtraeCampo(Grupo.Rows(0)("Dieta"), 0)
        End If
        Return Precios
    End Function

    ''' <summary>
    ''' Cantidad e importe de los suplementos del operario en el mes elegido (o solo en su día Dia,
    ''' si no es 0), por tipo: 0 pernocta nacional, 1 desplazamiento, 2 guardia, 3 pernocta
    ''' internacional, 4 dieta. Con HorasAlbaranes salen de los albaranes, como en el cuadrante.
    ''' </summary>
    Private Sub SuplementosMes(ByVal NOp As String, ByVal Dia As Integer, ByVal Cantidad() As Double, ByVal Importe() As Double)
        Dim Sql As String
        ' The callers reuse the same arrays for every day or worker, so the arrays are cleared
        ' first to keep earlier values out of this call. Each array needs at least five elements.
        Array.Clear(Cantidad, 0, Cantidad.Length)
        Array.Clear(Importe, 0, Importe.Length)
        If HorasAlbaranes = True Then
            Sql = "SELECT Tipo, SUM(Cantidad) AS Cantidad, SUM(Cantidad*Precio) AS Importe FROM DetalleAlbaranSuplementos INNER JOIN Albaranes ON DetalleAlbaranSuplementos.NAlbaran = Albaranes.NAlbaran WHERE NOperario=@p0 AND MONTH(Fecha)=@p1 AND YEAR(Fecha)=@p2"
        Else
            Sql = "SELECT Tipo, SUM(Cantidad) AS Cantidad, SUM(Cantidad*Precio) AS Importe FROM SuplementosOperarioDia WHERE NOperario=@p0 AND MONTH(Fecha)=@p1 AND YEAR(Fecha)=@p2"
        End If
        ' With Dia 0 the day condition is left out. Dia is still passed as a fourth argument,
        ' which the query then does not reference.
        If Dia > 0 Then Sql = Sql & " AND DAY(Fecha)=@p3"
        ' Grouping by Tipo gives one row per type. Importe is the sum of quantity times price, so
        ' two meal rows of 1 × 20 and 2 × 20 give a count of 3 and an amount of 60.
        For Each Suplemento As DataRow In ConsultaSQLParametros(Sql & " GROUP BY Tipo", NOp, CInt(udMes.Value), CInt(udAño.Value), Dia).Rows
            Dim Tipo As Integer = ExtraeCampo(Suplemento("Tipo"), 0)
            ' Types outside 0 to 4 are skipped so that they cannot index past the arrays.
            If Tipo >= 0 And Tipo <= 4 Then
                Cantidad(Tipo) = ExtraeCampo(Suplemento("Cantidad"), 0)
                Importe(Tipo) = ExtraeCampo(Suplemento("Importe"), 0)
            End If
        Next
    End Sub

    Private Sub VerInforme(ByVal Informe As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal Datos As DatosImp2)
        ' Binds the filled DatosImp2 to the report and shows it in a modal preview. The call
        ' returns only when the preview is closed.
        Informe.SetDataSource(Datos)
        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Informe
        Pantalla.ShowDialog()
    End Sub
End Class
