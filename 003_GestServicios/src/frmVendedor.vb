''' <summary>
''' Elección del vendedor del TPV entre los operarios de alta. Al aceptar deja el elegido en
''' CodVendedor y NomVendedor; al cancelar se quedan como estaban.
''' </summary>
Public Class frmVendedor

    ''' <summary>
    ''' Lists only operarios whose Baja is null or 0, ordered by code, and preselects the current
    ''' CodVendedor. If that code is not among them, the first row is selected instead.
    ''' </summary>
    Private Sub frmVendedor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Ds As DataSet
        ConsultaSQL("SELECT NOperario,Nombre FROM Operarios WHERE isnull(Baja,0)=0 ORDER BY NOperario", Ds)
        For Each Dr As DataRow In Ds.Tables(0).Rows
            Dim Item As ListViewItem = lstVendedores.Items.Add(ExtraeCampo(Dr("NOperario"), ""))
            Item.SubItems.Add(ExtraeCampo(Dr("Nombre"), ""))
            If Item.Text = CodVendedor Then Item.Selected = True
        Next
        If lstVendedores.SelectedItems.Count = 0 And lstVendedores.Items.Count > 0 Then lstVendedores.Items(0).Selected = True
        SetFocus2(lstVendedores)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Without a selection the form stays open, and CodVendedor and NomVendedor keep their old
        ' values.
        If lstVendedores.SelectedItems.Count = 0 Then
            MsgBox("Seleccione un vendedor", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        CodVendedor = lstVendedores.SelectedItems(0).Text
        NomVendedor = lstVendedores.SelectedItems(0).SubItems(1).Text
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-click accepts, just as clicking the Aceptar button does.
    ''' </summary>
    Private Sub lstVendedores_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVendedores.DoubleClick
        btnAceptar.PerformClick()
    End Sub

    ''' <summary>
    ''' Enter and Escape also go through the buttons, so they follow the same checks as clicking
    ''' them.
    ''' </summary>
    Private Sub frmVendedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : btnAceptar.PerformClick()
            Case Keys.Escape : btnCancelar.PerformClick()
        End Select
    End Sub
End Class
