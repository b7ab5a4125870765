' Lists supplier invoices in a ListView and runs bulk actions on the selected rows: posting to
' accounting, archiving, unarchiving, deleting, changing dates, renumbering and printing. Filter
' controls call Filtrar, which builds a SQL fragment in Filtro and calls RedibujaTabla.
' RedibujaTabla reruns the invoice query, plus a per-invoice sum of paid due dates, with that
' fragment; it refills Tabla and the totals and keeps both result sets for ImprimirFacturas. The
' Archivado flag, set by VerArchivados and VerNoArchivados, chooses which invoices Filtrar asks
' for, and in the archived view several filter handlers skip Filtrar until btnFiltrar is pressed.
' Actions find invoices by the text of subitem 1, so the column order built in RedibujaTabla must
' be kept; activating the form reloads through Timer1, which also reselects the invoice last
' opened with Ver.
Option Strict Off
Option Explicit On

Imports System.Math
Public Class frmFacturasProveedor
    Inherits System.Windows.Forms.Form

    Dim Ordenacion1 As Integer
    Dim Ordenacion2 As Integer
    Dim Columna1 As Integer
    Dim Columna2 As Integer
    ''' <summary>
    ''' WHERE fragment built by Filtrar, each part starting with " AND ", appended after "WHERE 1=1"
    ''' in both queries of RedibujaTabla; it names FacturasProveedor and Proveedores columns, so
    ''' both queries must join those two tables.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' Which view is shown: True asks only for invoices with Archivado = 1, False for those with 0
    ''' or NULL; it also decides which toolbar buttons VerArchivados and VerNoArchivados show.
    ''' </summary>
    Dim Archivado As Boolean
    ''' <summary>
    ''' Invoice number last opened with Ver; Timer1_Tick selects the rows carrying it after each
    ''' reload, so the user returns to the same invoice.
    ''' </summary>
    Dim NFactura As String

    ''' <summary>
    ''' Column sorter given to Tabla; RedibujaTabla detaches it while filling the list and attaches
    ''' it again at the end.
    ''' </summary>
    Private OrdenarFilas As ListViewColumnSorter = New ListViewColumnSorter()
    ''' <summary>
    ''' While True, Filtrar returns without querying; Load sets it so that the events raised while
    ''' setting up the controls run no query before the first reload from Activated.
    ''' </summary>
    Private bloqueo As Boolean
    ''' <summary>
    ''' Las facturas y los pagos de la última carga de la lista, para ImprimirFacturas.
    ''' </summary>
    Private FacturasListado, PagosListado As DataSet

#Region " Métodos "

    ''' <summary>
    ''' Marks the selected invoices as posted or not posted in FacturasProveedor and, when posting
    ''' with the autoarchive option on, archives those whose due dates are all posted and paid.
    ''' Nothing happens without a selection or if the user answers No.
    ''' </summary>
    Private Sub Contabilidad()

        Dim TablaFacturas As New DataSet
        Dim Contabilizar As Boolean

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        ' The direction comes from the first selected row only: if it reads "No", every selected
        ' invoice is posted, otherwise every one is unposted, whatever the other rows show.
        If Tabla.SelectedItems(0).Text = "No" Then
            Contabilizar = True
            If MsgBox("¿Confirma marcar las facturas como contabilizadas?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        Else
            Contabilizar = False
            If MsgBox("¿Confirma marcar las facturas como no contabilizadas?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        End If

        For Each Factura As ListViewItem In Tabla.SelectedItems
            If Contabilizar Then
                ' ---- Marco el parte como Contabilizado
                EjecutaSQL("UPDATE FacturasProveedor SET Contabilizada='1' WHERE NFactura='" & Factura.SubItems(1).Text.Replace("'", "''") & "'")

                ' ---- Actualizo la tabla
                Tabla.SelectedItems(0).Text = "Si"
                Tabla.SelectedItems(0).ImageIndex = 24

                ' ---- Si está activada la opción autoarchivado en configcontabilidad, miro a ver si la tengo que archivar
                ConsultaSQL("Select autoArchivado from ConfigContabilidad", TablaFacturas)
                ' Only the first row of ConfigContabilidad is read; with no rows the autoarchive
                ' step is skipped and the invoice stays in the list.
                If TablaFacturas.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(TablaFacturas.Tables(0).Rows(0).Item("Autoarchivado"), False) Then
                        ConsultaSQL("SELECT * FROM VencimientosFacturasProveedor WHERE NFactura='" & Factura.SubItems(1).Text.Replace("'", "''") & "'", TablaFacturas)
                        ' A local flag, so the form-level Archivado (the view shown) stays as it
                        ' is for the Filtrar call at the end. An invoice with no
                        ' VencimientosFacturasProveedor rows keeps it True and gets archived.
                        Dim DebeArchivarse As Boolean = True
                        ' Each due date must be both Contabilizado and Cobrado; for example, three
                        ' due dates where one is paid but not posted leave DebeArchivarse False,
                        ' so nothing is archived.
                        For Each vto As DataRow In TablaFacturas.Tables(0).Rows
                            If Not ExtraeCampo(vto("Contabilizado"), False) Then DebeArchivarse = False
                            If Not ExtraeCampo(vto("Cobrado"), False) Then DebeArchivarse = False
                        Next
                        If DebeArchivarse Then
                            ' Archiving an invoice also archives every AlbaranesEntrada row linked
                            ' to it by NFactura, as Archivar does.
                            EjecutaSQL("UPDATE FacturasProveedor SET Archivado='1' WHERE NFactura='" & Factura.SubItems(1).Text.Replace("'", "''") & "'")
                            EjecutaSQL("UPDATE AlbaranesEntrada SET Archivado='1' WHERE NFactura='" & Factura.SubItems(1).Text.Replace("'", "''") & "'")
                        End If
                    End If
                End If
            Else
                ' ---- Marco el parte como no contabilizado
                EjecutaSQL("UPDATE FacturasProveedor SET Contabilizada='0' where NFactura='" & Factura.SubItems(1).Text.Replace("'", "''") & "'")

                ' ---- Actualizo la tabla
                Factura.Text = "No"
                ' Unposting changes the row in place (text "No", image 25, the same pair
                ' RedibujaTabla uses) and needs no reload, since the invoice stays in the same
                ' view.
                Factura.ImageIndex = 25
            End If
        Next
        ' The reload runs only after posting, so invoices archived above leave the non-archived
        ' list and the rows show the state stored in the database.
        If Contabilizar Then Filtrar()
    End Sub

    'Vencimientos.

    Private Sub Vencimientos()

        ' Opens the due dates window for the first selected invoice, or with an empty NFactura
        ' when nothing is selected.
        Dim dlg As New dlgVencimientosFacturasProveedor

        dlg.Owner = Me
        If Tabla.SelectedItems.Count > 0 Then
            dlg.NFactura = Tabla.SelectedItems(0).SubItems(1).Text
        Else : dlg.NFactura = ""
        End If
        Principal.AbrirForm(dlg, "Vencimientos Facturas Proveedor")

    End Sub


    ' código para buscar una factura
    Private Sub Buscar()
        ' Asks for an invoice with the search dialog and then shows it in the list. An empty
        ' Codigo means the dialog was closed without choosing, and nothing changes.
        Dim dlgBuscar As New dlgBuscador, TablaFacturas As New DataSet
        dlgBuscar.Owner = Me
        dlgBuscar.TipoBuscador = 17
        dlgBuscar.Cargar = False
        dlgBuscar.ShowDialog()
        If Not dlgBuscar.Codigo = "" Then
            ConsultaSQL("SELECT * FROM FacturasProveedor WHERE NFactura='" & dlgBuscar.Codigo.Replace("'", "''") & "'", TablaFacturas)
            ' The list is switched to the view that holds the invoice. VerArchivados clears the
            ' list without querying, so Filtrar is called here; VerNoArchivados already calls
            ' Filtrar.
            If ExtraeCampo(TablaFacturas.Tables(0).Rows(0).Item("Archivado"), False) Then
                VerArchivados()
                Filtrar()
            Else
                VerNoArchivados()
            End If

            ' Every row is deselected and only rows whose number equals the chosen code exactly
            ' are selected; if the active filters leave the invoice out, nothing ends up selected.
            For I = 0 To Tabla.Items.Count - 1
                Tabla.Items(I).Selected = False
                If Tabla.Items(I).SubItems(1).Text = dlgBuscar.Codigo Then
                    Tabla.Items(I).Selected = True
                    Tabla.EnsureVisible(I)
                    Tabla.Focus()
                End If
            Next
        End If
    End Sub

    ' código para archivar facturas
    Private Sub Archivar()
        ' Sets Archivado = 1 on each selected invoice and on the delivery notes pointing to it,
        ' then reloads so they leave the current list.
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        If MsgBox("¿Desea archivar los facturas seleccionados?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            For I = 0 To Tabla.SelectedItems.Count - 1
                EjecutaSQL("UPDATE FacturasProveedor SET Archivado='1' WHERE NFactura='" & Tabla.SelectedItems(I).SubItems(1).Text.Replace("'", "''") & "'")
                EjecutaSQL("UPDATE AlbaranesEntrada SET Archivado='1' WHERE NFactura='" & Tabla.SelectedItems(I).SubItems(1).Text.Replace("'", "''") & "'")
            Next
            Filtrar()
        End If
    End Sub

    ' código para desarchivar facturas
    Private Sub Desarchivar()
        ' Only the invoice is reset to Archivado = 0; the AlbaranesEntrada rows archived with it
        ' keep their flag.
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        If MsgBox("¿Desea desarchivar los facturas seleccionados?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            For I = 0 To Tabla.SelectedItems.Count - 1
                EjecutaSQL("UPDATE FacturasProveedor SET Archivado='0' WHERE NFactura='" & Tabla.SelectedItems(I).SubItems(1).Text.Replace("'", "''") & "'")
            Next
            Filtrar()
        End If
    End Sub

    ' código para insertar una nueva factura
    Private Sub Nuevo()
        ' Opens an empty detail form; this list reloads when it is activated again, through
        ' Timer1.
        Dim Formulario As New frmDetalleFacturaProveedor
        Principal.AbrirForm(Formulario, "Nueva Fact. Ent.")
    End Sub

    ' código para ver los datos de la factura seleccionada
    Private Sub Ver()
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Dim Formulario As New frmDetalleFacturaProveedor
        ' Kept so Timer1_Tick can select this invoice again when the form comes back to the front.
        NFactura = Tabla.SelectedItems(0).SubItems(1).Text
        Formulario.NFactura = Tabla.SelectedItems(0).SubItems(1).Text
        ' The detail form gets Archivado True in the archived view and also for any invoice whose
        ' first column, the Contabilizada mark, reads "Sí".
        Formulario.Archivado = Archivado Or Tabla.SelectedItems(0).SubItems(0).Text = "Sí"
        Principal.AbrirForm(Formulario, "Fact. Ent. " & Tabla.SelectedItems(0).SubItems(1).Text)

    End Sub

    ' código para eliminar facturas
    Private Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Deletes each selected invoice together with its rows in the detail, IVA, due date and
        ' fee tables. Linked delivery notes and serial numbers are kept, with their invoice
        ' reference set to NULL. The sender and e are passed through only for the final reload.
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        If MsgBox("¿Desea eliminar las facturas seleccionadas?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            For I = 0 To Tabla.SelectedItems.Count - 1
                EjecutaSQL("DELETE FROM FacturasProveedor WHERE nfactura='" & Tabla.SelectedItems(I).SubItems(1).Text.Replace("'", "''") & "'")
                EjecutaSQL("DELETE FROM DetalleFacturaProveedor WHERE nfactura='" & Tabla.SelectedItems(I).SubItems(1).Text.Replace("'", "''") & "'")
                EjecutaSQL("DELETE FROM IvaFacturaProveedor WHERE nfactura='" & Tabla.SelectedItems(I).SubItems(1).Text.Replace("'", "''") & "'")
                EjecutaSQL("DELETE FROM VencimientosFacturasProveedor WHERE nfactura='" & Tabla.SelectedItems(I).SubItems(1).Text.Replace("'", "''") & "'")
                EjecutaSQL("DELETE FROM TasasFacturaEntrada WHERE NFactura='" & Tabla.SelectedItems(I).SubItems(1).Text.Replace("'", "''") & "'")
                ' Delivery notes and serial numbers are detached rather than deleted, so they can
                ' be invoiced again.
                EjecutaSQL("UPDATE AlbaranesEntrada SET NFactura = NULL WHERE NFactura='" & Tabla.SelectedItems(I).SubItems(1).Text.Replace("'", "''") & "'")
                EjecutaSQL("UPDATE NumerosSerie SET NFacturaEntrada = NULL WHERE NFacturaEntrada='" & Tabla.SelectedItems(I).SubItems(1).Text.Replace("'", "''") & "'")
            Next
            ' Reuses the Activated handler, which starts Timer1; the list is rebuilt on the next
            ' tick, not here.
            frmfacturas_Activated(sender, e)
        End If
    End Sub

    Private Sub frmfacturas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Hides the window's control box on every resize.
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Rebuilds Tabla from the database using Filtro and fills the base, IVA and total labels; the
    ''' paid amount of each invoice only sets the row colour. Selection is lost, so the row buttons
    ''' are disabled at the end.
    ''' </summary>
    Private Sub RedibujaTabla()

        ' ----- Declaro recordset para las consultas
        Dim TablaFacturas As New DataSet
        Dim TablaVencimientos As New DataSet
        Dim SQL As String
        Dim TotalCobrado As Double
        Dim TotalImporte As Double
        Dim TotalBase As Double
        Dim TotalIva As Double

        ' With the sorter detached, each added item stays at the end of the list, so Items(j) and
        ' Items(Count - 1) are the same row in the loop below.
        Tabla.ListViewItemSorter = Nothing
        Tabla.BeginUpdate()


        ' ----- SQL
        SQL = "SELECT FacturasProveedor.FacturaProveedor, FacturasProveedor.Total,FacturasProveedor.BaseImponible,FacturasProveedor.ImporteIva," &
        "case isNull(FacturasProveedor.Tipo,0) When 0 Then 'Nac' When 1 Then 'Intr'" &
        " End As Tip,FacturasProveedor.NFactura, FacturasProveedor.Contabilizada, FacturasProveedor.Fecha,FacturasProveedor.FechaFactura,FacturasProveedor.NumCont, Proveedores.Nombre AS Proveedor, " &
        " FacturasProveedor.BaseImponible, FacturasProveedor.Total, FacturasProveedor.Cobrada AS Cobrada" &
        " FROM FacturasProveedor INNER JOIN Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor  WHERE 1=1 " & Filtro & " ORDER BY NFactura"
        ' ----- Ejecuto la consulta
        ConsultaSQL(SQL, TablaFacturas)
        ' The query returns the invoices matching Filtro ordered by NFactura; Tipo 0 or NULL
        ' becomes 'Nac' and 1 becomes 'Intr' in column Tip. The result is kept for
        ' ImprimirFacturas.
        FacturasListado = TablaFacturas
        ' Sums, per invoice, the Total of its due dates with Cobrado = 1. It uses the same joins
        ' so that Filtro, which names Proveedores and FacturasProveedor columns, applies
        ' unchanged; invoices with no paid due date get no row.
        ConsultaSQL("SELECT VencimientosFacturasProveedor.NFactura,SUM(VencimientosFacturasProveedor.Total) as Total FROM VencimientosFacturasProveedor " & _
                    "INNER JOIN FacturasProveedor ON FacturasProveedor.NFactura=VencimientosFacturasProveedor.NFactura " &
                    "INNER JOIN Proveedores ON Proveedores.NProveedor=FacturasProveedor.NProveedor " &
                   "WHERE VencimientosFacturasProveedor.Cobrado=1 " & Filtro & " GROUP BY VencimientosFacturasProveedor.NFactura", TablaVencimientos)

        PagosListado = TablaVencimientos
        ' NFactura becomes the primary key so Rows.Find can look up each invoice; with no rows the
        ' key is not set and the lookup below is skipped.
        If TablaVencimientos.Tables(0).Rows.Count > 0 Then
            Dim pKeys(1) As DataColumn
            pKeys(0) = TablaVencimientos.Tables(0).Columns(0)
            TablaVencimientos.Tables(0).PrimaryKey = pKeys
        End If

        ' ----- Relleno el listview con el contenido de la tabla
        Dim j As Integer = 0
        ' TotalCobradoFact is declared outside the loop but assigned in both branches below, so no
        ' value carries over from one invoice to the next.
        Tabla.Items.Clear()
        Dim TotalCobradoFact As Double = 0

        For Each Registro As DataRow In TablaFacturas.Tables(0).Rows

            Dim CodigoFact As String = ExtraeCampo(Registro("NFactura"), "")
            Dim ImporteFact As Double = ExtraeCampo(Registro("Total"), 0)

            Dim Vencimiento(0) As Object
            Dim RegistroVto As DataRow
            If TablaVencimientos.Tables(0).Rows.Count > 0 Then
                Vencimiento(0) = CodigoFact
                RegistroVto = TablaVencimientos.Tables(0).Rows.Find(Vencimiento)
            Else
                RegistroVto = Nothing
            End If

            If RegistroVto IsNot Nothing Then
                TotalCobradoFact = ExtraeCampo(RegistroVto("Total"), 0)

            Else
                ' Without paid due dates the invoice counts as fully paid when Cobrada reads "Sí",
                ' else as unpaid. For example, Total 300 with paid due dates of 100 and 50 gives
                ' 150; with no paid due dates and Cobrada "Sí" it gives 300.
                TotalCobradoFact = IIf(ExtraeCampo(Registro("Cobrada"), "") = "Sí", ExtraeCampo(Registro("Total"), ""), 0)
            End If

            Dim Var As Boolean = IIf(ExtraeCampo(Registro("Cobrada"), "") = "Sí", True, False)

            ' Column order: 0 posted mark "Sí"/"No", 1 NFactura, 2 Fecha, 3 FechaFactura, 4
            ' supplier name, 5 base, 6 total, 7 Tip, 8 NumCont, 9 FacturaProveedor. The other
            ' methods read columns 0 and 1 by index.
            Tabla.Items.Add(IIf(ExtraeCampo(Registro("Contabilizada"), False), "Sí", "No"))
            Tabla.Items.Item(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro("NFactura"), ""))
            Tabla.Items.Item(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro("Fecha"), ""))
            Tabla.Items.Item(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro("FechaFactura"), ""))
            Tabla.Items.Item(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro("Proveedor"), ""))
            Tabla.Items.Item(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Registro("BaseImponible"), 0), "0.00"))
            Tabla.Items.Item(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Registro("Total"), ""), "0.00"))
            Tabla.Items.Item(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Registro("Tip"), ""), ""))
            Tabla.Items.Item(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro("NumCont"), ""))


            ' ----- Añado color al listview
            If Math.Abs(Math.Round(TotalCobradoFact, 2, MidpointRounding.AwayFromZero)) >= Math.Abs(Math.Round(ImporteFact, 2, MidpointRounding.AwayFromZero)) Then
                ' Both amounts are compared as absolute values rounded to two decimals, so credit
                ' notes work too. For example, total -50 with -50 paid counts as fully paid; total
                ' 121.004 rounds to 121.00 and matches 121.00 paid. Any other non-zero payment
                ' gets the second colour; none gets the third.
                Tabla.Items(j).BackColor = Color.FromArgb(-5177424)
            ElseIf Math.Abs(TotalCobradoFact) > 0 Then
                Tabla.Items(j).BackColor = Color.FromArgb(-80)
            Else
                Tabla.Items(j).BackColor = Color.FromArgb(-20304)
            End If

            ' Added after the colouring, so the supplier's own invoice number is column 9.
            Tabla.Items.Item(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro("FacturaProveedor"), ""))

            ' Image 24 goes with posted rows and 25 with unposted ones, the same pairs
            ' Contabilidad sets.
            If ExtraeCampo(Registro("Contabilizada"), False) Then
                Tabla.Items(j).ImageIndex = 24
            Else
                Tabla.Items(j).ImageIndex = 25
            End If

            ' The totals add every listed invoice, paid or not.
            TotalImporte += ExtraeCampo(Registro("Total"), "")
            TotalBase += ExtraeCampo(Registro("BaseImponible"), 0)
            TotalIva += ExtraeCampo(Registro("ImporteIva"), 0)

            j += 1
        Next

        Tabla.EndUpdate()

        ' Shown with thousands separators and two decimals.
        lbTotalBase.Text = Format(TotalBase, "#,##0.00")
        lbTotalIva.Text = Format(TotalIva, "#,##0.00")
        lbTotalFactura.Text = Format(TotalImporte, "#,##0.00")

        ' Attaching the sorter again sorts the list with the sorter's current column and order.
        Tabla.ListViewItemSorter = OrdenarFilas

        ' Re-enabled by Tabla_SelectedIndexChanged when the user selects a row.
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnContabilidad.Enabled = False
    End Sub

    ''' <summary>
    ''' Redraws with the Filtro already built, without reading the filter controls again.
    ''' </summary>
    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        RedibujaTabla()
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        RedibujaTabla()
    End Sub

    Private Sub txtCliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            ' Down arrow moves the focus to the list and selects its first row, if any.
            If Tabla.Items.Count > 0 Then Tabla.Items.Item(0).Selected = True

        End If
    End Sub
    Private Sub txtNCliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items.Item(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Sets up the form without querying; the list is first loaded by Activated through Timer1.
    ''' </summary>
    Private Sub frmfacturas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bloqueo = True
        AplicarPermisos()
        txtCliente.Focus()
        Archivado = False
        Tabla.ListViewItemSorter = OrdenarFilas
        ' This raises chCliente_CheckedChanged, which shows the supplier box, but its Filtrar call
        ' returns at once because bloqueo is still True.
        chCliente.Checked = True

        bloqueo = False
    End Sub

    'Revisa los permisos a mostrar
    Public Sub AplicarPermisos()
        ' Each editing button is shown only when ValidarPermiso returns False for the read-only
        ' permission; btnDesarchivar is handled by VerArchivados instead.
        btnNuevo.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
        btnEliminar.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
        btnArchivar.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
        btnContabilidad.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
        btnCambioFecha.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
        btnVencimientos.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
        btnRenumerar.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        ' Any selection change enables the row buttons, including a change that leaves nothing
        ' selected; the actions check the selection count themselves.
        btnVer.Enabled = True
        btnEliminar.Enabled = True
        btnArchivar.Enabled = True
        btnDesarchivar.Enabled = True
        btnContabilidad.Enabled = True
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    Private Sub Tabla2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Ver()

    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F2 new, F3 view, Escape close, F5 delete. Each runs only when its
    ''' toolbar button is enabled and visible, so shortcuts follow permissions and selection state;
    ''' with Shift held, no key is handled.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim b As System.Windows.Forms.ToolStripButton = Nothing
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    b = btnNuevo
                    If b IsNot Nothing Then
                        If b.Enabled = True And b.Visible = True Then
                            Nuevo()
                        End If
                    End If
                    'ver.
                Case Keys.F3
                    b = btnVer
                    If b IsNot Nothing Then
                        If b.Enabled = True And b.Visible = True Then
                            Ver()
                        End If
                    End If
                    'Cerrar
                Case Keys.Escape
                    b = btnCerrar
                    If b IsNot Nothing Then
                        If b.Enabled = True And b.Visible = True Then
                            Me.Close()
                        End If
                    End If
                    'Eliminar
                Case Keys.F5
                    b = btnEliminar
                    If b IsNot Nothing Then
                        If b.Enabled = True And b.Visible = True Then
                            Eliminar(sender, e)
                        End If
                    End If
                ' Return is passed to SendEnter with no check on the buttons.
                Case Keys.Return
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub frmfacturas_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' The reload is left to Timer1_Tick so it runs after the activation has finished, not
        ' inside the event.
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Sorts by the clicked column through the shared sorter.
    ''' </summary>
    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        'ordenar el listview
        Call OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub


    Private Sub chTodosClientes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items.Item(0).Selected = True
        End If
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    ''' <summary>
    ''' Switches to the archived view and empties the list without querying; btnFiltrar is shown
    ''' because several filter handlers skip Filtrar in this view.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        ' Unarchiving follows the same read-only permission as the other editing buttons.
        btnDesarchivar.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Text = "Facturas de Compras Archivadas"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnContabilidad.Enabled = False
        btnFiltrar.Visible = True
    End Sub
    ''' <summary>
    ''' Switches back to the non-archived view and reloads straight away.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Text = "Facturas de Compras"
        btnNuevo.Enabled = True
        Tabla.Items.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnContabilidad.Enabled = False
        btnFiltrar.Visible = False
        Filtrar()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    ''' <summary>
    ''' Builds Filtro from the checked filter controls and redraws. Every text value has its single
    ''' quotes doubled before it goes into the SQL.
    ''' </summary>
    Private Sub Filtrar()
        Dim FiltroCliente, FiltroFechas, FiltroArchivado, FiltroCodigo, FiltroContabilizado, FiltroNFact, FiltroOrden As String
        ' During Load nothing is built or queried.
        If bloqueo = True Then
        Else
            If chCliente.Checked Then
                ' The supplier name is matched anywhere in the text, ignoring case and accents
                ' through the column collation.
                FiltroCliente = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtCliente.Text.Replace("'", "''") & "%'"
            Else
                FiltroCliente = ""
            End If

            ' The range runs from the start of dtDesde to 23:59:59 of dtHasta, so the whole last
            ' day is included.
            If chFechaInicio.Checked Then FiltroFechas = " AND FacturasProveedor.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' " Else FiltroFechas = ""

            If Archivado Then
                FiltroArchivado = " AND (FacturasProveedor.Archivado =1) "
            Else
                ' NULL counts as not archived, so invoices that were never archived or unarchived
                ' appear in the normal view.
                FiltroArchivado = " AND (FacturasProveedor.Archivado =0 OR FacturasProveedor.Archivado IS NULL) "
            End If

            If chCodigo.Checked Then FiltroCodigo = " AND FacturasProveedor.NFactura LIKE '%" & txtCodigo.Text.Replace("'", "''") & "%'" Else FiltroCodigo = ""

            If chFactProveedor.Checked Then FiltroNFact = " AND FacturasProveedor.FacturaProveedor LIKE '%" & txtFactProveedor.Text.Replace("'", "''") & "%'" Else FiltroNFact = ""

            If chContabilidad.Checked Then
                If opContabilizadas.Checked Then
                    ' NULL counts as 'False', so invoices never posted match "No contabilizadas".
                    ' With chContabilidad unchecked, this variable stays Nothing, which & joins as
                    ' an empty string.
                    FiltroContabilizado = " AND isNull(FacturasProveedor.Contabilizada,'False')='True'"
                Else
                    FiltroContabilizado = " AND isNull(FacturasProveedor.Contabilizada,'False')='False'"
                End If
            End If

            If chOrden.Checked Then FiltroOrden = " AND FacturasProveedor.Norden LIKE '%" & txtNOrden.Text.Replace("'", "''") & "%' " Else FiltroOrden = ""

            ' The parts are joined in a fixed order; each one starts with " AND ", so any of them
            ' may be empty.
            Filtro = FiltroNFact & FiltroFechas & FiltroArchivado & FiltroCliente & FiltroCodigo & FiltroContabilizado & FiltroOrden

            RedibujaTabla()
        End If

    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        ' In the archived view, date changes wait for btnFiltrar.
        If Not Archivado Then Filtrar()
    End Sub


    Private Sub dtHasta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged

        If Not Archivado Then Filtrar()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            txtCliente.Visible = True
            btnBuscar.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscar.Visible = False
        End If
        ' Filters only in the non-archived view; the archived view waits for btnFiltrar.
        If Not Archivado Then Filtrar()
    End Sub


    Private Sub chFechaInicio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked Then
            dtDesde.Visible = True
            dtHasta.Visible = True
            Label4.Visible = True
            Label2.Visible = True
            dtDesde.Focus()
        Else
            dtDesde.Visible = False
            dtHasta.Visible = False
            Label4.Visible = False
            Label2.Visible = False
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtCliente_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' This is the handler wired to txtCliente, so typing a supplier name refilters on each
    ''' keystroke in the non-archived view.
    ''' </summary>
    Private Sub txtNCliente_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' Picks a supplier with the search dialog and writes its name into txtCliente; setting the
    ''' text already raises the handler above, and Filtrar runs again here.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlgBuscar As New dlgBuscador
        dlgBuscar.Owner = Me
        dlgBuscar.TipoBuscador = 2
        dlgBuscar.Cargar = True
        dlgBuscar.ShowDialog()
        If Not dlgBuscar.Codigo = "" Then
            txtCliente.Text = dlgBuscar.Nombre
            If Not Archivado Then Filtrar()
        End If

    End Sub

    Private Sub txtCliente_KeyDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items.Item(0).Selected = True
        End If
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopped first so each activation gives a single reload.
        Timer1.Stop()
        Timer1.Enabled = False

        Filtrar()
        For I = 0 To Tabla.Items.Count - 1
            ' Every row with the remembered invoice number is selected and scrolled into view; the
            ' other rows are not deselected.
            If Tabla.Items(I).SubItems(1).Text = NFactura Then
                Tabla.Items(I).Selected = True
                Tabla.EnsureVisible(I)
            End If
        Next

    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick

    End Sub

    Private Sub frFiltro_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frFiltro.Enter

    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items.Item(0).Selected = True

        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Buscar()
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub


    Private Sub btnVencimientos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVencimientos.Click
        Vencimientos()
    End Sub

    Private Sub btnContabilidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContabilidad.Click
        Contabilidad()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioFecha.Click
        ' Changes the booking date (Fecha) and/or the invoice date (FechaFactura) of the selected
        ' invoices, as chosen in the dialog.
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        Dim dlgCambioFechas As New dlgCambioFechasFactProveedor
        dlgCambioFechas.Owner = Me
        dlgCambioFechas.ShowDialog()
        If dlgCambioFechas.ok Then
            If MsgBox("Se va a proceder a cambiar las fechas de las facturas seleccionadas, no se cambiará la fecha de contabilizacion de las facturas contabilizadas. ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each factura As ListViewItem In Tabla.SelectedItems()
                    ' The booking date is changed only on rows whose posted mark reads "No"; the
                    ' upper-case compare matches the "No" that RedibujaTabla writes.
                    If dlgCambioFechas.cambioFechaCont And factura.SubItems(0).Text.ToUpper = "NO" Then
                        EjecutaSQL("Update FacturasProveedor set Fecha='" & dlgCambioFechas.fechaContabilidad.ToShortDateString & "' Where NFactura='" & factura.SubItems(1).Text.Replace("'", "''") & "'")
                    End If
                    If dlgCambioFechas.cambioFechaFact Then
                        ' The invoice date is changed on every selected row, posted or not.
                        EjecutaSQL("Update FacturasProveedor set FechaFactura='" & dlgCambioFechas.fechaFactura.ToShortDateString & "' Where NFactura='" & factura.SubItems(1).Text.Replace("'", "''") & "'")
                    End If

                Next
            End If
            ' Reloads whenever the dialog returned ok, even if the user then answered No.
            Filtrar()
        End If
    End Sub

    ''' <summary>
    ''' Gives consecutive NumCont values, starting at the number from the dialog, to the selected
    ''' unposted invoices in selection order.
    ''' </summary>
    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenumerar.Click
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        Dim dlgRenumerar As New dlgRenumeracionNumCont
        dlgRenumerar.Owner = Me
        dlgRenumerar.ShowDialog()

        If Not dlgRenumerar.ok Then Exit Sub
        If MsgBox("Se va a proceder a renumerar el num. contable de las facturas seleccionadas empezando por " & dlgRenumerar.numInicial & ",no se cambiará el de las facturas ya contabilizadas. ¿Desea Continuar?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cont As Integer = 0
        For Each factura As ListViewItem In Tabla.SelectedItems()
            ' Posted rows are skipped without using a number; with a start of 100 and selected
            ' rows "No", "Sí", "No", the first gets 100, the second is unchanged and the third
            ' gets 101.
            If factura.SubItems(0).Text.ToUpper = "NO" Then
                ' + binds tighter than &, so the start and the counter are added before being
                ' joined into the SQL text.
                EjecutaSQL("Update FacturasProveedor set NumCont='" & dlgRenumerar.numInicial + cont & "' Where NFactura='" & factura.SubItems(1).Text.Replace("'", "''") & "'")
                cont += 1
            End If
        Next
        Filtrar()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirFacturas()
    End Sub

    ''' <summary>
    ''' Listado de las facturas que enseña la lista, con su base, IVA, total, lo pagado y lo
    ''' pendiente, en la vista previa. Lo pagado se cuenta como en RedibujaTabla.
    ''' </summary>
    Private Sub ImprimirFacturas()
        ' Prints the invoices of the last load, not a new query; before any load there is nothing
        ' to print.
        If FacturasListado Is Nothing Then Exit Sub
        Dim Ds As New DatosImp
        Dim Condiciones As String = IIf(Archivado, "Facturas de proveedor archivadas", "Facturas de proveedor") & vbCrLf
        ' Condiciones lists the active filters and is sent on every row, for the report header.
        If chCliente.Checked And txtCliente.Text <> "" Then Condiciones += "Proveedor : " & txtCliente.Text & vbCrLf
        If chFechaInicio.Checked Then Condiciones += "Fechas entre " & dtDesde.Value.ToShortDateString & " y " & dtHasta.Value.ToShortDateString & vbCrLf
        If chCodigo.Checked Then Condiciones += "Código : " & txtCodigo.Text & vbCrLf
        If chFactProveedor.Checked Then Condiciones += "Fact. proveedor : " & txtFactProveedor.Text & vbCrLf
        If chOrden.Checked Then Condiciones += "Orden : " & lbAsuntoOrden.Text & vbCrLf
        If chContabilidad.Checked Then Condiciones += IIf(opContabilizadas.Checked, "Contabilizadas", "No contabilizadas") & vbCrLf

        For Each Registro As DataRow In FacturasListado.Tables(0).Rows
            Dim Total As Double = ExtraeCampo(Registro("Total"), 0)
            Dim Pagado As Double = 0
            Dim Pago As DataRow = Nothing
            ' Paid amounts follow the same rule as RedibujaTabla: the sum of paid due dates, else
            ' the full total when Cobrada reads "Sí", else 0.
            If PagosListado.Tables(0).Rows.Count > 0 Then Pago = PagosListado.Tables(0).Rows.Find(ExtraeCampo(Registro("NFactura"), ""))
            If Pago IsNot Nothing Then
                Pagado = ExtraeCampo(Pago("Total"), 0)
            ElseIf ExtraeCampo(Registro("Cobrada"), "") = "Sí" Then
                ' With no paid due dates, an invoice marked "Sí" counts as fully paid, so its
                ' pending amount comes out as 0.
                Pagado = Total
            End If
            ' Pending is Total - Pagado; for a total of 200 with 80 paid it is 120. The row goes
            ' into the ListadoFacturasClientes table of DatosImp.
            Ds.ListadoFacturasClientes.AddListadoFacturasClientesRow(ExtraeCampo(Registro("NFactura"), ""), ExtraeCampo(Registro("Fecha"), Nothing), "", ExtraeCampo(Registro("Proveedor"), ""), ExtraeCampo(Registro("BaseImponible"), 0), "", ExtraeCampo(Registro("ImporteIva"), 0), Total, Condiciones, Pagado, Total - Pagado, "", ExtraeCampo(Registro("FacturaProveedor"), ""), "")
        Next

        Dim Listado As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Listado.SetDataSource(Ds)
        MostrarInforme(Listado, "Facturas de proveedor", False)
    End Sub

    Private Sub chContabilizadas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Filtrar()
    End Sub

    ''' <summary>
    ''' Shows or hides the order controls; only the non-archived view refilters straight away.
    ''' </summary>
    Private Sub chOrden_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chOrden.CheckedChanged
        If chOrden.Checked Then
            txtNOrden.Visible = True
            btnBuscarOrden.Visible = True
            lbAsuntoOrden.Visible = True
            txtNOrden.Focus()
        Else
            txtNOrden.Visible = False
            btnBuscarOrden.Visible = False
            lbAsuntoOrden.Visible = False
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtNOrden_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNOrden.KeyDown
        ' Enter with an empty box opens the order search dialog; with text, it fills in the first
        ' matching order or suborder.
        If e.KeyCode = Keys.Enter Then
            If txtNOrden.Text = "" Then
                Dim dlgBuscador As New dlgBuscadorOrdenes
                dlgBuscador.Owner = Me
                dlgBuscador.ShowDialog()
                If Not dlgBuscador.NOrden = "" Then
                    txtNOrden.Text = dlgBuscador.NOrden
                    lbAsuntoOrden.Text = dlgBuscador.Asunto
                    Filtrar()
                End If
            Else
                ' The match covers unarchived orders whose number starts with the text and
                ' unarchived suborders whose parent order number contains it; the first row found
                ' replaces the typed text and fills the subject label.
                Dim rs As DataSet
                ' ----- Uno con los SUBORDENES
                ConsultaSQL("SELECT Ordenes.NOrden, Ordenes.FechaEmision,Ordenes.Asunto FROM Ordenes WHERE (Ordenes.Archivado=0 OR Ordenes.Archivado IS NULL) AND Ordenes.NOrden LIKE '" & txtNOrden.Text.Replace("'", "''") & "%' " &
                            "UNION " &
                            " SELECT Subordenes.NSuborden AS NOrden, Subordenes.FechaEmision,Subordenes.Asunto FROM Subordenes INNER JOIN Ordenes ON Ordenes.NOrden = Subordenes.NOrden " &
                               "WHERE (Subordenes.Archivado=0 OR Subordenes.Archivado IS NULL) AND SubOrdenes.NOrden LIKE '%" & txtNOrden.Text.Replace("'", "''") & "%' ORDER BY Ordenes.NOrden", rs)
                If rs.Tables(0).Rows.Count > 0 Then
                    ' When nothing matches, the text and the list stay as they are.
                    txtNOrden.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("NOrden"), "")
                    lbAsuntoOrden.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Asunto"), "")
                    Filtrar()
                End If
            End If

        End If
    End Sub

    Private Sub txtNOrden_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNOrden.TextChanged
    End Sub

    Private Sub btnBuscarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim dlgBuscador As New dlgBuscadorOrdenes
        dlgBuscador.Owner = Me
        dlgBuscador.ShowDialog()
        ' An empty NOrden means the dialog was closed without choosing; the list is still
        ' refiltered below in the non-archived view.
        If Not dlgBuscador.NOrden = "" Then
            txtNOrden.Text = dlgBuscador.NOrden
            lbAsuntoOrden.Text = dlgBuscador.Asunto
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub chFactProveedor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFactProveedor.CheckedChanged
        If chFactProveedor.Checked Then
            txtFactProveedor.Visible = True
            txtFactProveedor.Focus()
        Else
            txtFactProveedor.Visible = False
        End If

        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtFactProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFactProveedor.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' Unlike most filter handlers, this one refilters in the archived view too.
    ''' </summary>
    Private Sub chContabilidad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chContabilidad.CheckedChanged
        If chContabilidad.Checked Then
            opContabilizadas.Visible = True
            opNoContabilizadas.Visible = True
        Else
            opContabilizadas.Visible = False
            opNoContabilizadas.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub opContabilizadas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opContabilizadas.CheckedChanged
        ' The two options form a pair, so this handler runs whenever the choice changes, and it
        ' refilters in either view.
        Filtrar()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Loads the chosen electronic invoice file with the Facturae loader; any exception ends in
        ' a generic message and leaves the list unchanged.
        If abrirFact.ShowDialog = DialogResult.OK Then
            Try
                Dim factura As New GarreTo.Facturae
                factura.CargaFactura(abrirFact.FileName)

            Catch ex As Exception
                MsgBox("Error cargando la factura seleccionada.", MsgBoxStyle.Information)
            End Try

        End If
    End Sub

#End Region

End Class
