''' <summary>
''' Lists unarchived supplier-invoice due dates in the Tabla list view and lets the user filter,
''' print, delete, record payment on and mark as posted to accounting each one. Every filter control
''' ends in Filtrar, which builds a WHERE fragment, stores it in Filtro and calls GeneraTabla.
''' GeneraTabla runs the joined query, fills the rows at fixed column positions and then calls
''' CalcularTotales. The actions Eliminar, Cobrado and Contabilidad take the invoice number and
''' due-date number from the selected row's sub-items, write through EjecutaSQL, and then call
''' Filtrar so the list and totals are reloaded. The first load waits for Timer1 so the form can
''' paint before the query runs.
''' </summary>
Public Class dlgVencimientosFacturasProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the extra " AND ..." conditions built by Filtrar. GeneraTabla inserts them after its
    ''' own Archivado condition, so each fragment must start with AND or be empty.
    ''' </summary>
    Private Filtro As String
    Public Nota As Integer
    ''' <summary>
    ''' When a caller sets this before showing the form, the load handler ticks chNFactura and
    ''' copies the value into txtNFactura, so the list opens already filtered to that invoice.
    ''' </summary>
    Public NFactura As String

#Region "Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#End Region

#Region "Declaraciones"

    ''' <summary>
    ''' Stays True while the load handler sets up controls. cmbTipo and opCobrados check it so their
    ''' change events do not run Filtrar during that setup.
    ''' </summary>
    Dim Bloquear As Boolean = True
    Dim OrdenarFilas As New ListViewColumnSorter()      ' Crear una instancia de la columna del ordenador

#End Region

    ''' <summary>
    ''' Routes toolbar clicks to the same actions that the function keys in the KeyDown handler use.
    ''' </summary>
    Private Sub Barra_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles Barra.ButtonClick
        ' The button index is shifted down by one. The button at position 1 closes the form, 3
        ' deletes, 5 prints, 7 records payment and 9 toggles accounting. Positions 0, 2, 4 and so
        ' on match no case and do nothing.
        Select Case Barra.Buttons.IndexOf(e.Button) - 1
            Case 0 : Me.Close()
            Case 2 : Eliminar()
            Case 4 : Imprimir()
            Case 6 : Cobrado()
            Case 8 : Contabilidad()
        End Select
    End Sub

    ''' <summary>
    ''' Toggles the accounting flag of the single selected due date. The row is identified by its
    ''' invoice number (sub-item 1) and due-date number (sub-item 5). When the flag is set and
    ''' auto-archiving is configured, the method also archives the invoice and its goods receipts
    ''' once every due date of that invoice is both posted and paid.
    ''' </summary>
    Private Sub Contabilidad()
        Dim RResult As Integer
        Dim Contabilizado As Boolean = True
        Dim DS As New DataSet
        Dim DR As DataRow
        ' Only runs with exactly one row selected. With none or with several selected, nothing
        ' happens.
        If Tabla.SelectedItems.Count <> 1 Then Exit Sub

        ' Column 0 holds the posted state as text. Anything other than "No" counts as already
        ' posted and goes to the unmark branch.
        If Tabla.SelectedItems(0).Text = "No" Then                                                             ' Miramos si está marcado o no
            RResult = MsgBox("¿Confirma marcar el vencimiento como contabilizado?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) ' Si no está marcado le pedimos que lo 'contabilice'
            If RResult = vbYes Then                                                                                            ' Si le dice que sí
                EjecutaSQL("UPDATE VencimientosFacturasProveedor SET Contabilizado='1' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' " & _
                                        "AND Numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'")                       ' Lo marcamos como tal en la base de datos
                Tabla.SelectedItems(0).Text = "Si"                                                         ' Cambiamos el texto de la columna contabilización
                Tabla.SelectedItems(0).ImageIndex = 19                                                                  ' Cambiamos la imagen de la columna
                ' Auto-archiving is driven by the first row of ConfigContabilidad. If that table
                ' has no rows, the invoice is never archived from here.
                ConsultaSQL("Select autoArchivado from ConfigContabilidad", DS)
                If DS.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(DS.Tables(0).Rows(0).Item("Autoarchivado"), False) Then
                        ' Ahora miramos si todos los vencimientos de la factura están contabilizados:
                        ConsultaSQL("SELECT * FROM VencimientosFacturasProveedor WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", DS)
                        ' Contabilizado starts True, and any due date that is either not posted or
                        ' not paid turns it False. Example: with three due dates where one is
                        ' posted but unpaid, the invoice stays unarchived.
                        For Each DR In DS.Tables(0).Rows                                                                        ' Recorremos todos los registros obtenidos
                            If Not ExtraeCampo(DR.Item("Contabilizado"), False) Then Contabilizado = False                  ' Miramos si el registro actual está contabilizado.
                            If Not ExtraeCampo(DR.Item("Cobrado"), False) Then Contabilizado = False                        ' Miramos si el registro actual está cobrado.
                        Next
                        If Contabilizado Then                                                                                   ' Si todos los vencimientos están contabilizados y cobrados
                            ' Both updates key on the invoice number alone, so every goods receipt
                            ' linked to the invoice is archived together with it.
                            EjecutaSQL("UPDATE FacturasProveedor SET Archivado='1' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")              ' Archivamos la fra.
                            EjecutaSQL("UPDATE AlbaranesEntrada SET Archivado='1' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")              ' Archivamos la fra.
                        End If
                    End If
                End If
                ' Reloading matters here because an archived invoice drops out of the list.
                ' GeneraTabla only shows invoices whose Archivado is NULL or 0.
                Filtrar()                                                                       ' Actualizamos la tabla
            End If
        Else: RResult = MsgBox("¿Confirma marcar el vencimiento como no contabilizado?", MsgBoxStyle.YesNo + MsgBoxStyle.Information)
            If RResult = vbYes Then                                                                                            ' Si le dice que sí
                ' The unmark branch only clears the flag on this due date. It does not reload the
                ' list and does not touch any archiving.
                EjecutaSQL("UPDATE VencimientosFacturasProveedor SET Contabilizado='0' where NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' " & _
                                     "AND Numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'")                       ' Lo marcamos como tal en la base de datos
                Tabla.SelectedItems(0).Text = "No"                                                         ' Cambiamos el texto de la columna contabilización
                Tabla.SelectedItems(0).ImageIndex = 20                                                                  ' Cambiamos la imagen de la columna
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds Tabla from the database using the current Filtro. Sub-items are added in a fixed
    ''' order: 0 posted, 1 invoice number, 2 supplier, 3 payment method, 4 type, 5 due-date number,
    ''' 6 due date, 7 total, 8 amount paid, 9 payment date, 10 supplier's invoice reference, 11
    ''' paying account. Every other method in the form reads rows by these indexes, so this order
    ''' must not change.
    ''' </summary>
    Private Sub GeneraTabla()

        Dim DS As New DataSet
        Dim DR As DataRow
        Dim Item As Integer = 0
        Dim Cobrado As Boolean

        ' Removes the sorter while filling. The Item counter assumes each new row stays at the
        ' index it was added at, and an active sorter would move rows as they are inserted.
        Tabla.ListViewItemSorter = Nothing
        Tabla.Items.Clear()
        ' INNER JOINs drop any due date whose invoice or supplier is missing. LEFT JOINs keep rows
        ' that have no paying account or no payment-method entry. Fpago 0 shows as "Contado", and
        ' the Clase codes 0 to 5 are turned into the type names that Cobrado maps back to numbers.
        ConsultaSQL("SELECT FacturasProveedor.FacturaProveedor,VencimientosFacturasProveedor.Contabilizado ," & _
                    "VencimientosFacturasProveedor.NFactura, " & _
                    "Proveedores.Nombre AS Proveedor, " & _
                    "VencimientosFacturasProveedor.Numero," & _
                    "Entidades.Nombre As CuentaPago, " & _
                    "VencimientosFacturasProveedor.Fecha as FVto, " & _
                    "VencimientosFacturasProveedor.Total, " & _
                    "VencimientosFacturasProveedor.FechaCobro, " & _
                    "VencimientosFacturasProveedor.Cobrado, " & _
                    " VencimientosFacturasProveedor.CantidadCobrada, " & _
                    "CASE FacturasProveedor.Fpago WHEN 0 THEN 'Contado' ELSE FormasPago.Descripcion END AS FormaPago, " & _
                    "CASE VencimientosFacturasProveedor.Clase " & _
                        "WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' WHEN 5 THEN 'Tarjeta'  END as Tipo  " & _
                    "FROM VencimientosFacturasProveedor INNER JOIN " & _
                    "FacturasProveedor ON VencimientosFacturasProveedor.NFactura = FacturasProveedor.NFactura INNER JOIN " & _
                    "Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor LEFT OUTER JOIN " & _
                    " Entidades ON Entidades.Codigo = FacturasProveedor.NCuenta LEFT OUTER JOIN " & _
                    " FormasPago ON FacturasProveedor.CPago = FormasPago.CPago " & _
                    "WHERE (FacturasProveedor.Archivado IS NULL OR FacturasProveedor.Archivado =0) " & Filtro & _
                    "ORDER BY FacturasProveedor.NFactura,VencimientosFacturasProveedor.Numero ", DS)

        For Each DR In DS.Tables(0).Rows
            Cobrado = ExtraeCampo(DR.Item("Cobrado"), False)
            ' GeneraTabla writes "Sí" with an accent. Cobrado compares against that exact text to
            ' refuse editing posted due dates.
            Tabla.Items.Add(IIf(ExtraeCampo(DR.Item("Contabilizado"), False), "Sí", "No"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("NFactura"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Proveedor"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("FormaPago"), "Contado"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Tipo"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Numero"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("FVto"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Total"), ""), "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("CantidadCobrada"), 0), "0.00"))
            ' The text "01/01/00" is used as the fallback for the payment date and is shown as an
            ' empty cell. CalcularTotales and Cobrado treat an empty payment-date cell as unpaid.
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(IIf(ExtraeCampo(DR.Item("FechaCobro"), "01/01/00") = "01/01/00", "", ExtraeCampo(DR.Item("FechaCobro"), "")))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("FacturaProveedor"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("CuentaPago"), ""))
            ' Rows are coloured by the Cobrado column, with one background for paid rows and
            ' another for unpaid ones. Image 19 marks posted rows and image 20 unposted ones, the
            ' same indexes Contabilidad uses.
            If Cobrado = True Then Tabla.Items(Item).BackColor = Color.FromArgb(CType(&HFFB0FFB0, Integer)) Else Tabla.Items(Item).BackColor = Color.FromArgb(CType(&HFFFFB0B0, Integer))
            If ExtraeCampo(DR.Item("Contabilizado"), False) Then Tabla.Items(Item).ImageIndex = 19 Else Tabla.Items(Item).ImageIndex = 20
            Item = Item + 1
        Next
        ' Reattaches the shared sorter so column clicks keep working after the reload.
        Tabla.ListViewItemSorter = OrdenarFilas
        ' The delete, payment and posted buttons are enabled only when the query returned rows.
        If DS.Tables(0).Rows.Count > 0 Then
            btnCobrado.Enabled = True
            btnEliminar.Enabled = True
            btnContabilizado.Enabled = True
        Else
            btnCobrado.Enabled = False
            btnEliminar.Enabled = False
            btnContabilizado.Enabled = False
        End If
        CalcularTotales()
    End Sub

    ''' <summary>
    ''' Setting chNFactura and txtNFactura here fires their change handlers, which filter straight
    ''' away because they do not check Bloquear. The full first load still comes from Timer1 after
    ''' the form has painted.
    ''' </summary>
    Private Sub dlgVencimientos2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear = True
        cmbTipo.SelectedIndex = 0
        If NFactura <> "" Then chNFactura.Checked = True : txtNFactura.Text = NFactura

        CargarCuentas()
        Application.DoEvents() ' Importante para que le de tiempo a borrar las rayas al pantallazo
        Timer1.Enabled = True
        Timer1.Start()

        Bloquear = False
    End Sub

    ''' <summary>
    ''' Fills the account filter combo with a "&lt;NINGUNO&gt;" entry at index 0, followed by
    ''' account names in code order. Filtrar treats index 0 as no account filter and otherwise
    ''' matches on the shown name.
    ''' </summary>
    Private Sub CargarCuentas()
        Dim DS As DataSet
        Dim DR As DataRow
        cbCuentas.Items.Clear()
        cbCuentas.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT * FROM Entidades ORDER BY Codigo", DS)
        For Each DR In DS.Tables(0).Rows
            cbCuentas.Items.Add(ExtraeCampo(DR.Item("Nombre"), ""))
        Next
        cbCuentas.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds one optional " AND ..." fragment per ticked filter, then reloads. Example: supplier
    ''' "P01" ticked together with "paid" gives " AND FacturasProveedor.NProveedor='P01' AND
    ''' VencimientosFacturasProveedor.Cobrado=1 ". S7 is concatenated but never assigned.
    ''' </summary>
    Private Sub Filtrar()
        Dim S1 As String
        Dim S2 As String
        Dim S3 As String
        Dim S4 As String

        Dim S5 As String
        Dim S6 As String
        Dim S7 As String
        Dim S8 As String

        If chCliente.Checked = True Then
            S1 = " AND FacturasProveedor.NProveedor='" & Replace(txtNCliente.Text, "'", "''") & "'"
        Else
            S1 = ""
        End If

        If chFecha.Checked = True Then
            ' Both ends of the date range are sent as dd/MM/yyyy text, so the database must read
            ' dates in that day-first order for BETWEEN to work.
            S2 = " AND VencimientosFacturasProveedor.Fecha BETWEEN '" & Format(dtInicioDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtInicioFin.Value, "dd/MM/yyyy") & "' "
        Else
            S2 = ""
        End If

        If chNFactura.Checked = True Then
            ' The invoice and order filters use LIKE with % on both sides, so a partial number
            ' matches any invoice or order containing it.
            S3 = " AND FacturasProveedor.NFactura LIKE '%" & Replace(txtNFactura.Text, "'", "''") & "%' "
        Else
            S3 = ""
        End If

        If chTipo.Checked = True Then
            ' The combo's selected index is sent directly as the Clase code, the same 0 to 5 codes
            ' that GeneraTabla's CASE turns into names.
            S4 = " AND VencimientosFacturasProveedor.Clase ='" & cmbTipo.SelectedIndex & "' "
        Else
            S4 = ""
        End If
        If chBanco.Checked = True Then
            If cbCuentas.SelectedIndex > 0 Then
                S8 = " And Entidades.Nombre='" & Replace(cbCuentas.Text, "'", "''") & "'"
            Else
                S8 = ""
            End If
        Else
            S8 = ""
        End If
        If chCobrados.Checked = True Then
            If opCobrados.Checked = True Then
                S5 = " AND VencimientosFacturasProveedor.Cobrado=1 "
            Else
                ' "Not paid" also matches NULL, so due dates that never had Cobrado set are
                ' counted as unpaid.
                S5 = " AND (VencimientosFacturasProveedor.Cobrado =0 OR VencimientosFacturasProveedor.Cobrado IS NULL) "

            End If
        Else
            S5 = ""
        End If

        If chOrden.Checked = True Then
            S6 = " AND FacturasProveedor.Norden LIKE '%" & Replace(txtNOrden.Text, "'", "''") & "%' "
        Else
            S6 = ""
        End If

        Filtro = S8 & S1 & S6 & S2 & S3 & S4 & S7 & S5
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Deletes the first selected due date and then recomputes the invoice's Cobrada flag from the
    ''' due dates that remain. The flag is "Si" when every remaining one is paid or none remain, and
    ''' "No" otherwise.
    ''' </summary>
    Private Sub Eliminar()
        Dim DR As DataRow
        Dim DS As New DataSet
        Dim bCob As Boolean
        Dim bEliminar As Boolean
        If Tabla.SelectedItems.Count = 0 Then Exit Sub
        bEliminar = True
        If MsgBox("¿Esta seguro de eliminar el vencimiento seleccionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
            Dim sFecha As String
            sFecha = IIf(Tabla.SelectedItems(0).SubItems(9).Text = "", "01/01/00", Tabla.SelectedItems(0).SubItems(9).Text)
            EjecutaSQL("DELETE FROM VencimientosFacturasProveedor WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' AND Numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'")
            ConsultaSQL("SELECT VencimientosFacturasProveedor.Cobrado FROM VencimientosFacturasProveedor INNER JOIN FacturasProveedor ON VencimientosFacturasProveedor.NFactura = FacturasProveedor.NFactura WHERE FacturasProveedor.NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                ' bEliminar is reused as an "all paid" flag. The first unpaid remaining due date
                ' sets it False and stops the loop.
                For Each DR In DS.Tables(0).Rows
                    bCob = ExtraeCampo(DR.Item("Cobrado"), False)
                    If bCob = False Then bEliminar = False : Exit For
                Next
                If bEliminar = True Then EjecutaSQL("UPDATE FacturasProveedor SET Cobrada='Si' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'") Else EjecutaSQL("UPDATE FacturasProveedor SET Cobrada='No' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
            Else : EjecutaSQL("UPDATE FacturasProveedor SET Cobrada='Si' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
            End If
            Filtrar()
        End If
    End Sub

    ''' <summary>
    ''' Copies every row of the list into the report dataset, not just the selected ones. It then
    ''' adds a text summary of the active filters and the three on-screen totals before previewing
    ''' the report. If a conversion fails, an error message appears but the preview still opens with
    ''' the rows loaded so far.
    ''' </summary>
    Private Sub Imprimir()
        Dim DS As New DataSet1
        Try
            For Item As Integer = 0 To Tabla.Items.Count - 1
                ' Reads rows by GeneraTabla's column indexes. CInt and CDate on the due-date
                ' number and due date, and CDbl on the amounts, throw on text that cannot be
                ' converted, which ends in the Catch below.
                DS.Vencimientos3.AddVencimientos3Row(Tabla.Items(Item).SubItems(1).Text, Tabla.Items(Item).SubItems(10).Text, Tabla.Items(Item).SubItems(2).Text, CInt(Tabla.Items(Item).SubItems(5).Text), CDate(Tabla.Items(Item).SubItems(6).Text), CDbl(Tabla.Items(Item).SubItems(7).Text), Tabla.Items(Item).SubItems(8).Text, Tabla.Items(Item).SubItems(9).Text, CDbl(Tabla.Items(Item).SubItems(8).Text))
            Next
            Dim Condiciones As String = "Vencimientos "
            If chCobrados.Checked = True Then
                If opCobrados.Checked = True Then
                    Condiciones = Condiciones & "Pagados " & vbNewLine
                Else
                    Condiciones = Condiciones & "No Pagados " & vbNewLine
                End If
            Else
                Condiciones = "Todos los " & Condiciones & vbNewLine
            End If
            If chCliente.Checked = True Then Condiciones = Condiciones & "Proveedor :" & lblNombre.Text & vbNewLine
            If chFecha.Checked = True Then Condiciones = Condiciones & "Vencimientos a pagar entre " & dtInicioDesde.Value.ToShortDateString & " y " & dtInicioFin.Value.ToShortDateString & vbNewLine
            If chNFactura.Checked = True Then Condiciones = Condiciones & "Factura Nº " & txtNFactura.Text & vbNewLine
            If chTipo.Checked = True Then Condiciones = Condiciones & "Clase de los vencimientos : " & cmbTipo.Text & vbNewLine
            If chOrden.Checked = True Then Condiciones = Condiciones & "Orden :" & lbAsuntoOrden.Text & vbNewLine
            If chBanco.Checked = True Then Condiciones = Condiciones & " Vencimientos a pagar por : " & cbCuentas.Text

            DS.Condiciones.AddCondicionesRow(Condiciones)
            ' The totals are read back from the formatted labels that CalcularTotales wrote and
            ' turned into numbers through TextoNumerico with "0" as the fallback.
            DS.TotalVencim.AddTotalVencimRow(CDbl(TextoNumerico(lblTotalCobrado.Text, "0")), CDbl(TextoNumerico(lblTotalNoCobrado.Text, "0")), CDbl(TextoNumerico(lblTotal.Text, "0")))
        Catch ex As Exception
            MsgBox("Error cargando datos en el listado", MsgBoxStyle.Critical)
        End Try

        Dim Listado As New ListaVencimientosRec
        Listado.SetDataSource(DS)
        Dim pantalla As New frmImprimir
        pantalla.Text = "Vista Previa"
        pantalla.Impresora.ReportSource = Listado
        pantalla.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the payment dialog for the first selected due date, unless that due date is posted.
    ''' After OK it saves the dialog values and may split off an unpaid remainder. It then archives
    ''' the invoice if all its due dates are posted and paid, and reloads the list.
    ''' </summary>
    Private Sub Cobrado()
        Dim PNum As Integer
        Dim vFCobro As String
        Dim dlg As dlgCobrarVencimientoFacturaRecibida
        Dim DS As New DataSet
        Dim DR As DataRow

        If Tabla.SelectedItems.Count = 0 Then Exit Sub
        If Tabla.SelectedItems(0).Text = "Sí" Then MsgBox("No se pueden modificar vencimientos contabilizados", MsgBoxStyle.Exclamation) : Exit Sub
        dlg = New dlgCobrarVencimientoFacturaRecibida
        dlg.Owner = Me

        ' Maps the type name from column 4 back to the Clase code. These texts must match the
        ' names in GeneraTabla's CASE exactly, otherwise Tipo keeps the dialog's own value.
        If Tabla.SelectedItems(0).SubItems(4).Text = "Talón" Then
            dlg.Tipo = 0
        ElseIf Tabla.SelectedItems(0).SubItems(4).Text = "Pagaré" Then
            dlg.Tipo = 1
        ElseIf Tabla.SelectedItems(0).SubItems(4).Text = "Remesa" Then
            dlg.Tipo = 2
        ElseIf Tabla.SelectedItems(0).SubItems(4).Text = "Contado" Then
            dlg.Tipo = 3
        ElseIf Tabla.SelectedItems(0).SubItems(4).Text = "Transferencia" Then
            dlg.Tipo = 4
        ElseIf Tabla.SelectedItems(0).SubItems(4).Text = "Tarjeta" Then
            dlg.Tipo = 5
        End If

        dlg.FechaVto = Tabla.SelectedItems(0).SubItems(6).Text
        dlg.ImporteVto = CDbl(Tabla.SelectedItems(0).SubItems(7).Text)
        dlg.CantidadCobrada = CDbl(Tabla.SelectedItems(0).SubItems(8).Text)
        dlg.FechaCobro = Tabla.SelectedItems(0).SubItems(9).Text

        ' Document and account are read from the stored due date for every type except cash (3).
        ' For cash both are cleared.
        If dlg.Tipo = 0 Or dlg.Tipo = 1 Or dlg.Tipo = 2 Or dlg.Tipo = 4 Or dlg.Tipo = 5 Then
            ConsultaSQL("SELECT * FROM VencimientosFacturasProveedor WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' AND numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                dlg.Documento = ExtraeCampo(DS.Tables(0).Rows(0).Item("Documento"), "")
                dlg.NEntidad = ExtraeCampo(DS.Tables(0).Rows(0).Item("NEntidad"), "")
            End If
        Else
            dlg.Documento = ""
            dlg.NEntidad = ""
        End If

        ' With no payment date yet, the account proposed to the dialog is replaced by the
        ' invoice's NCuenta.
        If dlg.FechaCobro = "" Then
            ConsultaSQL("SELECT * FROM FacturasProveedor WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                dlg.NEntidad = ExtraeCampo(DS.Tables(0).Rows(0).Item("NCuenta"), "")
            End If
        End If

        dlg.ShowDialog()
        If dlg.ok = True Then
            If dlg.FechaCobro <> "" Then
                ' The payment date is written as dd/MM/yy text. An empty date is stored as NULL,
                ' and Cobrado is then 0.
                vFCobro = "'" & Format(CDate(dlg.FechaCobro), "dd/MM/yy") & "'"
            Else
                vFCobro = " NULL "
            End If
            ' When a payment date exists, Total is overwritten with the amount actually paid.
            ' Decimal commas in amounts are replaced by dots so the database reads them as
            ' numbers.
            EjecutaSQL("UPDATE VencimientosFacturasProveedor SET NEntidad='" & Replace(dlg.NEntidad, "'", "''") & "', Cobrado='" & IIf(dlg.FechaCobro = "", 0, 1) & "',Total='" & Replace(IIf(dlg.FechaCobro = "", dlg.ImporteVto, dlg.CantidadCobrada), ",", ".") & "',Fecha='" & Replace(dlg.FechaVto, "'", "''") & "' ,FechaCobro=" & vFCobro & ", CantidadCobrada='" & Replace(dlg.CantidadCobrada, ",", ".") & "', Clase='" & dlg.Tipo & "', Documento='" & Replace(dlg.Documento, "'", "''") & "' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' AND Numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'")

            ' Partial payment: the dialog reports it as not fully paid but with a date. A new due
            ' date is inserted for the rest. Example: amount 1000 with 400 paid leaves this row at
            ' 400 and adds a row of 600 with Numero equal to the current maximum plus 1, e.g. 3
            ' when the highest was 2.
            If (dlg.Cobrado = False And dlg.FechaCobro <> "") Then
                ConsultaSQL("SELECT ISNULL(MAX(Numero),0)+1 as Num FROM VencimientosFacturasProveedor WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", DS)
                ' ISNULL(MAX(Numero),0)+1 gives 1 when the invoice has no due dates left.
                If DS.Tables(0).Rows.Count > 0 Then PNum = DS.Tables(0).Rows(0).Item("Num")
                EjecutaSQL("INSERT INTO VencimientosFacturasProveedor (NFactura,Numero,Fecha,Total,CantidadCobrada,Clase,Documento,NEntidad) VALUES ('" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "','" & CStr(PNum) & "','" & Replace(dlg.FechaVto, "'", "''") & "','" & Replace(dlg.ImporteVto - dlg.CantidadCobrada, ",", ".") & "','0','" & dlg.Tipo & "','" & Replace(dlg.Documento, "'", "''") & "','" & Replace(dlg.NEntidad, "'", "''") & "')")
            End If
            'Marcamos la factura como archivada:
            ConsultaSQL("SELECT * FROM VencimientosFacturasProveedor WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", DS)
            ' Archiving needs every due date of the invoice, including any remainder just
            ' inserted, to be both posted and paid. A new remainder is neither, so a partial
            ' payment never archives the invoice here.
            Dim bArchivar As Boolean = True
            For Each DR In DS.Tables(0).Rows
                If Not ExtraeCampo(DR.Item("Contabilizado"), False) Then bArchivar = False
                If Not ExtraeCampo(DR.Item("Cobrado"), False) Then bArchivar = False
            Next

            If bArchivar = True Then
                EjecutaSQL("UPDATE FacturasProveedor SET Archivado='1' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
            End If
            Filtrar()
        End If
    End Sub

    ''' <summary>
    ''' Function keys mirror the toolbar and respect the same enabled state. F7 is bound to nothing.
    ''' Enter moves on through SendEnter, except in txtObservaciones or the list.
    ''' </summary>
    Private Sub dlgVencimientos2_KeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F5 : If btnEliminar.Enabled Then Eliminar()
            Case Keys.F6 : If btnImprimir.Enabled Then Imprimir()
            Case Keys.F7 :
            Case Keys.F8 : If btnCobrado.Enabled Then Cobrado()
            Case Keys.Escape : Me.Close()
            Case Keys.Enter
                If Me.ActiveControl.Name = "txtObservaciones" Or Me.ActiveControl.Name = "Tabla" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    ''' <summary>
    ''' Sums the list into paid and unpaid totals, using the payment-date column to tell them apart.
    ''' Example: a row with payment date, paid 400, and a row without, total 600, give 400 paid, 600
    ''' unpaid and 1,000.00 in all. Cell texts are converted implicitly, so a non-numeric amount
    ''' throws.
    ''' </summary>
    Private Sub CalcularTotales()
        Dim dTotCobrado As Double = 0
        Dim dTotNoCobrado As Double = 0
        Dim Cob As Object
        Dim dTotal As Double = 0
        Dim vCobrado As Double = 0
        For i As Integer = 0 To Tabla.Items.Count - 1
            vCobrado = Tabla.Items(i).SubItems(8).Text
            Cob = Tabla.Items(i).SubItems(9).Text

            If Cob <> "" Then
                dTotCobrado = dTotCobrado + vCobrado
            Else
                dTotNoCobrado = dTotNoCobrado + Tabla.Items(i).SubItems(7).Text
            End If
        Next
        lblTotalCobrado.Text = Format(dTotCobrado, "#,##0.00")
        lblTotalNoCobrado.Text = Format(dTotNoCobrado, "#,##0.00")
        lblTotal.Text = Format(dTotCobrado + dTotNoCobrado, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Each filter checkbox shows or hides its input controls and then reloads straight away.
    ''' Unticking a filter also removes its condition, because Filtrar only reads ticked boxes.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked = True Then
            txtNCliente.Visible = True
            lblNombre.Visible = True
            btnBuscarCliente.Visible = True
            txtNCliente.Focus()
        Else
            txtNCliente.Visible = False
            lblNombre.Visible = False
            btnBuscarCliente.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub chFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFecha.CheckedChanged
        If chFecha.Checked = True Then
            dtInicioDesde.Visible = True
            dtInicioFin.Visible = True
            Label1.Visible = True
            Label3.Visible = True
            dtInicioDesde.Focus()
        Else
            dtInicioDesde.Visible = False
            dtInicioFin.Visible = False
            Label1.Visible = False
            Label3.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub chNFactura_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNFactura.CheckedChanged
        If chNFactura.Checked = True Then
            txtNFactura.Visible = True
            txtNFactura.Focus()
        Else
            txtNFactura.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub chRemesado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTipo.CheckedChanged
        If chTipo.Checked = True Then
            cmbTipo.Visible = True
        Else
            cmbTipo.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub dtInicioDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioDesde.ValueChanged
        Filtrar()
    End Sub

    Private Sub dtInicioFin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioFin.ValueChanged
        Filtrar()
    End Sub

    Private Sub txtNFactura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNFactura.TextChanged
        ' Every keystroke in the invoice box reruns the query.
        FormatoTextBox(sender, 55)
        Filtrar()
    End Sub

    ''' <summary>
    ''' These three handlers have no Handles clause, so nothing shown here connects them to any
    ''' event.
    ''' </summary>
    Private Sub opRemesados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Filtrar()
    End Sub

    Private Sub opSinRemesar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Filtrar()
    End Sub

    Private Sub opTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Filtrar()
    End Sub

    ''' <summary>
    ''' On Enter, the typed code is matched with LIKE '%code', which finds supplier codes ending in
    ''' that text, and the first row returned is taken. With no match the box is cleared. An empty
    ''' box opens the search dialog instead.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        Dim DS As New DataSet
        If e.KeyCode = Keys.Enter And txtNCliente.Text <> "" Then
            ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor LIKE '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("NProveedor"), "")
                lblNombre.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
                Filtrar()
            Else
                txtNCliente.Text = ""
                txtNCliente.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter And txtNCliente.Text = "" Then
            btnBuscarCliente.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' A supplier search that is cancelled or returns an empty code leaves the filter unchanged and
    ''' skips the reload.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click

        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = 2
        Buscador.Cargar = True
        Buscador.ShowDialog()
        If Buscador.Codigo = "" Then Exit Sub
        txtNCliente.Text = Buscador.Codigo
        lblNombre.Text = Buscador.Nombre

        Filtrar()

    End Sub

    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        ' Ignored while the load handler sets the initial index, so only user changes reload.
        If Bloquear = True Then Exit Sub
        Filtrar()
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Cobrado()
    End Sub

    ''' <summary>
    ''' Selects every row, but Contabilidad works only with exactly one selected, and Eliminar and
    ''' Cobrado act on the first selected row only.
    ''' </summary>
    Private Sub btnSeleccionarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo.Click
        For i As Integer = 0 To Tabla.Items.Count - 1
            Tabla.Items(i).Selected = True
        Next
        Tabla.Focus()
    End Sub

    Private Sub chCobrados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCobrados.CheckedChanged
        If chCobrados.Checked = True Then
            opCobrados.Visible = True
            opNoCobrados.Visible = True
            opCobrados.Focus()
        Else
            opCobrados.Visible = False
            opNoCobrados.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub opCobrados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCobrados.CheckedChanged
        If Bloquear = True Then Exit Sub
        Filtrar()
    End Sub

    Private Sub opNoCobrados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opNoCobrados.CheckedChanged
        Filtrar()
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' OrdenarListView is given the same sorter instance that GeneraTabla reattaches, so the
        ' chosen column survives reloads.
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub dlgVencimientos2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
    End Sub

    ''' <summary>
    ''' One-shot timer started by the load handler. It stops itself before the first Filtrar so the
    ''' load runs only once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        Filtrar()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
    End Sub


    Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub chOrden_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chOrden.CheckedChanged
        If chOrden.Checked = True Then
            txtNOrden.Visible = True
            btnBuscarOrden.Visible = True
            lbAsuntoOrden.Visible = True
            txtNOrden.Focus()
        Else
            txtNOrden.Visible = False
            btnBuscarOrden.Visible = False
            lbAsuntoOrden.Visible = False
        End If
        Filtrar()
    End Sub


    ''' <summary>
    ''' On Enter with an empty box, opens the order search dialog. Otherwise it looks for an open
    ''' order whose number starts with the text, or an open sub-order whose parent order number
    ''' contains it, and takes the first row after sorting. With no match the box keeps what was
    ''' typed and nothing reloads.
    ''' </summary>
    Private Sub txtNOrden_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNOrden.KeyDown
        Dim DS As DataSet
        If e.KeyCode = Keys.Enter Then
            If txtNOrden.Text = "" Then
                Dim Buscador As New dlgBuscadorOrdenes
                Buscador.Owner = Me
                Buscador.ShowDialog()
                If Buscador.NOrden <> "" Then
                    txtNOrden.Text = Buscador.NOrden
                    lbAsuntoOrden.Text = Buscador.Asunto
                    Filtrar()
                End If
            Else
                Dim SQL As String = "SELECT Ordenes.NOrden, Ordenes.FechaEmision,Ordenes.Asunto FROM Ordenes WHERE (Ordenes.Archivado=0 OR Ordenes.Archivado IS NULL) AND Ordenes.NOrden LIKE '" & Replace(txtNOrden.Text, "'", "''") & "%' " & _
                        "UNION " & _
                        " SELECT Subordenes.NSuborden AS NOrden, Subordenes.FechaEmision,Subordenes.Asunto FROM Subordenes INNER JOIN Ordenes ON Ordenes.NOrden = Subordenes.NOrden WHERE (Subordenes.Archivado=0 OR Subordenes.Archivado IS NULL) AND SubOrdenes.NOrden LIKE '%" & Replace(txtNOrden.Text, "'", "''") & "%' " & _
                        "ORDER BY Ordenes.NOrden"
                ConsultaSQL(SQL, DS)
                If DS.Tables(0).Rows.Count > 0 Then
                    txtNOrden.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("NOrden"), "")
                    lbAsuntoOrden.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Asunto"), "")
                    Filtrar()
                End If
            End If
        End If
    End Sub


    Private Sub txtNOrden_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNOrden.TextChanged

    End Sub

    ''' <summary>
    ''' Unlike the Enter path, this reloads even when the search is cancelled.
    ''' </summary>
    Private Sub btnBuscarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim Buscador As New dlgBuscadorOrdenes
        Buscador.Owner = Me
        Buscador.ShowDialog()
        If Buscador.NOrden <> "" Then
            txtNOrden.Text = Buscador.NOrden
            lbAsuntoOrden.Text = Buscador.Asunto
        End If
        Filtrar()
    End Sub


    Private Sub chBanco_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chBanco.CheckedChanged
        If chBanco.Checked = True Then
            cbCuentas.Visible = True
        Else
            cbCuentas.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub cbCuentas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCuentas.SelectedIndexChanged
        Filtrar()
    End Sub

    Private Sub dlgVencimientosFacturasProveedor_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Hides the title-bar buttons on every resize, so closing is left to the toolbar and the
        ' Escape key.
        Me.ControlBox = False
    End Sub
End Class
