' Backs the point-of-sale settings on the configuration form. It fills the TablaPubli list from
' the PubliVisor table, passes edited text boxes to FormatoTextBox with a format code, and shows,
' hides, enables or disables dependent panels and fields as check boxes and option buttons change.
' It also loads an image file chosen by the user and scales it to fit the Imagen picture box. The
' unscaled original is kept in the Imagen1 field, which the load and delete handlers release
' before replacing or clearing it.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports GestServicios.ModuloComun
Imports System.Xml.XPath
Imports System.Drawing.Printing
Imports System.ServiceProcess
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common

Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the query into a new DataSet and adds one list item per row, with Indice as the item
    ''' text and Linea1 and Linea2 as its two sub-items. Rows are added after whatever TablaPubli
    ''' already holds. NumeraTabla is called only when the query returned at least one row, so an
    ''' empty table leaves the list untouched.
    ''' </summary>
    Private Sub GeneraTablaVisor()
        Dim DRow As DataRow
        Dim oDit As ListViewItem
        Dim dsPubli As New DataSet
        ConsultaSQL("SELECT * FROM PubliVisor", dsPubli)

        If dsPubli.Tables(0).Rows.Count > 0 Then
            For Each DRow In dsPubli.Tables(0).Rows
                oDit = TablaPubli.Items.Add(ExtraeCampo(DRow("Indice"), ""))

                oDit.SubItems.Add(ExtraeCampo(DRow("Linea1"), ""))
                oDit.SubItems.Add(ExtraeCampo(DRow("Linea2"), ""))
            Next
            NumeraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Each display-text box passes itself to FormatoTextBox with format code 1. The fichador, line
    ''' and month boxes use the same code, while the benefit, closing-change and points fields use
    ''' 5.
    ''' </summary>
    Private Sub txtBorrarVisor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBorrarVisor1.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtBorrarVisor2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBorrarVisor2.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtBorrarVisor3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBorrarVisor3.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtBorrarVisor4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBorrarVisor4.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtBorrarVisor5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBorrarVisor5.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtBorrarVisor6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBorrarVisor6.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDemoVisor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDemoVisor1.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDemoVisor2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDemoVisor2.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDemoVisor3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDemoVisor3.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDemoVisor4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDemoVisor4.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDemoVisor5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDemoVisor5.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDemoVisor6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDemoVisor6.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' The same field serves as either an expense or a bank sub-account, so only its caption
    ''' changes with the option button.
    ''' </summary>
    Private Sub opGastosGasto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opGastosGasto.CheckedChanged
        If opGastosGasto.Checked = True Then
            lblTipoSubcuenta.Text = "Subcuenta de Gasto:"
        Else
            lblTipoSubcuenta.Text = "Subcuenta de Banco:"
        End If

    End Sub

    Private Sub txtBeneficio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBeneficio.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    ''' <summary>
    ''' The panel's visibility follows the check box in both directions, so unchecking hides it
    ''' again without clearing its contents.
    ''' </summary>
    Private Sub ckBeneficioDef_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckBeneficioDef.CheckedChanged
        If ckBeneficioDef.Checked = True Then
            PanelBeneficio.Visible = True
        Else
            PanelBeneficio.Visible = False
        End If

    End Sub

    Private Sub gbFichador_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The panel stays visible and only has its input switched on or off, unlike the benefit and
    ''' closing panels, which are hidden.
    ''' </summary>
    Private Sub ckFicharCambio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFicharCambio.CheckedChanged
        If ckFicharCambio.Checked = True Then
            PanelBloqueoFichador.Enabled = True
        Else
            PanelBloqueoFichador.Enabled = False
        End If

    End Sub

    Private Sub txtBloqFichador_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBloqFichador.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub ckLinea1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckLinea1.CheckedChanged
        If ckLinea1.Checked = True Then
            txtLin1a.Enabled = True
            txtLin1b.Enabled = True
            txtLin2a.Enabled = True
            txtLin2b.Enabled = True
        Else
            txtLin2a.Enabled = False
            txtLin2b.Enabled = False
            txtLin1a.Enabled = False
            txtLin1b.Enabled = False
        End If

    End Sub

    Private Sub txtLin2a_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLin2a.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtLin2b_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLin2b.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtLin1a_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLin1a.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtLin1b_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLin1b.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCambioCierre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCambioCierre.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    ''' <summary>
    ''' PanelSalidaCierre is shown only while the cash-to-zero option is checked.
    ''' </summary>
    Private Sub ckCajaaCero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCajaaCero.CheckedChanged
        If ckCajaaCero.Checked = True Then
            PanelSalidaCierre.Visible = True
        Else
            PanelSalidaCierre.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to txtNumLinFin.
    ''' </summary>
    Private Sub txtLineasFin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumLinFin.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Panel1 is shown only while the image option is checked.
    ''' </summary>
    Private Sub ckImagen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckImagen.CheckedChanged
        If ckImagen.Checked = True Then
            Panel1.Visible = True
        Else
            Panel1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen file into Imagen1 and puts a copy scaled to fit Imagen into the picture
    ''' box, keeping the aspect ratio.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If AbrirImagen.ShowDialog() = DialogResult.OK Then
            If AbrirImagen.FileName <> "" Then
                Try
                    Dim escala As Single
                    Dim imaBmpOut As Bitmap
                    Dim imBmp As Bitmap

                    ' The old displayed bitmap is detached from the picture box before it is
                    ' disposed, so the control never holds a disposed image. Imagen1 is released
                    ' too, because Image.FromFile keeps its file open until the image is disposed.
                    Dim imagenAnterior As Image = Imagen.Image
                    Imagen.Image = Nothing
                    If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
                    If Imagen1 IsNot Nothing Then Imagen1.Dispose()
                    Imagen1 = Nothing

                    Imagen1 = Image.FromFile(AbrirImagen.FileName)

                    ' The smaller of the two size ratios is used so the whole image fits. For
                    ' example, with a 200x100 box and an 800x200 image, the height ratio is 0.5
                    ' and the width ratio is 0.25. The test 0.5 < 0.25 fails, so escala is 0.25
                    ' and the output is 200x50.
                    If (Imagen.Height / Imagen1.Height) < (Imagen.Width / Imagen1.Width) Then
                        escala = Single.Parse(Imagen.Height / Imagen1.Height)
                    Else
                        escala = Single.Parse(Imagen.Width / Imagen1.Width)
                    End If

                    ' The original is copied into a new Bitmap, then drawn into an output bitmap
                    ' sized by escala, so the scaled image does not depend on Imagen1.
                    imBmp = New Bitmap(Imagen1)
                    imaBmpOut = New Bitmap(CInt(imBmp.Width * escala), CInt(imBmp.Height * escala))
                    Dim gr As Graphics = System.Drawing.Graphics.FromImage(imaBmpOut)
                    ' The destination rectangle is one pixel wider and taller than imaBmpOut, and
                    ' the extra pixel falls outside the bitmap.
                    gr.DrawImage(imBmp, 0, 0, imaBmpOut.Width + 1, imaBmpOut.Height + 1)
                    gr.Dispose()
                    imBmp.Dispose()

                    ' From here the picture box holds the scaled bitmap, while Imagen1 still holds
                    ' the unscaled original.
                    Imagen.Image = imaBmpOut
                    Imagen.Show()
                Catch ex As Exception
                    MsgBox("Error cargando la imagen seleccionada." & vbCrLf & _
                           "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
                    Imagen.Image = Nothing
                    If Imagen1 IsNot Nothing Then Imagen1.Dispose()
                    Imagen1 = Nothing
                End Try
                ' The dialog's file name is cleared whether the load succeeded or failed.
                AbrirImagen.FileName = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Releases both the original in Imagen1 and the scaled bitmap shown in Imagen. These are
    ''' separate objects, so each must be disposed.
    ''' </summary>
    Private Sub btnBorrarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarImagen.Click
        If Imagen1 IsNot Nothing Then Imagen1.Dispose()
        Imagen1 = Nothing
        Dim imagenAnterior As Image = Imagen.Image
        Imagen.Image = Nothing
        If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
    End Sub

    ''' <summary>
    ''' The points settings in pPuntos can be edited only while the points-by-quantity option is
    ''' checked.
    ''' </summary>
    Private Sub ckPuntosPorCantidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPuntosPorCantidad.CheckedChanged
        If ckPuntosPorCantidad.Checked = True Then
            pPuntos.Enabled = True
        Else
            pPuntos.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' These handlers pass the control by name rather than sender. Each one handles only that
    ''' control's event, so the two are the same object.
    ''' </summary>
    Private Sub txtPuntos1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPuntos1.TextChanged
        FormatoTextBox(txtPuntos1, 5)
    End Sub

    Private Sub txtCantidad1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad1.TextChanged
        FormatoTextBox(txtCantidad1, 5)
    End Sub

    Private Sub txtDescontarPorcentaje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescontarPorcentaje.TextChanged
        FormatoTextBox(txtDescontarPorcentaje, 5)
    End Sub

    Private Sub txtPuntosPorcentaje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPuntosPorcentaje.TextChanged
        FormatoTextBox(txtPuntosPorcentaje, 5)
    End Sub

    Private Sub txtMaximoPorcentaje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaximoPorcentaje.TextChanged
        FormatoTextBox(txtMaximoPorcentaje, 5)
    End Sub

    Private Sub txtDescontarCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescontarCantidad.TextChanged
        FormatoTextBox(txtDescontarCantidad, 5)
    End Sub


    Private Sub txtPuntosCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPuntosCantidad.TextChanged
        FormatoTextBox(txtPuntosCantidad, 5)
    End Sub

    Private Sub txtMaximoCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaximoCantidad.TextChanged
        FormatoTextBox(txtMaximoCantidad, 5)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to txtImporteMinimo.
    ''' </summary>
    Private Sub txtImporteMaximo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImporteMinimo.TextChanged
        FormatoTextBox(txtImporteMinimo, 5)
    End Sub

    ''' <summary>
    ''' Month count uses format code 1, unlike the neighbouring amount fields, which use 5.
    ''' </summary>
    Private Sub txtMesesCaducidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMesesCaducidad.TextChanged
        FormatoTextBox(txtMesesCaducidad, 1)
    End Sub

    ''' <summary>
    ''' Exactly one of pPorcentaje and pCantidad is enabled at any time.
    ''' </summary>
    Private Sub rbPorcentaje_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPorcentaje.CheckedChanged
        If rbPorcentaje.Checked = True Then
            pPorcentaje.Enabled = True
            pCantidad.Enabled = False
        Else
            pPorcentaje.Enabled = False
            pCantidad.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This handler also tests rbPorcentaje, not rbCantidad. Whichever option button raises the
    ''' event, the outcome depends only on rbPorcentaje and matches the handler above.
    ''' </summary>
    Private Sub rbCantidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCantidad.CheckedChanged
        If rbPorcentaje.Checked = True Then
            pPorcentaje.Enabled = True
            pCantidad.Enabled = False
        Else
            pPorcentaje.Enabled = False
            pCantidad.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' The month box can be edited only while expiry is checked, and its text is kept when it is
    ''' disabled.
    ''' </summary>
    Private Sub ckCaducidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCaducidad.CheckedChanged
        If ckCaducidad.Checked = True Then
            txtMesesCaducidad.Enabled = True
        Else
            txtMesesCaducidad.Enabled = False
        End If
    End Sub

End Class
