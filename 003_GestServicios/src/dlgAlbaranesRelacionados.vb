''' <summary>
''' Lists the delivery notes in the Albaranes table that belong to order NOrden and lets the user
''' open any of them in detail. The caller sets the public fields before showing the dialog. Load
''' copies them into the controls and calls Redibuja. Redibuja picks one of several queries from
''' Tipo and the checkbox, rebuilds the columns, fills Tabla and colours each row by its Validado
''' flag. Activated runs Redibuja again each time the form regains focus, so a list refreshed after
''' a detail dialog closes still shows the note that was last opened as selected.
''' </summary>
Public Class dlgAlbaranesRelacionados
    ''' <summary>
    ''' Filter values for the query; a NOrden whose first character is "S" is treated as a
    ''' sub-order.
    ''' </summary>
    Public NOrden, Referencia, Descripcion As String
    ''' <summary>
    ''' 0 lists every note of the order; 1 and 2 also filter on Referencia and Descripcion; any
    ''' other value leaves the list as it was.
    ''' </summary>
    Public Tipo As Integer
    ''' <summary>
    ''' Initial state of chIncluir, which decides whether the order's sub-orders are included.
    ''' </summary>
    Public Incluir As Boolean
    ''' <summary>
    ''' Number of the note last opened by Abrir, used by Activated to reselect it after the list is
    ''' rebuilt.
    ''' </summary>
    Dim NAlbaran As String
    ''' <summary>
    ''' Shared sorter, detached while Redibuja refills the list and attached again afterwards.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, e.g. A'1 becomes A''1.
    ''' </summary>
    Private Function SqlTexto(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

    Private Sub Barra_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles Barra.ButtonClick

        ' Buttons are matched by their position in the toolbar, so reordering them changes which
        ' action runs.
        Select Case Barra.Buttons.IndexOf(e.Button)

            Case 1 'Cerrar
                Me.Close()

            Case 3 'Ver
                Abrir()

        End Select
    End Sub
    Private Sub Abrir()
        ' With no row selected there is nothing to open.
        If Tabla.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim oDeta As New frmDetalleAlbaran
        ' Remembered before the modal dialog so Activated can reselect this row once the list is
        ' reloaded.
        NAlbaran = Tabla.SelectedItems(0).Text
        oDeta.NAlbaran = Tabla.SelectedItems(0).Text
        ' Column 3 is Nº Factura; a non-empty invoice number marks the note as invoiced.
        oDeta.Facturado = IIf(Tabla.SelectedItems(0).SubItems(3).Text = "", False, True)
        ' Blocks until the detail form closes; the dialog is then reactivated and Activated
        ' reloads the list.
        oDeta.ShowDialog()
    End Sub
    ''' <summary>
    ''' Runs one query per listed row and reads Rows(0) directly, so every listed number must exist
    ''' in Albaranes; validated notes are shown in green, all others in pink.
    ''' </summary>
    Private Sub PintarValidados()
        Dim rds As DataSet
        Dim i As Integer
        For i = 0 To Tabla.Items.Count - 1
            ConsultaSQL("SELECT Validado FROM Albaranes WHERE NAlbaran='" & SqlTexto(Tabla.Items(i).Text) & "'", rds)
            If ExtraeCampo(rds.Tables(0).Rows(0)("Validado"), False) Then
                Tabla.Items(i).BackColor = Color.PaleGreen
            Else
                Tabla.Items(i).BackColor = Color.LightPink
            End If
        Next
    End Sub
    Private Sub dlgAlbaranesRelacionados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Ctrl As System.Windows.Forms.ToolBarButton = Nothing
        ' Escape closes and F3 opens the selected note, but only when Shift is not held.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
                Case Keys.F3
                    Abrir()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Setting chIncluir.Checked here raises CheckedChanged when the value changes, which calls
    ''' Redibuja before the explicit call below.
    ''' </summary>
    Private Sub dlgAlbaranesRelacionados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbNOrden.Text = NOrden
        chIncluir.Checked = Incluir
        ' The checkbox is hidden for filtered lists, but its checked state is still used by
        ' Redibuja.
        If Tipo <> 0 Then
            chIncluir.Visible = False
        End If
        'En el caso de que sea una suborden se va a quitar el botón de incluir subórdenes porque 
        'no se puede incluir más
        If Mid(NOrden, 1, 1) = "S" Then
            chIncluir.Visible = False
        End If
        Redibuja()
    End Sub
    Private Sub Redibuja()
        Dim rds As DataSet
        ' Detached so the rows keep the query's ORDER BY NAlbaran while ListaData adds them.
        Tabla.ListViewItemSorter = Nothing
        If Tipo = 0 Then  'Buscar en orden o accesorios
            If chIncluir.Checked Then
                ' The order and its sub-orders ("S" + order + "/" + two digits) are included.
                ConsultaSQL("SELECT DISTINCT Albaranes.NAlbaran,Albaranes.Fecha, Cliente, Albaranes.NFactura FROM Albaranes WHERE (NOrden = '" & SqlTexto(NOrden) & "' OR NOrden LIKE 'S" & SqlTexto(NOrden) & "/%') ORDER BY NAlbaran", rds)
                ' The columns are rebuilt on every redraw; Abrir relies on Nº Factura being the
                ' fourth column.
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Nº Albarán", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 450, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nº Factura", 100, HorizontalAlignment.Left)
                ListaData(rds, Tabla, 0, False)
                ' Must run after ListaData, since it walks the rows just added.
                PintarValidados()
            Else
                ConsultaSQL("SELECT DISTINCT Albaranes.NAlbaran,Albaranes.Fecha, Cliente,Albaranes.NFactura FROM Albaranes WHERE NOrden='" & SqlTexto(NOrden) & "' ORDER BY NAlbaran", rds)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Nº Albarán", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 450, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nº Factura", 100, HorizontalAlignment.Left)
                ListaData(rds, Tabla, 0, False)
                PintarValidados()
            End If
        ElseIf Tipo = 1 Then   'Buscar en desplazamientos
            If chIncluir.Checked Then
                ConsultaSQL("SELECT DISTINCT Albaranes.NAlbaran, Albaranes.Fecha, Albaranes.Cliente, Albaranes.NFactura " & _
                            "FROM Albaranes LEFT OUTER JOIN DetalleAlbaran2 ON Albaranes.NAlbaran = DetalleAlbaran2.NAlbaran LEFT OUTER JOIN " & _
                            "DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran WHERE (NOrden = '" & SqlTexto(NOrden) & "' OR NOrden LIKE 'S" & SqlTexto(NOrden) & "/%') AND ((DetalleAlbaran.Referencia='" & SqlTexto(Referencia) & "' AND " & _
                            "DetalleAlbaran.Concepto='" & SqlTexto(Descripcion) & "') OR (DetalleAlbaran2.Referencia='" & SqlTexto(Referencia) & "' AND DetalleAlbaran2.Operario='" & SqlTexto(Descripcion) & "')) ORDER BY Albaranes.NAlbaran", rds)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Nº Albarán", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 450, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nº Factura", 100, HorizontalAlignment.Left)
                ListaData(rds, Tabla, 0, False)
                PintarValidados()
            Else
                ConsultaSQL("SELECT DISTINCT Albaranes.NAlbaran, Albaranes.Fecha, Albaranes.Cliente, Albaranes.NFactura " & _
                                   "FROM Albaranes LEFT OUTER JOIN DetalleAlbaran2 ON Albaranes.NAlbaran = DetalleAlbaran2.NAlbaran LEFT OUTER JOIN " & _
                                   "DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran WHERE NOrden = '" & SqlTexto(NOrden) & "' AND ((DetalleAlbaran.Referencia='" & SqlTexto(Referencia) & "' AND " & _
                                   "DetalleAlbaran.Concepto='" & SqlTexto(Descripcion) & "') OR (DetalleAlbaran2.Referencia='" & SqlTexto(Referencia) & "' AND DetalleAlbaran2.Operario='" & SqlTexto(Descripcion) & "')) ORDER BY Albaranes.NAlbaran", rds)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Nº Albarán", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 450, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nº Factura", 100, HorizontalAlignment.Left)
                ListaData(rds, Tabla, 0, False)
                PintarValidados()
            End If
        ElseIf Tipo = 2 Then  ' Buscar en accesorios
            If chIncluir.Checked Then
                ConsultaSQL("SELECT DISTINCT Albaranes.NAlbaran, Albaranes.Fecha, Albaranes.Cliente, Albaranes.NFactura " & _
                            "FROM Albaranes LEFT OUTER JOIN DetalleAlbaran2 ON Albaranes.NAlbaran = DetalleAlbaran2.NAlbaran LEFT OUTER JOIN " & _
                            "DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran WHERE (NOrden = '" & SqlTexto(NOrden) & "' OR NOrden LIKE 'S" & SqlTexto(NOrden) & "/%') AND ((DetalleAlbaran.Referencia='" & SqlTexto(Referencia) & "' AND " & _
                            "DetalleAlbaran.Concepto='" & SqlTexto(Descripcion) & "') OR (DetalleAlbaran2.Referencia='" & SqlTexto(Referencia) & "' AND DetalleAlbaran2.Operario='" & SqlTexto(Descripcion) & "')) ORDER BY Albaranes.NAlbaran", rds)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Nº Albarán", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 450, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nº Factura", 100, HorizontalAlignment.Left)
                ListaData(rds, Tabla, 0, False)
                PintarValidados()
            Else
                ConsultaSQL("SELECT DISTINCT Albaranes.NAlbaran, Albaranes.Fecha, Albaranes.Cliente, Albaranes.NFactura " & _
                            "FROM Albaranes LEFT OUTER JOIN DetalleAlbaran2 ON Albaranes.NAlbaran = DetalleAlbaran2.NAlbaran LEFT OUTER JOIN " & _
                            "DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran WHERE NOrden = '" & SqlTexto(NOrden) & "' AND ((DetalleAlbaran.Referencia='" & SqlTexto(Referencia) & "' AND " & _
                            "DetalleAlbaran.Concepto='" & SqlTexto(Descripcion) & "') OR (DetalleAlbaran2.Referencia='" & SqlTexto(Referencia) & "' AND DetalleAlbaran2.Operario='" & SqlTexto(Descripcion) & "')) ORDER BY Albaranes.NAlbaran", rds)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Nº Albarán", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 85, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 450, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nº Factura", 100, HorizontalAlignment.Left)
                ListaData(rds, Tabla, 0, False)
                PintarValidados()
            End If
        End If
        ' Reattaching the sorter keeps whatever column and direction OrdenarFilas last held.
        Tabla.ListViewItemSorter = OrdenarFilas

    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick

        ' Passes the clicked column and the shared sorter, so the chosen order survives later
        ' redraws.
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub chIncluir_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chIncluir.CheckedChanged
        ' Toggling inclusion of sub-orders reloads the list with the other query.
        Redibuja()
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Abrir()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        ' Enabled on any selection change and never disabled again here; Abrir itself guards
        ' against an empty selection.
        btnVer.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on first display and again whenever the form regains focus, such as after a detail
    ''' dialog closes, so the list always reflects current data.
    ''' </summary>
    Private Sub dlgAlbaranesRelacionados_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim i As Integer
        Redibuja()
        For i = 0 To Tabla.Items.Count - 1
            ' Reselects the last opened note and scrolls it into view.
            If Tabla.Items(i).Text = NAlbaran Then
                Tabla.Items(i).Selected = True
                Tabla.EnsureVisible(i)
            End If
        Next
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown

    End Sub
End Class
