''' <summary>
''' Modal dialog that lists the serial numbers of one article for a delivery note, invoice or
''' ticket. The caller fills the public fields and the numerosSerie table before showing it, and
''' reads ok afterwards. On load, tipoDocumento picks the caption and whether the search panel is
''' shown, and CargaNumeros copies the table into the grid. Further rows can come from the search
''' dialog. The warranty column gets a text-change handler only while it is being edited. Accept
''' closes with ok set only if no row carries an error text.
''' </summary>
Public Class dlgNumerosSerie
    Public codigo, NArticulo, Referencia, Nombre As String
    Public tipoDocumento As Integer
    Dim TextodgConceptos As DataGridViewTextBoxEditingControl
    Public numerosSerie As DataTable
    Public ok As Boolean
    Private Sub dlgNumerosSerie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Types 1, 3 and 4 show the search panel and turn off the blank new row. Types 0 and 2
        ' hide the panel, but CargaNumeros still re-enables the blank row for them at the end.
        Select Case tipoDocumento
            Case 0 'Solo Lectura Albaranes
                pBuscar.Visible = False
                Label1.Text = "Nº Albarán:"
            Case 1 'Albaranes
                pBuscar.Visible = True
                Me.dgConceptos.AllowUserToAddRows = False
                Label1.Text = "Nº Albarán:"
            Case 2 'Solo Lectura Facturas
                pBuscar.Visible = False
                Label1.Text = "Nº Factura:"
            Case 3 'Facturas
                pBuscar.Visible = True
                Me.dgConceptos.AllowUserToAddRows = False
                Label1.Text = "Nº Factura:"
            Case 4 'Tickets
                pBuscar.Visible = True
                Me.dgConceptos.AllowUserToAddRows = False
                Label1.Text = "Nº Ticket:"
        End Select

        lbCodigo.Text = codigo
        lbReferencia.Tag = NArticulo
        lbReferencia.Text = Referencia
        lbArticulo.Text = Nombre

        CargaNumeros()

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from numerosSerie, one grid row per table row, in table order. An empty
    ''' table leaves the grid empty.
    ''' </summary>
    Private Sub CargaNumeros()
        Dim fila As DataRow

        ' The blank new row is turned off first, so Rows.Count - 1 always points at the row just
        ' added rather than at the trailing placeholder.
        Me.dgConceptos.AllowUserToAddRows = False
        Me.dgConceptos.Rows.Clear()

        For Each fila In numerosSerie.Rows

            Me.dgConceptos.Rows.Add()
            ' The second argument to ExtraeCampo matches each column's kind: empty text for text
            ' columns, 0 for the warranty months.
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cNumSerie.Name).Value = ExtraeCampo(fila("NumSerie"), "")
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cGarantia.Name).Value = ExtraeCampo(fila("MesesGarantia"), 0)
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cComentario.Name).Value = ExtraeCampo(fila("Comentario"), "")
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cNAlbaranS.Name).Value = ExtraeCampo(fila("NAlbaranSalida"), "")
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cNAlbaranE.Name).Value = ExtraeCampo(fila("NAlbaranEntrada"), "")
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cNFacturaS.Name).Value = ExtraeCampo(fila("NFacturaSalida"), "")
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cNFacturaE.Name).Value = ExtraeCampo(fila("NFacturaEntrada"), "")
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cTicket.Name).Value = ExtraeCampo(fila("NTicket"), "")

        Next

        ' Only types 0 and 2 end with the blank new row enabled, so only they let the user type
        ' rows by hand.
        If tipoDocumento = 1 Or tipoDocumento = 3 Or tipoDocumento = 4 Then
        Else
            Me.dgConceptos.AllowUserToAddRows = True
        End If

    End Sub
    ''' <summary>
    ''' Closes without touching ok, so the caller sees whatever ok already held, False unless it was
    ''' set earlier.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Relies on the ErrorText left by RowValidating. The blank new row is skipped because it
        ' is never a real entry.
        For Each fila As DataGridViewRow In Me.dgConceptos.Rows
            If fila.IsNewRow Then Continue For
            If fila.ErrorText <> "" Then
                MsgBox("Hay errores en alguna fila, no se puede continuar.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Next
        ok = True
        Me.Close()
    End Sub
    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick
    End Sub
    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        If TextodgConceptos Is Nothing Then
        Else
            ' Detaches the handler added in EditingControlShowing. Without this, each new edit of
            ' a warranty cell would attach one more handler to the reused editing control.
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
        End If

    End Sub
    Private Sub TextodgNumeroConceptos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub
    ''' <summary>
    ''' Only warranty cells get the editing hook. The column comes from the first selected cell,
    ''' which is the cell being edited.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        If Me.dgConceptos.SelectedCells.Count > 0 Then
            Select Case Me.dgConceptos.Columns(Me.dgConceptos.SelectedCells(0).ColumnIndex).Name
                Case Me.cGarantia.Name
                    TextodgConceptos = e.Control
                    ' Autocomplete is switched off so suggestions do not feed into the text that
                    ' FormatoTextBox handles on each change.
                    TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged

                Case Else
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Opens the serial number search for the same article. If the user confirms, the row selected
    ''' there is copied column by column into a new row here.
    ''' </summary>
    Private Sub btnBuscarArticulos1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos1.Click
        Dim NumSerieAux As New dlgBuscadorNumsSerie
        NumSerieAux.Owner = Me

        NumSerieAux.NArticulo = NArticulo
        NumSerieAux.Referencia = Referencia
        NumSerieAux.Nombre = Nombre
        NumSerieAux.buscando = True
        NumSerieAux.ShowDialog()

        If NumSerieAux.ok = True Then
            ' Same reason as in CargaNumeros: the placeholder row must be off while the new row is
            ' appended and indexed by Rows.Count - 1.
            Me.dgConceptos.AllowUserToAddRows = False
            Me.dgConceptos.Rows.Add()
            ' Reads the first selected row of the search grid, so the search dialog must leave a
            ' row selected whenever it returns ok.
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cNumSerie.Name).Value = NumSerieAux.dgConceptos.SelectedRows(0).Cells(NumSerieAux.cNumSerie.Name).Value
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cGarantia.Name).Value = NumSerieAux.dgConceptos.SelectedRows(0).Cells(NumSerieAux.cGarantia.Name).Value
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cComentario.Name).Value = NumSerieAux.dgConceptos.SelectedRows(0).Cells(NumSerieAux.cComentario.Name).Value
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cNAlbaranS.Name).Value = NumSerieAux.dgConceptos.SelectedRows(0).Cells(NumSerieAux.cNAlbaranS.Name).Value
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cNAlbaranE.Name).Value = NumSerieAux.dgConceptos.SelectedRows(0).Cells(NumSerieAux.cNAlbaranE.Name).Value
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cNFacturaS.Name).Value = NumSerieAux.dgConceptos.SelectedRows(0).Cells(NumSerieAux.cNFacturaS.Name).Value
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cNFacturaE.Name).Value = NumSerieAux.dgConceptos.SelectedRows(0).Cells(NumSerieAux.cNFacturaE.Name).Value
            Me.dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(Me.cTicket.Name).Value = NumSerieAux.dgConceptos.SelectedRows(0).Cells(NumSerieAux.cTicket.Name).Value

            If tipoDocumento = 1 Or tipoDocumento = 3 Or tipoDocumento = 4 Then
            Else
                Me.dgConceptos.AllowUserToAddRows = True
            End If
        End If
        ' The dialog is disposed only after its grid values have been copied, because they are
        ' read from its controls.
        NumSerieAux.Dispose()

    End Sub
    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint
    End Sub
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
    End Sub
    ''' <summary>
    ''' A row is marked invalid when its serial number or its warranty is empty. The warranty check
    ''' runs second, so when both are empty only the warranty message remains.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating

        If CStr(Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cNumSerie.Name).Value) = "" Then
            Me.dgConceptos.Rows(e.RowIndex).ErrorText = "Debe indicar un numero de serie valido."
        Else
            Me.dgConceptos.Rows(e.RowIndex).ErrorText = ""
        End If

        If CStr(Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cGarantia.Name).Value) = "" Then
            Me.dgConceptos.Rows(e.RowIndex).ErrorText = "Debe indicar los meses de garantía de este numero de serie."
        End If

    End Sub
End Class
