' Drives the list of invoice due dates (vencimientos) in the ListView Tabla and the actions on its
' selected rows. Filtrar turns the checked filter controls into SQL fragments stored in Filtro,
' and GeneraTabla appends them to its query, refills Tabla and enables buttons. The other methods
' read the invoice number, due-date number, due date and amount from fixed sub-item positions that
' GeneraTabla writes (1 NFactura, 5 Numero, 6 due date, 7 Total, 9 collection date), so changing
' the column order there breaks them. Contabilidad and Eliminar write to the database;
' ImprimirRemesa only fills a report dataset for preview.
Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a typed DatosImp2 dataset for the Remesa report from the company data, the bank
    ''' entity NEntidad and one row per selected vencimiento, then shows it in a modal frmImprimir
    ''' preview; nothing is written to the database.
    ''' </summary>
    Private Sub ImprimirRemesa(ByVal NRemesa As String, ByVal NEntidad As String)
        Dim Cliente As String
        Dim Entidad As String
        Dim NEntidad2 As String
        Dim CuentaCliente As String
        Dim Datos As New DatosImp2
        Dim Ds As DataSet
        Dim Vencimiento As ListViewItem

        Call ConsultaSQL("SELECT * FROM DatosEmpresa", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            ' A one-element byte array fills the header's image column; only the company name is
            ' taken from DatosEmpresa.
            Dim vImagen(0) As Byte
            Dim Nombre As String
            Nombre = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "")
            Datos.CabeceraEmpresa.AddCabeceraEmpresaRow(vImagen, Nombre, "")
        End If

        Call ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Replace(NEntidad, "'", "''") & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            Entidad = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "")
            ' The entity's account is joined as Entidad-Oficina-DC-Cuenta, e.g. parts 1234, 5678,
            ' 90 and 0123456789 give "1234-5678-90-0123456789".
            NEntidad2 = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Entidad"), "") & "-" & ExtraeCampo(Ds.Tables(0).Rows(0).Item("Oficina"), "") & "-" & ExtraeCampo(Ds.Tables(0).Rows(0).Item("DC"), "") & "-" & ExtraeCampo(Ds.Tables(0).Rows(0).Item("Cuenta"), "")
        End If
        For Each Vencimiento In Tabla.SelectedItems
            ' Each selected row's invoice number (sub-item 1) is looked up again for the client
            ' and the client's bank account; the LEFT OUTER JOIN keeps invoices with no matching
            ' account, leaving the account columns empty.
            Call ConsultaSQL("SELECT Facturas.*, Clientes.Nombre AS Cliente, CuentasBancarias.* FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN CuentasBancarias ON Facturas.NCliente = CuentasBancarias.NCliente AND Facturas.NCuenta = CuentasBancarias.NCuenta WHERE NFactura='" & Replace(Vencimiento.SubItems(1).Text, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                Cliente = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NCliente"), "") & " " & ExtraeCampo(Ds.Tables(0).Rows(0).Item("Cliente"), "")
                CuentaCliente = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Entidad"), "") & "-" & ExtraeCampo(Ds.Tables(0).Rows(0).Item("Oficina"), "") & "-" & ExtraeCampo(Ds.Tables(0).Rows(0).Item("DC"), "") & "-" & ExtraeCampo(Ds.Tables(0).Rows(0).Item("Cuenta"), "")
            End If
            ' The vencimiento is identified as invoice number, dash, due-date number, e.g. invoice
            ' F100 with due date 2 gives "F100-2", followed by its due date (sub-item 6) and
            ' amount (sub-item 7) as shown in the list.
            Datos.Remesa.AddRemesaRow(NRemesa, NEntidad & "  " & Entidad & "  " & NEntidad2, Cliente, Vencimiento.SubItems(1).Text & "-" & Vencimiento.SubItems(5).Text, Vencimiento.SubItems(6).Text, Vencimiento.SubItems(7).Text, CuentaCliente)
        Next

        Dim Rpt As New Remesa
        Rpt.SetDataSource(Datos)

        Dim w As New frmImprimir
        w.Text = "Vista Previa"
        w.Impresora.ReportSource = Rpt
        w.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggles the accounted flag of the single selected vencimiento after confirmation, keyed by
    ''' invoice number and due-date number; with any other selection count it does nothing.
    ''' </summary>
    Private Sub Contabilidad()
        Dim Ds As DataSet
        Dim Contabilizar As Boolean
        Dim Fila As DataRow

        If Tabla.SelectedItems.Count <> 1 Then Exit Sub

        ' GeneraTabla writes "Sí" or "No" into the item text, so any value other than exactly "No"
        ' takes the un-mark branch.
        If Tabla.SelectedItems(0).Text = "No" Then
            If MsgBox("¿Confirma marcar el vencimiento como contabilizado?", vbInformation + vbYesNo) = vbYes Then
                Call EjecutaSQL("UPDATE VencimientosFacturas SET Contabilizado='1' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' AND Numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'")
                ' The row is updated in place so the list shows the change before any rebuild.
                Tabla.SelectedItems(0).Text = "Si"
                Tabla.SelectedItems(0).ImageIndex = 19

                ' When ConfigContabilidad's autoArchivado is set, marking may also archive the
                ' whole invoice.
                ConsultaSQL("Select autoArchivado from ConfigContabilidad", Ds)
                If Ds.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(Ds.Tables(0).Rows(0).Item("Autoarchivado"), False) Then
                        ' This query runs after the UPDATE above, so the vencimiento just marked
                        ' already counts as accounted.
                        Call ConsultaSQL("SELECT * FROM VencimientosFacturas WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", Ds)
                        Contabilizar = True
                        ' Contabilizar stays True only if every vencimiento of the invoice is both
                        ' accounted and collected; e.g. three due dates with one still uncollected
                        ' leave the invoice unarchived.
                        For Each Fila In Ds.Tables(0).Rows
                            If Not ExtraeCampo(Fila.Item("Contabilizado"), False) Then Contabilizar = False
                            If Not ExtraeCampo(Fila.Item("Cobrado"), False) Then Contabilizar = False
                        Next
                        If Contabilizar Then
                            ' Archiving sets Archivado on the invoice and on the Albaranes rows
                            ' with the same NFactura; GeneraTabla only lists invoices whose
                            ' Archivado is null or 0, so the archived invoice's rows disappear at
                            ' the next rebuild.
                            Call EjecutaSQL("UPDATE Facturas SET Archivado='1' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
                            Call EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
                        End If
                    End If
                End If

                ' Filtrar rebuilds the whole list with the current filters, which also drops the
                ' rows of an invoice archived above.
                Call Filtrar()
            End If
        Else
            If MsgBox("¿Confirma marcar el vencimiento como no contabilizado?", vbInformation + vbYesNo) = vbYes Then
                ' Un-marking only clears the flag and updates the row in place with image 20; it
                ' does not undo archiving and does not rebuild the list.
                Call EjecutaSQL("UPDATE VencimientosFacturas SET Contabilizado='0' where NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' AND Numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'")
                Tabla.SelectedItems(0).Text = "No"
                Tabla.SelectedItems(0).ImageIndex = 20
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refills Tabla from one query joining due dates, invoices, clients and payment methods,
    ''' limited to unarchived invoices plus the Filtro conditions, then colours and icons each row,
    ''' enables buttons by whether any rows came back and recalculates totals.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Ds As DataSet
        Dim Ds2 As DataSet
        Dim Registro As DataRow

        ' The sorter is removed while filling so each new item stays at the end, where
        ' Tabla.Items.Count - 1 and Indice address it; it is restored after the loop.
        Tabla.ListViewItemSorter = Nothing

        Tabla.Items.Clear()
        Call ConsultaSQL("Select NFactura,NVto,Numero from DevolucionesVencimientos", Ds2)
        ' The returns table gets a three-column primary key (NFactura, NVto, Numero) so Rows.Find
        ' can check each vencimiento without another query.
        Dim Clave(2) As DataColumn
        Clave(0) = Ds2.Tables(0).Columns(0)
        Clave(1) = Ds2.Tables(0).Columns(1)
        Clave(2) = Ds2.Tables(0).Columns(2)
        Ds2.Tables(0).PrimaryKey = Clave
        ' Filtro is pasted between the archive condition and ORDER BY, so each fragment built by
        ' Filtrar must start with " AND". The CASE maps Clase codes 0 to 5 to type names, and an
        ' Fpago of 0 is shown as Contado.
        Call ConsultaSQL("SELECT VencimientosFacturas.NRemesa,VencimientosFacturas.Contabilizado ,VencimientosFacturas.NFactura, Clientes.Nombre AS CLIENTE, VencimientosFacturas.Numero,  VencimientosFacturas.Fecha as FVto, VencimientosFacturas.Total, VencimientosFacturas.FechaCobro, VencimientosFacturas.Cobrado,  VencimientosFacturas.CantidadCobrada, CASE Facturas.Fpago WHEN 0 THEN 'Contado' ELSE FormasPago.Descripcion END AS FormaPago, CASE VencimientosFacturas.Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia'  WHEN 5 THEN 'Tarjeta' END as Tipo  FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN FormasPago ON Facturas.CPago = FormasPago.CPago WHERE (Facturas.Archivado IS NULL OR Facturas.Archivado =0) " & Filtro & "ORDER BY Facturas.NFactura,VencimientosFacturas.Numero ", Ds)
        Dim Cobrado As Boolean
        Dim Indice As Integer = 0
        Dim Registro2 As DataRow
        Dim ClaveB() As Object
        Dim Devuelta As Boolean
        For Each Registro In Ds.Tables(0).Rows
            Cobrado = ExtraeCampo(Registro.Item("Cobrado"), False)
            ' The sub-items added below are read back by index elsewhere: 1 invoice, 2 client, 3
            ' payment method, 4 type, 5 due-date number, 6 due date, 7 total, 8 amount collected,
            ' 9 collection date, 10 remittance, 11 returned.
            Tabla.Items.Add(IIf(ExtraeCampo(Registro.Item("Contabilizado"), False), "Sí", "No"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro.Item("NFactura"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro.Item("Cliente"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro.Item("FormaPago"), "Contado"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro.Item("Tipo"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro.Item("Numero"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro.Item("FVto"), ""))
            ' Amounts are formatted with two decimals in the current culture, which is why
            ' Eliminar swaps a comma for a point before using the total in SQL.
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Registro.Item("Total"), ""), "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Registro.Item("CantidadCobrada"), ""), "0.00"))
            ' A collection date of 01/01/00 is shown as an empty cell; Eliminar maps an empty cell
            ' back to 01/01/00.
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(IIf(ExtraeCampo(Registro.Item("FechaCobro"), "01/01/00") = "01/01/00", "", ExtraeCampo(Registro.Item("FechaCobro"), "")))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro.Item("NRemesa"), ""))
            ' The key is matched against (NFactura, NVto, Numero), so the due-date number is
            ' looked up in NVto and the returns column Numero must be 1; e.g. invoice F100, due
            ' date 2 matches the return row (F100, 2, 1).
            ReDim ClaveB(2)
            ClaveB(0) = ExtraeCampo(Registro.Item("NFactura"), "")
            ClaveB(1) = ExtraeCampo(Registro.Item("Numero"), "")
            ClaveB(2) = 1
            Registro2 = Ds2.Tables(0).Rows.Find(ClaveB)
            If Registro2 IsNot Nothing Then
                Devuelta = True
            Else
                Devuelta = False
            End If
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(IIf(Devuelta, "Si", "No"))

            ' Row colour has three cases: collected and not returned, returned whether collected
            ' or not, and neither.
            If Cobrado And Not Devuelta Then
                Tabla.Items(Indice).BackColor = Color.FromArgb(-5177424)
            ElseIf Devuelta Then
                Tabla.Items(Indice).BackColor = Color.FromArgb(0, 255, 255, 128)
            Else
                Tabla.Items(Indice).BackColor = Color.FromArgb(-20304)
            End If
            If ExtraeCampo(Registro.Item("Contabilizado"), False) Then
                Tabla.Items(Indice).ImageIndex = 19
            Else
                Tabla.Items(Indice).ImageIndex = 20
            End If
            ' Indice counts the rows added so far and equals the index of the item just added,
            ' since the list was cleared first.
            Indice = Indice + 1
        Next

        Tabla.ListViewItemSorter = OrdenarFilas

        ' With no rows, the buttons that act on a selection are disabled; btnDevoluciones stays
        ' enabled in both cases.
        If Ds.Tables(0).Rows.Count > 0 Then
            btnCobrado.Enabled = True
            btnEliminar.Enabled = True
            btnContabilizado.Enabled = True
            btnRemesar.Enabled = True
            btnDevoluciones.Enabled = True
        Else
            btnCobrado.Enabled = False
            btnEliminar.Enabled = False
            btnContabilizado.Enabled = False
            btnRemesar.Enabled = False
            btnDevoluciones.Enabled = True
        End If

        Call CalcularTotales()
    End Sub

    ''' <summary>
    ''' Sets the initial filter state without building the list here; a non-empty NFactura
    ''' pre-checks and fills the invoice-number filter. Bloquear is True while the controls change,
    ''' and Timer1 is started instead of filling the table directly.
    ''' </summary>
    Private Sub dlgVencimientos2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear = True
        cmbTipo.SelectedIndex = 0
        If NFactura <> "" Then
            chNFactura.Checked = True
            txtNFactura.Text = NFactura
        End If
        ' DoEvents lets pending window messages be processed before the timer starts.
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
        Bloquear = False
    End Sub

    ''' <summary>
    ''' Turns each checked filter control into an SQL fragment, stores their concatenation in Filtro
    ''' and calls GeneraTabla; unchecked controls contribute an empty string.
    ''' </summary>
    Private Sub Filtrar()
        Dim Filtro2 As String
        Dim Filtro3 As String
        Dim Filtro4 As String
        Dim Filtro5 As String
        Dim Filtro6 As String
        Dim Filtro7 As String
        Dim Filtro8 As String

        If chCliente.Checked Then
            Filtro2 = " AND Facturas.NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'"
        Else
            Filtro2 = ""
        End If

        If chFecha.Checked Then
            ' The range is compared against text in dd/MM/yyyy form, and BETWEEN includes both end
            ' dates.
            Filtro3 = " AND VencimientosFacturas.Fecha BETWEEN '" & Format(dtInicioDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtInicioFin.Value, "dd/MM/yyyy") & "' "
        Else
            Filtro3 = ""
        End If

        If chNFactura.Checked Then
            ' Invoice and order numbers match as substrings through LIKE '%...%', e.g. "10"
            ' matches F100 and F210.
            Filtro4 = " AND Facturas.NFactura LIKE '%" & Replace(txtNFactura.Text, "'", "''") & "%' "
        Else
            Filtro4 = ""
        End If

        If chTipo.Checked Then
            ' The combo index is used directly as the Clase code, so its items must stay in
            ' GeneraTabla's CASE order: 0 Talón, 1 Pagaré, 2 Remesa, 3 Contado, 4 Transferencia, 5
            ' Tarjeta.
            Filtro5 = " AND VencimientosFacturas.Clase ='" & cmbTipo.SelectedIndex & "' "
        Else
            Filtro5 = ""
        End If

        If chOrden.Checked Then
            Filtro6 = " AND Facturas.Norden LIKE '%" & Replace(txtNOrden.Text, "'", "''") & "%' "
        Else
            Filtro6 = ""
        End If

        If chCobrados.Checked Then
            If opCobrados.Checked Then
                Filtro7 = " AND VencimientosFacturas.Cobrado=1 "
            Else
                ' "Not collected" covers a null Cobrado as well as 0.
                Filtro7 = " AND (VencimientosFacturas.Cobrado=0 OR VencimientosFacturas.Cobrado IS NULL) "
            End If
        Else
            Filtro7 = ""
        End If

        ' Each fragment is an independent AND condition, so their order does not change the
        ' result.
        Filtro = Filtro2 & Filtro3 & Filtro4 & Filtro5 & Filtro8 & Filtro7 & Filtro6

        Call GeneraTabla()
    End Sub

    ''' <summary>
    ''' Deletes the first selected vencimiento after confirmation, moving its amount onto another
    ''' uncollected due date of the same invoice, then recomputes the invoice's Cobrada flag.
    ''' </summary>
    Private Sub Eliminar()
        Dim Ds As DataSet
        Dim Venc As DataSet
        Dim Fila As DataRow
        Dim Cobrado As String
        Dim Todas As Boolean

        If Tabla.SelectedItems.Count = 0 Then Exit Sub

        Todas = True
        If MsgBox("Se va a eliminar el vencimiento seleccionado, la cantidad de este se sumará al vencimiento mas próximo que quede por cobrar.¿Desea Continuar?", vbQuestion + vbYesNo + vbCritical) = vbYes Then
            Cobrado = IIf(Tabla.SelectedItems(0).SubItems(9).Text = "", "01/01/00", Tabla.SelectedItems(0).SubItems(9).Text)
            ' Candidates are the invoice's other uncollected due dates, highest Numero first; with
            ' none, deletion is refused so the amount always has somewhere to go.
            Call ConsultaSQL("Select * from VencimientosFacturas Where NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' AND Numero<>'" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "' AND (VencimientosFacturas.Cobrado=0 OR VencimientosFacturas.Cobrado IS NULL) ORDER BY Numero DESC", Venc)
            If Venc.Tables(0).Rows.Count <= 0 Then
                MsgBox("No se puede eliminar el vencimiento porque es el único que queda por cobrar.", vbInformation)
                Exit Sub
            Else
                ' The deleted total from sub-item 7 (e.g. "125,50" becomes 125.50) is added to the
                ' first candidate, the one with the highest Numero, before the row itself is
                ' deleted.
                Call EjecutaSQL("Update VencimientosFacturas set Total=Total+" & Replace(Tabla.SelectedItems(0).SubItems(7).Text, ",", ".") & " Where NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' and Numero='" & Replace(ExtraeCampo(Venc.Tables(0).Rows(0).Item("Numero"), ""), "'", "''") & "'")
            End If
            Call EjecutaSQL("DELETE FROM VencimientosFacturas WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' AND Numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'")
            ' After the delete, Cobrada becomes 'Si' when every remaining due date is collected
            ' and 'No' as soon as one is not.
            Call ConsultaSQL("SELECT VencimientosFacturas.Cobrado FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura WHERE Facturas.NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                For Each Fila In Ds.Tables(0).Rows
                    If Not ExtraeCampo(Fila.Item("Cobrado"), False) Then
                        Todas = False
                        Exit For
                    End If
                Next
                If Todas Then
                    Call EjecutaSQL("UPDATE Facturas SET Cobrada='Si' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
                Else
                    Call EjecutaSQL("UPDATE Facturas SET Cobrada='No' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
                End If
            Else
                ' With no remaining due dates the invoice is also marked 'Si'.
                Call EjecutaSQL("UPDATE Facturas SET Cobrada='Si' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
            End If
            Call inicializeTimer()
        End If
    End Sub
End Class
