Imports ModuloComun

Public Class dlgClausulas

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub dlgClausulas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dsClausulas As DataSet

        ' ConsultaSQL fills dsClausulas with every stored clause, and the loop below reads its
        ' first table.
        ConsultaSQL("SELECT Clausula FROM ClausulasPredefinidas", dsClausulas)

        ' Clearing first means the grid shows exactly the stored clauses, one grid row per
        ' database row, each filled through ExtraeCampo with "" as its second argument.
        dgClausulas.Rows.Clear()
        For Each dr As DataRow In dsClausulas.Tables(0).Rows
            Dim intInd As Integer = dgClausulas.Rows.Add
            dgClausulas.Rows(intInd).Cells(cClausulas.Name).Value = ExtraeCampo(dr("Clausula"), "")
        Next

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Saving replaces the whole table: every stored clause is deleted, then each grid row
        ' except the blank new-entry row is inserted again, so rows removed in the grid disappear
        ' from the database.
        EjecutaSQL("DELETE ClausulasPredefinidas")
        For Each dgr As DataGridViewRow In dgClausulas.Rows
            If Not dgr.IsNewRow Then
                ' Apostrophes become acute accents so the text cannot close the quoted SQL literal
                ' early, e.g. l'obra is stored as l´obra.
                EjecutaSQL("INSERT INTO ClausulasPredefinidas (Clausula) VALUES ('" & Replace(dgr.Cells(cClausulas.Name).Value, "'", "´") & "')")
            End If
        Next
        Me.Close()
    End Sub
End Class
