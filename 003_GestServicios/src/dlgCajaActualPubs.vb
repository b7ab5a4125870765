''' <summary>
''' Lets the user choose between two cash drawers, "T" and "R", by clicking a label or pressing Up
''' (T) or Down (R). The choice is written straight to the shared ComunTPV.CajaActual. Each
''' selection sets the chosen label's Tag to True and the other's to False, paints the chosen label
''' in the highlight colour and the other white, and keeps Tag and colour in step. On load the form
''' reads CajaActual: only "R" selects the R label, and any other value, including an empty one,
''' selects T. Accept and Escape just close the form, so nothing is rolled back after a selection
''' has been stored.
''' </summary>
Public Class dlgCajaActualPubs

    Private Sub lblCajaT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCajaT.Click

        lblCajaT.Tag = True
        lblCajaR.Tag = False
        lblCajaT.BackColor = Color.FromArgb(&HFFFF0F0F)
        lblCajaR.BackColor = Color.FromArgb(&HFFFFFFFF)

        ComunTPV.CajaActual = "T"

    End Sub

    Private Sub lblCajaR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCajaR.Click

        lblCajaT.Tag = False
        lblCajaR.Tag = True
        lblCajaT.BackColor = Color.FromArgb(&HFFFFFFFF)
        lblCajaR.BackColor = Color.FromArgb(&HFFFF0F0F)

        ComunTPV.CajaActual = "R"

    End Sub

    Private Sub dlgCajaActualPubs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If ComunTPV.CajaActual = "R" Then
            lblCajaT.Tag = False
            lblCajaR.Tag = True
            lblCajaT.BackColor = Color.FromArgb(&HFFFFFFFF)
            lblCajaR.BackColor = Color.FromArgb(&HFFFF0F0F)
        Else
            lblCajaT.Tag = True
            lblCajaR.Tag = False
            lblCajaT.BackColor = Color.FromArgb(&HFFFF0F0F)
            lblCajaR.BackColor = Color.FromArgb(&HFFFFFFFF)
        End If


    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Me.Close()

    End Sub

    Private Sub dlgCajaActualPubs_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

        If e.KeyCode = Keys.Up Then
            lblCajaT.Tag = True
            lblCajaR.Tag = False
            lblCajaT.BackColor = Color.FromArgb(&HFFFF0F0F)
            lblCajaR.BackColor = Color.FromArgb(&HFFFFFFFF)
            ComunTPV.CajaActual = "T"
        End If

        If e.KeyCode = Keys.Down Then
            lblCajaT.Tag = False
            lblCajaR.Tag = True
            lblCajaT.BackColor = Color.FromArgb(&HFFFFFFFF)
            lblCajaR.BackColor = Color.FromArgb(&HFFFF0F0F)
            ComunTPV.CajaActual = "R"
        End If

    End Sub

End Class
