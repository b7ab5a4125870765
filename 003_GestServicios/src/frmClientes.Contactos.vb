' Fills the client form's ticket list, maintenance contracts and contact list for one client, and
' edits the contact list in place. CargarTickets queries ticket lines joined with their header and
' article, writes one row per line with its amount, and shows the summed total.
' CargarMantenimientos reloads three tables of the dsMant dataset from the database and then calls
' CargaTablaMantenimientos, which builds the maintenance list only from that dataset, so the
' dataset must be filled first. The contact handlers change only ListaContactos rows, where the
' item text is a two-digit code and subitems 1 to 5 hold name, department, phones, fax and e-mail.
Imports System.io
Imports System.Drawing.Graphics
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports GarreTo
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    Public nombre As String

    ''' <summary>
    ''' Rebuilds Tabla for the given client, optionally restricted to the date range and always to
    ''' tickets whose number contains txtNTicket's text; an empty box matches every ticket because
    ''' the pattern becomes '%%'. The text of the selected row's second column is kept so that the
    ''' same row can be selected again after the reload.
    ''' </summary>
    Private Sub CargarTickets(ByVal NCliente As String)
        Dim strConsulta, strConsulta2 As String
        Dim RT As New DataSet
        Dim F As DataRow
        Dim Pos As Integer
        Dim NTicket As String
        Dim j As Integer

        Dim TotalTickets As Double

        ' Read before Items.Clear below, since clearing drops the selection; an empty value skips
        ' the reselection step.
        If Tabla.SelectedItems.Count > 0 Then
            NTicket = Tabla.SelectedItems(0).SubItems(1).Text
        Else
            NTicket = ""
        End If
        strConsulta2 = ""


        Me.Tabla.BeginUpdate()
        ' The sorter is detached while rows are added so the list is not re-sorted on each insert
        ' and Tabla.Items(Pos) keeps pointing at the row just added; it is attached again once the
        ' list is full.
        Me.Tabla.ListViewItemSorter = Nothing

        If opcionFiltrar.Checked Then

            ' The upper bound is dpHasta plus one day so tickets from later in the last chosen day
            ' still fall inside BETWEEN; a range ending on day 5 is sent as ending on day 6.
            ' Quotes in the client and ticket text are doubled so they stay inside the SQL
            ' literals.
            strConsulta = "SELECT Tickets.NTicket, CabTicket.Fecha_Hora, Tickets.Concepto, Tickets.Cantidad, " & _
                          "Tickets.PVP, Articulos.Referencia  FROm Tickets LEFT OUTER JOIN  CabTicket ON " & _
                          "Tickets.NTicket = CabTicket.NTicket LEFT OUTER JOIN  Articulos ON Tickets.CodArticulo " & _
                          "= Articulos.NArticulo  WHERE (Fecha_Hora BETWEEN '" & Format(dpDesde.Value, "dd/MM/yy") & "' AND '" & Format(dpHasta.Value.AddDays(1), "dd/MM/yy") & _
                          "') AND CabTicket.Cliente='" & Replace(NCliente, "'", "''") & "' and CabTicket.Nticket like '%" & Replace(txtNTicket.Text, "'", "''") & "%'"
            Call ConsultaSQL(strConsulta, RT)

        Else
            strConsulta = "SELECT Tickets.NTicket, CabTicket.Fecha_Hora, Tickets.Concepto, Tickets.Cantidad, " & _
                       "Tickets.PVP, Articulos.Referencia  FROm Tickets LEFT OUTER JOIN  CabTicket ON " & _
                       "Tickets.NTicket = CabTicket.NTicket LEFT OUTER JOIN  Articulos ON Tickets.CodArticulo " & _
                       "= Articulos.NArticulo  WHERE CabTicket.Cliente='" & Replace(NCliente, "'", "''") & "' and CabTicket.Nticket like '%" & Replace(txtNTicket.Text, "'", "''") & "%'"
            Call ConsultaSQL(strConsulta, RT)
        End If

        ' Pos follows the index of the row just added, which equals Items.Count - 1 because the
        ' list is cleared first and no sorter is attached.
        Pos = 0
        Tabla.Items.Clear()
        TotalTickets = 0
        For Each F In RT.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(F("NTicket"), ""))

            Tabla.Items(Pos).SubItems.Add(ExtraeCampo(F("FECHA_HORA"), ""))
            Tabla.Items(Pos).SubItems.Add(ExtraeCampo(F("Concepto"), ""))
            Tabla.Items(Pos).SubItems.Add(ExtraeCampo(F("Cantidad"), ""))
            Tabla.Items(Pos).SubItems.Add(ExtraeCampo2(F("PVP"), ""))
            ' The amount column is PVP times Cantidad, converted with CDbl from the extracted
            ' values; PVP 2.5 and Cantidad 4 give 10, and the same 10 is added to TotalTickets on
            ' the next line.
            Tabla.Items(Pos).SubItems.Add(CStr(CDbl(ExtraeCampo2(F("PVP"), "")) * CDbl(ExtraeCampo(F("cantidad"), ""))))
            TotalTickets = TotalTickets + (CDbl(ExtraeCampo2(F("PVP"), "")) * CDbl(ExtraeCampo(F("cantidad"), "")))
            Tabla.Items(Pos).SubItems.Add(ExtraeCampo2(F("Referencia"), ""))

            Pos = Pos + 1
            strConsulta2 = ExtraeCampo(F(1), "")

        Next

        ' Compares the remembered value with the same column it was read from, then selects,
        ' focuses and scrolls to the first row that equals it.
        If NTicket <> "" Then
            For j = 0 To Tabla.Items.Count - 1
                If Tabla.Items(j).SubItems(1).Text = NTicket Then
                    Tabla.Items(j).Selected = True
                    Tabla.Items(j).Focused = True
                    Tabla.Items(j).EnsureVisible()
                    Exit For
                End If
            Next
        End If

        ' The total is shown with two decimals, so the 10 from the example above reads "10.00".
        lbTotalTickets.Text = Format(TotalTickets, "0.00")

        Me.Tabla.ListViewItemSorter = Me.OrdenarFilas
        Me.Tabla.EndUpdate()

    End Sub

    ''' <summary>
    ''' Replaces the client's maintenance contracts, their orders and their concepts in dsMant with
    ''' rows from the database, then redraws TablaMantenimientos from them. RS is passed to each of
    ''' the three queries in turn, and its first table is read right after each call.
    ''' </summary>
    Private Sub CargarMantenimientos(ByVal NCliente As String)
        Dim RS As DataSet
        Dim F As DataRow

        dsMant.MantenimientosClientes.Rows.Clear()
        Call ConsultaSQL("Select * from MantenimientosClientes Where NCliente='" & Replace(NCliente, "'", "''") & "'", RS)
        For Each F In RS.Tables(0).Rows
            ' Null columns take the defaults given in each argument, such as Now for the start and
            ' last-invoice dates, 1 for the notice days and True for CuotaFija and Activo. The
            ' empty strings fill columns not read from the query, and FechaFin is left as Nothing
            ' when the database holds no end date.
            dsMant.MantenimientosClientes.AddMantenimientosClientesRow(ExtraeCampo(F("NCliente"), ""), _
                                                                       "", _
                                                                       ExtraeCampo(F("NMantenimiento"), ""), _
                                                                       ExtraeCampo(F("Nombre"), ""), _
                                                                       ExtraeCampo(F("Facturacion"), ""), _
                                                                       ExtraeCampo(F("Frecuencia"), ""), _
                                                                       ExtraeCampo(F("FechaInicioMantenimiento"), Now), _
                                                                       ExtraeCampo(F("DiasAviso"), 1), _
                                                                       ExtraeCampo(F("CuotaFija"), True), _
                                                                       ExtraeCampo(F("Activo"), True), _
                                                                       ExtraeCampo(F("FechaUltimaFact"), Now), _
                                                                       ExtraeCampo(F("Horas"), 0), _
                                                                       ExtraeCampo(F("Compensables"), False), _
                                                                       ExtraeCampo(F("PrecioHora"), 0), _
                                                                       ExtraeCampo(F("HorasAcumuladas"), 0), _
                                                                       "", _
                                                                       "", _
                                                                       ExtraeCampo(F("Avisar"), False), _
                                                                       ExtraeCampo(F("FrecuenciaAviso"), 1), _
                                                                       IIf(IsDBNull(F("FechaFin")), Nothing, F("FechaFin")))
        Next

        ' Orders and concepts are cleared and reloaded along with the contracts so rows from a
        ' previously loaded client do not remain in the dataset.
        dsMant.OrdenesMantenimiento.Rows.Clear()
        Call ConsultaSQL("Select * from OrdenesMantenimiento Where NCliente='" & Replace(NCliente, "'", "''") & "'", RS)
        For Each F In RS.Tables(0).Rows
            dsMant.OrdenesMantenimiento.AddOrdenesMantenimientoRow(ExtraeCampo(F("NCliente"), ""), _
                                                                       ExtraeCampo(F("NMantenimiento"), ""), _
                                                                       ExtraeCampo(F("NOrden"), ""), _
                                                                       ExtraeCampo(F("IncluirAlbaranes"), ""))
        Next

        dsMant.Conceptos.Rows.Clear()
        Call ConsultaSQL("Select * from ConceptosMantenimientos Where NCliente='" & Replace(NCliente, "'", "''") & "'", RS)
        For Each F In RS.Tables(0).Rows
            dsMant.Conceptos.AddConceptosRow(ExtraeCampo(F("NCliente"), ""), _
                                                 ExtraeCampo(F("NMantenimiento"), ""), _
                                                 ExtraeCampo(F("NConcepto"), ""), _
                                                 ExtraeCampo(F("Concepto"), ""), _
                                                 ExtraeCampo(F("Cantidad"), 0), _
                                                 ExtraeCampo(F("Precio"), 0))
        Next

        Call CargaTablaMantenimientos()
    End Sub

    ''' <summary>
    ''' Redraws TablaMantenimientos only from dsMant.MantenimientosClientes, one row per contract,
    ''' so it shows whatever the dataset currently holds.
    ''' </summary>
    Private Sub CargaTablaMantenimientos()
        Dim F As DataRow
        TablaMantenimientos.Items.Clear()
        For Each F In dsMant.MantenimientosClientes.Rows
            With TablaMantenimientos.Items.Add(ExtraeCampo(F("NMantenimiento"), ""))
                .Subitems.Add(ExtraeCampo(F("Nombre"), ""))
                ' Facturacion values 0 to 4 map to Semanal, Mensual, Trimestral, Anual and BONO;
                ' any other value adds no column, so the later values appear one column to the
                ' left.
                Select Case ExtraeCampo(F("Facturacion"), 0)
                    Case 0
                        .subitems.Add("Semanal")
                    Case 1
                        .subitems.Add("Mensual")
                    Case 2
                        .subitems.Add("Trimestral")
                    Case 3
                        .subitems.Add("Anual")
                    Case 4
                        .subitems.Add("BONO")
                End Select
                .subitems.Add(ExtraeCampo(F("Frecuencia"), ""))
                .subitems.Add(ExtraeCampo(F("FechaInicio"), ""))
                .subitems.Add(ExtraeCampo(F("DiasAviso"), ""))
                ' A True CuotaFija shows "Cuota", anything else "Pack Horas"; a null value counts
                ' as False here.
                .subitems.Add(IIf(ExtraeCampo(F("CuotaFija"), False), "Cuota", "Pack Horas"))
                ' Inactive contracts are painted light salmon and active ones light green; a null
                ' Activo counts as active.
                Select Case ExtraeCampo(F("Activo"), True)
                    Case False
                        .Backcolor = Color.LightSalmon
                    Case True
                        .Backcolor = Color.LightGreen
                End Select
            End With
        Next
    End Sub


    ''' <summary>
    ''' Opens the contact dialog with empty fields and, when it returns Ok, appends a contact with
    ''' the next code unless that name is already in the list.
    ''' </summary>
    Private Sub btnAñadirContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirContacto.Click
        Using NuevoContacto As New dlgAñadirContacto
        Dim Contacto As String
        Dim Existe As Boolean
        Dim j As Integer
        With NuevoContacto
            .Nombre = ""
            .Dpto = ""
            .Telefonos = ""
            .Fax = ""
            .EMail = ""

            .ShowDialog()
            If .Ok Then
                If Me.ListaContactos.Items.Count = 0 Then
                    Contacto = "01"
                Else
                    ' The new code is the last row's code plus one, padded to two digits: after
                    ' "07" comes "08", an empty list starts at "01", and after "99" the code
                    ' becomes "100". It is taken from the last row in display order, not from the
                    ' highest code.
                    Contacto = Format(CInt(Me.ListaContactos.Items(Me.ListaContactos.Items.Count - 1).Text) + 1, "00")
                End If

                'Comprobamos que no exista el mismo nombre del contacto
                Existe = False
                For j = 0 To Me.ListaContactos.Items.Count - 1
                    ' The name must equal the text in column 1 of some row; on a match the warning
                    ' is shown and nothing is added, and the Using block still disposes the dialog
                    ' when Exit Sub leaves it.
                    If Me.ListaContactos.Items(j).SubItems(1).Text = .Nombre Then
                        Existe = True
                        Exit For
                    End If
                Next

                If Existe Then
                    MsgBox("Ya existe este nombre de contacto", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                '********************************************

                ListaContactos.Items.Add(Contacto)
                ' Subitems go in the order name, department, phones, fax, e-mail, which is the
                ' order btnModificarContacto_Click reads back from indices 1 to 5.
                ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(.Nombre)
                ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(.Dpto)
                ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(.Telefonos)
                ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(.Fax)
                ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(.EMail)

            End If
        End With
        End Using
    End Sub

    ''' <summary>
    ''' Edits the selected contact through the same dialog, prefilled from the row, and writes the
    ''' changes back into that row. Nothing happens when no row is selected.
    ''' </summary>
    Private Sub btnModificarContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarContacto.Click
        Dim Modificar_Contacto As dlgAñadirContacto
        Dim Contacto As String
        Dim Existe As Boolean
        Dim j As Integer

        If ListaContactos.SelectedItems.Count > 0 Then
            Modificar_Contacto = New dlgAñadirContacto
            Using Modificar_Contacto
            With Modificar_Contacto
                .Nombre = Me.ListaContactos.SelectedItems.Item(0).SubItems(1).Text
                .Dpto = Me.ListaContactos.SelectedItems.Item(0).SubItems(2).Text
                .Telefonos = Me.ListaContactos.SelectedItems.Item(0).SubItems(3).Text
                .Fax = Me.ListaContactos.SelectedItems.Item(0).SubItems(4).Text
                .EMail = Me.ListaContactos.SelectedItems.Item(0).SubItems(5).Text
                .Owner = Me

                .ShowDialog()
            End With
            If Modificar_Contacto.Ok Then
                If Me.ListaContactos.Items.Count = 0 Then
                    Contacto = "01"
                Else
                    Contacto = Format(Me.ListaContactos.Items(ListaContactos.Items.Count - 1).Text + 1, "00")
                End If

                'coprobamos que no exista el mismo nombre del contacto
                Existe = False
                ' The duplicate check skips the row being edited by comparing codes, so saving a
                ' contact under its own unchanged name is allowed.
                For j = 0 To Me.ListaContactos.Items.Count - 1
                    If Me.ListaContactos.Items(j).SubItems(1).Text = Modificar_Contacto.Nombre And _
                        Me.ListaContactos.Items(j).Text <> Me.ListaContactos.SelectedItems.Item(0).Text Then
                        Existe = True
                        Exit For
                    End If
                Next

                If Existe Then
                    MsgBox("Ya existe este contacto", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                '************************************************
                Me.ListaContactos.SelectedItems.Item(0).SubItems(1).Text = Modificar_Contacto.Nombre
                Me.ListaContactos.SelectedItems.Item(0).SubItems(2).Text = Modificar_Contacto.Dpto
                Me.ListaContactos.SelectedItems.Item(0).SubItems(3).Text = Modificar_Contacto.Telefonos
                Me.ListaContactos.SelectedItems.Item(0).SubItems(4).Text = Modificar_Contacto.Fax
                Me.ListaContactos.SelectedItems.Item(0).SubItems(5).Text = Modificar_Contacto.EMail

            End If
            End Using

        End If
    End Sub

    ''' <summary>
    ''' Removes every selected contact. The loop's upper bound is fixed when the loop starts, and
    ''' each removal takes the current first selected item, which shrinks SelectedItems; with three
    ''' rows selected the body runs three times and removes SelectedItems(0) each time.
    ''' </summary>
    Private Sub btnEliminarContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarContacto.Click
        Dim j As Integer
        If Me.ListaContactos.SelectedItems.Count > 0 Then
            For j = 0 To ListaContactos.SelectedItems.Count - 1
                Me.ListaContactos.Items.RemoveAt(Me.ListaContactos.SelectedItems(0).Index)
            Next
        End If
    End Sub

End Class
