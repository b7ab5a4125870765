''' <summary>
''' Dialog that lists a supplier's incoming delivery notes that have no invoice and are not
''' archived, optionally filtered by a date range and by a fragment of the note number. The caller
''' must set NProveedor (and NomProveedor for the title) before showing it, because both the load
''' and every refresh use them. Each filter change only restarts Timer1, and the tick rebuilds the
''' list, so a burst of typing or clicks leads to a single query once input pauses. Every row starts
''' checked. Add closes with OK and Close closes with Cancel.
''' </summary>
Public Class dlgBuscarAlbaranesProveedor

    Dim OrdenarFilas As New ListViewColumnSorter

    Public NProveedor As String
    Public NomProveedor As String

    Private Sub dlgBuscarAlbaranes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = NProveedor & " - " & NomProveedor
        RedibujaTabla()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        RedibujaTabla()
    End Sub

    Private Sub RedibujaTabla()

        Dim If1 As String
        Dim ds As New DataSet
        Dim dr As DataRow
        Dim li As ListViewItem

        If1 = ""

        If chFechaInicio.Checked = True Then
            ' The picker values are sent as dd/MM/yyyy text literals, and both ends of the range
            ' come from the two date pickers.
            If1 = If1 & " AND AlbaranesEntrada.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            If1 = If1 & ""
        End If

        ' A NULL Archivado counts as not archived, so only rows explicitly flagged as archived are
        ' excluded.
        If1 = If1 & " AND (AlbaranesEntrada.Archivado =0 OR AlbaranesEntrada.Archivado IS NULL) "


        If chCodigo.Checked = True Then
            ' Doubling single quotes keeps the literal closed, so a typed O'B becomes '%O''B%'.
            If1 = If1 & " AND AlbaranesEntrada.NAlbaran LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            If1 = If1 & ""
        End If

        ' The sorter is detached while the list is refilled and reattached at the end.
        Tabla.ListViewItemSorter = Nothing

        ' ISNULL(NFactura,'')='' treats NULL and empty invoice numbers alike, so only notes not
        ' yet on an invoice are listed.
        ConsultaSQL("SELECT AlbaranesEntrada.NAlbaran,AlbaranesEntrada.AlbaranProveedor,AlbaranesEntrada.Fecha FROM AlbaranesEntrada WHERE ISNULL(AlbaranesEntrada.NFactura,'') ='' AND AlbaranesEntrada.NProveedor ='" & Replace(NProveedor, "'", "''") & "'" & If1 & " ORDER BY AlbaranesEntrada.NAlbaran", ds)

        Tabla.Items.Clear()
        For Each dr In ds.Tables(0).Rows
            li = Tabla.Items.Add(ExtraeCampo(dr("NAlbaran"), ""))
            li.SubItems.Add(ExtraeCampo(dr("AlbaranProveedor"), ""))
            li.SubItems.Add(ExtraeCampo(dr("Fecha"), ""))
            ' Each row starts selected, so the user unticks the notes they do not want.
            li.Checked = True
            li = Nothing
        Next

        Tabla.ListViewItemSorter = OrdenarFilas
    End Sub


    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked = True Then
            PFechas.Visible = True
        Else
            PFechas.Visible = False
        End If
        IniciaTimer()
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked = True Then
            txtCodigo.Visible = True
        Else
            txtCodigo.Visible = False
        End If
        IniciaTimer()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Texto)
        IniciaTimer()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        IniciaTimer()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        IniciaTimer()
    End Sub

    ''' <summary>
    ''' Stopping before starting resets the countdown, so the tick fires one full interval after the
    ''' last change.
    ''' </summary>
    Private Sub IniciaTimer()
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
