''' <summary>
''' Lets the user search active orders and suborders by number, subject and client name, and returns
''' the chosen one to the caller through public fields. Each change in one of the three filter boxes
''' reloads the list from the database through RedibujaTabla. Load does the first fill after copying
''' the preset Cliente into its filter. Accepting a row with the Aceptar button, a double click or
''' Enter on the list sets NOrden, Asunto and Ok = True and closes the dialog, so the caller reads
''' these fields after it ends. Other buttons open frmDetalleOrden to create an order or suborder
''' and then reload the list, or to view the chosen row.
''' </summary>
Public Class dlgBuscadorOrdenes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cliente and NCliente are inputs set by the caller before showing the dialog, while NOrden,
    ''' Asunto and Ok are the outputs read after it closes.
    ''' </summary>
    Public NOrden As String
    Public Asunto As String
    Public Ok As Boolean
    Public NCliente As String
    Public Cliente As String

    ''' <summary>
    ''' These hold the last clicked column and the flag (0 or 1) passed to ListViewItemComparer.
    ''' Both start at 0, so the very first click on column 0 takes the toggle branch and gives 1.
    ''' </summary>
    Private Columna As Integer
    Private Ordenacion As Integer

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' With no row selected the button does nothing and the dialog stays open.
        If Tabla.SelectedItems.Count > 0 Then
            Ok = True
            NOrden = Tabla.SelectedItems(0).Text
            ' Index 3 matches Asunto's place as the fourth field in both SELECT lists.
            Asunto = Tabla.SelectedItems(0).SubItems(3).Text
            Me.Close()
        End If
    End Sub

    Private Sub txtNOrden_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNOrden.TextChanged
        RedibujaTabla()
    End Sub

    Private Sub txtAsunto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAsunto.TextChanged
        RedibujaTabla()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so typed text stays inside the quoted LIKE pattern, e.g. ab'c
    ''' becomes '%ab''c%'.
    ''' </summary>
    Private Function TextoSQL(ByVal texto As String) As String
        Return Replace(texto, "'", "''")
    End Function

    Private Sub RedibujaTabla()
        ' The list is cleared first so each reload replaces the rows instead of appending to them.
        Tabla.Items.Clear()
        Dim dsDatos As DataSet = Nothing
        Dim oRow As DataRow
        ' A UNION of two queries: orders, and suborders shown with their NSuborden in the NOrden
        ' column. Both skip archived rows (Archivado 0 or NULL). For suborders the number filter
        ' matches the parent NOrden, so typing an order number lists that order and its suborders.
        ' Client names are compared with a case- and accent-insensitive collation, and an empty
        ' box gives '%%', which matches any non-null value.
        ConsultaSQL("SELECT Ordenes.NOrden, Ordenes.FechaEmision, Clientes.Nombre AS Cliente,Ordenes.Asunto " & _
            "FROM Ordenes INNER JOIN Clientes ON Ordenes.NCliente = Clientes.NCliente " & _
            "WHERE (Ordenes.Archivado=0 OR Ordenes.Archivado IS NULL) AND Ordenes.NOrden LIKE '%" & TextoSQL(txtNOrden.Text) & _
            "%' AND Asunto LIKE '%" & TextoSQL(txtAsunto.Text) & _
            "%' AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & TextoSQL(txtCliente.Text) & "%' UNION " & _
            " SELECT Subordenes.NSuborden AS NOrden, Subordenes.FechaEmision, Clientes.Nombre AS Cliente,Subordenes.Asunto " & _
            "FROM Subordenes INNER JOIN Ordenes ON Ordenes.NOrden = Subordenes.NOrden INNER JOIN Clientes ON Ordenes.NCliente = Clientes.NCliente " & _
            "WHERE (Subordenes.Archivado=0 OR Subordenes.Archivado IS NULL) AND SubOrdenes.NOrden LIKE '%" & TextoSQL(txtNOrden.Text) & _
            "%' AND Subordenes.Asunto LIKE '%" & TextoSQL(txtAsunto.Text) & _
            "%' AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & TextoSQL(txtCliente.Text) & "%' ORDER BY Ordenes.NOrden", dsDatos)

        ListaData(dsDatos, Tabla, 0, False)
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        NOrden = Tabla.SelectedItems(0).Text
        Asunto = Tabla.SelectedItems(0).SubItems(3).Text
        Ok = True
        Me.Close()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' Enter accepts here only when a row is selected. The form-level handler leaves Enter
        ' alone while Tabla is active.
        If e.KeyCode = Keys.Enter Then
            If Tabla.SelectedItems.Count > 0 Then
                NOrden = Tabla.SelectedItems(0).Text
                Asunto = Tabla.SelectedItems(0).SubItems(3).Text
                Ok = True
                Me.Close()
            End If
        End If
    End Sub
    Private Sub dlgBuscadorOrdenes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim oToolBarButton As ToolBarButton = Nothing


        ' Shifted keys are ignored. Escape closes without setting Ok, so Ok keeps whatever value
        ' it already had.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()

                Case Keys.Enter
                    If Me.ActiveControl.Name = "Tabla" Then
                        Exit Sub
                    End If
                    SendEnter(Me)

            End Select
        End If

    End Sub


    Private Sub txtNOrden_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNOrden.KeyDown
        ' The Down arrow moves from a filter box into the list and selects the first row, so Enter
        ' can accept it at once.
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub

    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub

    Private Sub txtAsunto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAsunto.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' A second click on the same column flips the flag between 0 and 1, while a click on a
        ' different column always starts at 0.
        If Columna = e.Column And Ordenacion = 1 Then
            Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 0)
            Ordenacion = 0
        ElseIf Columna = e.Column And Ordenacion = 0 Then
            Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 1)
            Ordenacion = 1
        Else
            Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 0)
            Ordenacion = 0
        End If

        Columna = e.Column
    End Sub

    Private Sub dlgBuscadorOrdenes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A preset client fills and locks the name filter, so only that client's orders are
        ' listed. An empty Cliente leaves the box editable.
        txtCliente.Text = Cliente
        If Cliente <> "" Then
            txtCliente.Enabled = False
        End If
        RedibujaTabla()
    End Sub

    Private Sub btnCrearOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearOrden.Click
        Dim frmDetalle As New frmDetalleOrden
        frmDetalle.Owner = Me.ParentForm
        frmDetalle.Suborden = False
        frmDetalle.MdiParent = Me.ParentForm
        frmDetalle.Cliente = Cliente
        frmDetalle.NCliente = NCliente
        ' ShowDialog blocks until the detail form closes, and the reload then shows any order
        ' created there.
        frmDetalle.ShowDialog()
        RedibujaTabla()
    End Sub

    Private Sub btnCrearSuborden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearSuborden.Click
        If Tabla.SelectedItems.Count > 0 Then
            ' Only rows whose code does not start with "S" (orders, not suborders) can take a
            ' suborder. Selecting a suborder or nothing shows the same message.
            If Mid(Tabla.SelectedItems(0).Text, 1, 1) <> "S" Then
                Dim frmDetalle As New frmDetalleOrden
                frmDetalle.NOrden = Trim(Tabla.SelectedItems(0).Text)
                NOrden = Tabla.SelectedItems(0).Text
                frmDetalle.Suborden = True
                frmDetalle.Owner = Me.ParentForm
                frmDetalle.MdiParent = Me.ParentForm
                frmDetalle.ShowDialog()
                RedibujaTabla()
            Else
                MsgBox("Debe elegir una orden sobre la que crear la suborden", MsgBoxStyle.Information)
            End If
        Else
            MsgBox("Debe elegir una orden sobre la que crear la suborden", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
    End Sub

    
    Private Sub btnNinguna_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Ok = True
        NOrden = ""
        Asunto = ""
        Me.Close()
    End Sub
    ''' <summary>
    ''' Cierra el buscador y abre en su pestaña la orden (o suborden) elegida, para verla, modificarla
    ''' o consultar sus resúmenes. El código de una suborden es "S" & NOrden & "/" & dos cifras.
    ''' </summary>
    Private Sub btnVerOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerOrden.Click
        If Tabla.SelectedItems.Count = 0 Then
            MsgBox("Debe elegir una orden", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim Codigo As String = Trim(Tabla.SelectedItems(0).Text)
        ' Ok is set to False so the caller treats this as no selection. Codigo is read before the
        ' dialog closes.
        Ok = False
        Me.Close()
        Dim frmDetalle As New frmDetalleOrden
        If Mid(Codigo, 1, 1) = "S" Then
            frmDetalle.Suborden = True
            frmDetalle.NSuborden = Codigo
            ' This strips the leading "S" and the trailing "/" plus two digits. For example,
            ' "S123/01" has length 7, so Mid from position 2 for 3 characters gives "123".
            frmDetalle.NOrden = Mid(Codigo, 2, Len(Codigo) - 4)
        Else
            frmDetalle.NOrden = Codigo
        End If
        frmDetalle.WindowState = FormWindowState.Maximized
        Principal.AbrirForm(frmDetalle, "Orden " & Codigo)
    End Sub

End Class
