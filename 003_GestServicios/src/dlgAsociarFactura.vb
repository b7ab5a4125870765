''' <summary>
''' Lists invoices that match a client-name fragment and a date range, showing each invoice's total,
''' the amount already collected and what remains pending, with each row coloured by how much has
''' been collected. The form load, client search, text edits and date changes all lead to
''' CargarFacturas: load calls it directly, the others restart tmrFiltro, whose tick reloads the
''' list. Accepting a row copies its invoice number and client name into the public NFactura and
''' Cliente fields and sets ok, which the caller reads after the dialog closes.
''' </summary>
Public Class dlgAsociarFactura
    Public NCliente As String
    Public Cliente As String
    Public NFactura As String
    ''' <summary>
    ''' Set to True only when a row is accepted through Button1, and to False by Button2.
    ''' </summary>
    Public ok As Boolean

    ''' <summary>
    ''' Detached from Tabla while rows are added and reattached afterwards, so column sorting works
    ''' only on a fully loaded list.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter


    Private Sub dlgAsociarFactura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCliente.Text = Cliente
        ' Day and month are both 01, so the string parses to 1 January of the current year
        ' whatever the date order of the culture.
        dtDesde.Value = CDate("01/01/" & Now.Year)
        CargarFacturas()
    End Sub

    Private Sub CargarFacturas()
        Dim SelectFac As String
        Dim SelectVto As String
        Dim dsFacturas, dsVencimientos As DataSet
        Dim Total As Double
        Dim TotalFactura As Double
        Dim NFactura, Cliente As String
        Dim Cobrada As Boolean
        Dim i As Integer

        Dim Critero As String
        Dim CriterioFechas As String
        Dim CriterioClientees As String
        If txtCliente.Text <> "" Then
            ' Quotes are doubled so the text stays inside the SQL literal; the collation makes the
            ' match ignore case and accents, and the surrounding % makes it a substring match.
            CriterioClientees = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            CriterioClientees = ""
        End If

        ' The end date gets 23:59:59 appended so invoices stamped at any time on the last selected
        ' day still fall inside BETWEEN.
        CriterioFechas = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        ' The same filter goes into both queries, so the collected amounts cover exactly the
        ' listed invoices.
        Critero = CriterioClientees & CriterioFechas

        ' Removing the sorter keeps each new item at the end, so the index i used below for
        ' colouring points at the row just added.
        Tabla.ListViewItemSorter = Nothing
        Tabla.BeginUpdate()
        ' The inner join on the first character of NFactura limits the list to invoices whose
        ' series exists in SeriesFacturas; the left join keeps invoices that have no VAT rows.
        SelectFac = "SELECT Facturas.BaseImponible,Sum(Round(IvaFactura.CuotaIva,2)) AS ImporteIva, " & _
                 "Facturas.NFactura, Facturas.Contabilizada, Facturas.Fecha, Clientes.Nombre AS Cliente, " & _
                 " Facturas.BaseImponible, Facturas.Total, " & _
                 "Facturas.Cobrada AS Cobrada " & _
                 "FROM Facturas " & _
                 "INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1) " & _
                 "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente " & _
                 "LEFT OUTER JOIN IvaFactura ON IvaFactura.NFactura=Facturas.NFactura " & _
                 "WHERE 1=1 " & Critero & " " & _
                 "Group By Facturas.BaseImponible,Facturas.NFactura, Facturas.Contabilizada, Facturas.Fecha, Clientes.Nombre, " & _
                 "  Facturas.BaseImponible, Facturas.Total, " & _
                 "Facturas.Cobrada  " & _
                 "ORDER BY NFactura"
        ConsultaSQL(SelectFac, dsFacturas)

        ' Per invoice, sums the installments marked as collected that have no matching return
        ' record.
        SelectVto = "SELECT VencimientosFacturas.NFactura,SUM(VencimientosFacturas.Total) as Total FROM VencimientosFacturas  " & _
           " INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1) " & _
               "LEFT OUTER JOIN  DevolucionesVencimientos ON VencimientosFacturas.NFactura = DevolucionesVencimientos.NFactura AND  " & _
               " VencimientosFacturas.Numero = DevolucionesVencimientos.NVto " & _
               "INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura " & _
               "INNER JOIN Clientes ON Clientes.NCliente=Facturas.NCliente " & _
               "WHERE  (DevolucionesVencimientos.Numero IS NULL) and VencimientosFacturas.Cobrado=1  " & _
               Critero & _
               " GROUP BY VencimientosFacturas.NFactura"
        ConsultaSQL(SelectVto, dsVencimientos)
        ' NFactura becomes the key so Rows.Find can look up each invoice; the check at the Find
        ' call mirrors this condition, because Find needs a primary key.
        If dsVencimientos.Tables(0).Rows.Count > 0 Then
            Dim PrimaryKeyColumns(1) As DataColumn
            PrimaryKeyColumns(0) = dsVencimientos.Tables(0).Columns(0)
            dsVencimientos.Tables(0).PrimaryKey = PrimaryKeyColumns
        End If

        i = 0
        Tabla.Items.Clear()
        Total = 0
        For Each Factura As DataRow In dsFacturas.Tables(0).Rows
            NFactura = ExtraeCampo(Factura.Item("NFactura"), "")
            TotalFactura = Format(ExtraeCampo(Factura.Item("Total"), 0), "0.00")
            Dim pk(0) As Object
            Dim foundRow As DataRow
            If dsVencimientos.Tables(0).Rows.Count > 0 Then
                pk(0) = NFactura
                foundRow = dsVencimientos.Tables(0).Rows.Find(pk)
            Else
                foundRow = Nothing
            End If
            ' With installments found, their sum is the collected amount; otherwise an invoice
            ' marked "Sí" counts as fully collected and any other as 0. Example: total 121.00 with
            ' collected installments of 50.00 gives Total 50.00 and a pending amount of 71.00.
            If Not foundRow Is Nothing Then
                Total = Format(ExtraeCampo(foundRow.Item("Total"), 0), "0.00")
            Else
                Total = Format(CDbl(IIf(ExtraeCampo(Factura.Item("Cobrada"), "") = "Sí", ExtraeCampo(Factura.Item("Total"), ""), 0)), "0.00")
            End If

            Cobrada = IIf(ExtraeCampo(Factura.Item("Cobrada"), "") = "Sí", True, False)
            Tabla.Items.Add(ExtraeCampo(Factura.Item("NFactura"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Factura.Item("Fecha"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Factura.Item("Cliente"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Factura.Item("BaseImponible"), 0), "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Factura.Item("Total"), ""), "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(Total, "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(TotalFactura - Total, "0.00"))
            ' Three colours: fully collected (collected at least the invoice total), partly
            ' collected, and nothing collected. Absolute values let credit invoices with negative
            ' totals compare the same way.
            If Math.Abs(Total) >= Math.Abs(TotalFactura) Then
                Tabla.Items(i).BackColor = Color.FromArgb(-5177424)
            Else
                If Math.Abs(Total) > 0 Then
                    Tabla.Items(i).BackColor = Color.FromArgb(-80)
                Else
                    Tabla.Items(i).BackColor = Color.FromArgb(-20304)
                End If
            End If
            i += 1
        Next
        Tabla.EndUpdate()
        Tabla.ListViewItemSorter = OrdenarFilas

    End Sub

    ''' <summary>
    ''' Opens the finder in client mode; only the chosen name is copied, and that change to the text
    ''' box triggers the delayed reload.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim f As New dlgBuscador()
        f.Owner = Me

        f.TipoBuscador = 1 'clientes
        f.Cargar = True
        f.ShowDialog()

        If f.Codigo <> "" Then
            txtCliente.Text = f.Nombre
        End If
    End Sub

    Private Sub tmrFiltro_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFiltro.Tick
        ' Stopping the timer first makes each tick reload the list only once.
        tmrFiltro.Enabled = False
        tmrFiltro.Stop()

        CargarFacturas()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        Call FormatoTextBox(sender, TextBoxFormat.Texto)

        ' Each change restarts the countdown, so a burst of keystrokes leads to a single reload
        ' once typing pauses.
        tmrFiltro.Stop()
        tmrFiltro.Enabled = False
        tmrFiltro.Enabled = True
        tmrFiltro.Start()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        tmrFiltro.Stop()
        tmrFiltro.Enabled = False
        tmrFiltro.Enabled = True
        tmrFiltro.Start()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        tmrFiltro.Stop()
        tmrFiltro.Enabled = False
        tmrFiltro.Enabled = True
        tmrFiltro.Start()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the first selected row is used; sub-item 2 is the client name column filled in
    ''' CargarFacturas.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Tabla.SelectedItems.Count <= 0 Then
            MsgBox("Debe seleccionar una factura para asociar los albaranes.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        NFactura = Tabla.SelectedItems(0).Text
        Cliente = Tabla.SelectedItems(0).SubItems(2).Text
        ok = True
        Me.Close()
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Sorting goes through the shared sorter, which stays attached to Tabla between reloads.
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' A double-click accepts the row exactly as the accept button does, including its
        ' selection check.
        Button1.PerformClick()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

    End Sub
End Class
