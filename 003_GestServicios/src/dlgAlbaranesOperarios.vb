''' <summary>
''' Dialog that lists the delivery notes (Albaranes) an operator logged hours on for one date, found
''' by joining HorasOperarios to Albaranes on the NOperario and Fecha fields the caller sets.
''' Redibuja rebuilds the columns and rows on load and on every activation, then colours each row by
''' its Validado flag. Opening a row through toolbar button 3, F3 or a double-click shows
''' frmDetalleAlbaran modally and stores the number in NAlbaran. After each refresh, Activated uses
''' that number to reselect and scroll to the same row.
''' </summary>
Public Class dlgAlbaranesOperarios
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' NOperario and Fecha must be set before the form loads, because Redibuja puts both into the
    ''' WHERE clause as quoted literals with any single quotes doubled.
    ''' </summary>
    Public NOperario As String
    Public Fecha As String
    ''' <summary>
    ''' Holds the last opened albarán so Activated can reselect it after reloading.
    ''' </summary>
    Dim NAlbaran As String
    Dim OrdenarFilas As New ListViewColumnSorter
    Private Sub Barra_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles Barra.ButtonClick
        ' Index 1 closes the dialog and index 3 opens the selected row; any other button does
        ' nothing.
        Select Case Barra.Buttons.IndexOf(e.Button)
            Case 1
                Me.Close()
            Case 3
                Abrir()
        End Select
    End Sub
    '*************************************************************************************
    ' ABRIR
    '*************************************************************************************
    Private Sub Abrir()
        If Tabla.SelectedItems.Count = 0 Then Exit Sub
        Dim Obj As New frmDetalleAlbaran
        NAlbaran = Tabla.SelectedItems(0).Text
        Obj.NAlbaran = Tabla.SelectedItems(0).Text
        ' Facturado is True when the fourth column (the invoice number) holds any text, so an
        ' empty value gives False.
        Obj.Facturado = IIf(Tabla.SelectedItems(0).SubItems(3).Text = "", False, True)
        Obj.ShowDialog()
        Obj.Dispose()
    End Sub
    Private Sub PintarValidados()
        Dim Datos As DataSet
        For Contador = 0 To Tabla.Items.Count - 1
            ' Runs one query per listed row. Each number comes from Albaranes through the join, so
            ' it has a matching record.
            ConsultaSQL("SELECT Validado FROM Albaranes WHERE NAlbaran='" & Replace(Tabla.Items(Contador).Text, "'", "''") & "'", Datos)
            ' Validated albaranes turn pale green and all others turn light pink.
            If ExtraeCampo(Datos.Tables(0).Rows(0).Item("Validado"), False) Then
                Tabla.Items(Contador).BackColor = System.Drawing.Color.PaleGreen
            Else
                Tabla.Items(Contador).BackColor = System.Drawing.Color.LightPink
            End If
        Next
    End Sub
    '*************************************************************************************
    ' Control del teclado por si se pulsa ESCAPE
    '*************************************************************************************
    Private Sub dlgAlbaranesRelacionados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Boton As System.Windows.Forms.ToolBarButton = Nothing
        ' Key presses made with Shift held are ignored.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
                Case Keys.F3
                    Abrir()
            End Select
        End If
    End Sub
    '*************************************************************************************
    ' Carga del formulario
    '*************************************************************************************
    Private Sub dlgAlbaranesRelacionados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Redibuja()
    End Sub
    Private Sub Redibuja()
        Dim Datos As DataSet
        ' The sorter is detached while the rows are refilled and is reattached at the end, which
        ' restores column sorting after the reload.
        Tabla.ListViewItemSorter = Nothing
        ConsultaSQL("SELECT DISTINCT Albaranes.NAlbaran,Albaranes.Fecha, Cliente,Albaranes.NFactura FROM HorasOperarios INNER JOIN Albaranes ON HorasOperarios.NAlbaran = Albaranes.NAlbaran WHERE HorasOperarios.NOperario='" & Replace(NOperario, "'", "''") & "' AND HorasOperarios.Fecha='" & Replace(Fecha, "'", "''") & "' ORDER BY Albaranes.NAlbaran", Datos)
        ' Clearing first stops repeated redraws from adding duplicate columns.
        Tabla.Columns.Clear()
        Tabla.Columns.Add("Nº Albarán", 85, HorizontalAlignment.Left)
        Tabla.Columns.Add("Fecha", 85, HorizontalAlignment.Left)
        Tabla.Columns.Add("Cliente", 450, HorizontalAlignment.Left)
        Tabla.Columns.Add("Nº Factura", 100, HorizontalAlignment.Left)
        ListaData(Datos, Tabla, 0, False)
        ' Must run after ListaData, because it walks the items that call has just added.
        PintarValidados()
        Tabla.ListViewItemSorter = OrdenarFilas
    End Sub
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub
    Private Sub chIncluir_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Redibuja()
    End Sub
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Abrir()
    End Sub
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        ' Any change in selection enables the view button.
        btnVer.Enabled = True
    End Sub
    Private Sub dlgAlbaranesRelacionados_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Reloading on each activation shows changes made in the detail dialog once it closes; the
        ' loop then reselects the row whose number matches NAlbaran.
        Redibuja()
        For Contador = 0 To Tabla.Items.Count - 1
            If Tabla.Items(Contador).Text = NAlbaran Then
                Tabla.Items(Contador).Selected = True
                Tabla.EnsureVisible(Contador)
            End If
        Next
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
    End Sub
End Class
