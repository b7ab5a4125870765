' Fills the configuration form when it loads. Most controls are set from properties of Ticket, and
' the rest come from the ConfPuntosPorCantidad and configuracionTPV tables, queried through
' ConsultaSQL. Each database value passes through ExtraeCampo with a fallback given in that call.
' The stored picture is decoded only if the first configuracionTPV row has one, by CargarImagen,
' which keeps the full-size image in Imagen1 and shows a scaled copy in Imagen. GeneraTablaVisor
' runs last, after every control has its value.
Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form


    Private Sub frmConfiguracion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' x is reused as the row variable of both table loops below.
        Dim x As DataRow

        CambiarEstilo(Me)

        chVenta.Checked = Ticket.VentanaVenta
        chTicket.Checked = Ticket.Ticket
        chVendedor.Checked = Ticket.Vendedor
        chCajon.Checked = Ticket.Cajon
        chCortar.Checked = Ticket.Cortador
        chFechaHora.Checked = Ticket.FechaHora
        ckDetalle.Checked = Ticket.Detallado


        txtCajon1.Text = Ticket.CodCajon1
        txtCajon2.Text = Ticket.CodCajon2
        txtCajon3.Text = Ticket.CodCajon3
        txtCajon4.Text = Ticket.CodCajon4
        txtCajon5.Text = Ticket.CodCajon5
        txtCajon6.Text = Ticket.CodCajon6
        txtCajon7.Text = Ticket.CodCajon7
        txtCajon8.Text = Ticket.CodCajon8
        txtCajon9.Text = Ticket.CodCajon9
        txtCajon10.Text = Ticket.CodCajon10

        txtCortar1.Text = Ticket.Corta1
        txtCortar2.Text = Ticket.Corta2
        txtCortar3.Text = Ticket.Corta3
        txtCortar4.Text = Ticket.Corta4

        txtCabLin1.Text = Ticket.CabLin1
        txtCabLin2.Text = Ticket.CabLin2
        txtCabLin3.Text = Ticket.CabLin3
        txtCabLin4.Text = Ticket.CabLin4
        txtCabLin5.Text = Ticket.CabLin5
        txtCabLin6.Text = Ticket.CabLin6
        txtCabLin7.Text = Ticket.CabLin7

        txtDespedida.Text = Ticket.Despedida
        txtPublicidad.Text = Ticket.Publicidad

        ckPrecioAutomatico.Checked = rellenarAutoPrecioVenta

        'Parte del visor
        ckVisor.Checked = Ticket.Visor
        txtBorrarVisor1.Text = Ticket.BorrarVisor1
        txtBorrarVisor2.Text = Ticket.BorrarVisor2
        txtBorrarVisor3.Text = Ticket.BorrarVisor3
        txtBorrarVisor4.Text = Ticket.BorrarVisor4
        txtBorrarVisor5.Text = Ticket.BorrarVisor5
        txtBorrarVisor6.Text = Ticket.BorrarVisor6
        'Demo del visor
        ckDemoVisor.Checked = Ticket.MostrarDemoVisor
        txtDemoVisor1.Text = Ticket.DemoVisor1
        txtDemoVisor2.Text = Ticket.DemoVisor2
        txtDemoVisor3.Text = Ticket.DemoVisor3
        txtDemoVisor4.Text = Ticket.DemoVisor4
        txtDemoVisor5.Text = Ticket.DemoVisor5
        txtDemoVisor6.Text = Ticket.DemoVisor6

        ' FindStringExact returns -1 when the stored port text matches no item, which leaves the
        ' combo with no selection.
        cmbPuerto.SelectedIndex = cmbPuerto.FindStringExact(Ticket.PuertoVisor)

        'Otras caracteristicas
        ckLinea1.Checked = Ticket.Lin1Visor

        txtLin1a.Text = Ticket.Lin1VisorA
        txtLin1b.Text = Ticket.Lin1VisorB
        txtLin2a.Text = Ticket.Lin2VisorA
        txtLin2b.Text = Ticket.Lin2VisorB

        ckImagen.Checked = Ticket.verImagen
        txtNumLinFin.Text = Ticket.LinFin
        ckPuntosPorCantidad.Checked = Ticket.PuntosPorCantidad

        ' One DataSet is reused for the image check and both settings queries, and each block
        ' reads only Tables(0).
        Dim rsConfP As DataSet = New DataSet
        'recoger la imagen
        ConsultaSQL("Select imagen from configuracionTPV", rsConfP)
        ' The picture is loaded only when a first row exists and its imagen value, read with a
        ' Nothing fallback, is not Nothing; CargarImagen queries the table again on its own.
        If rsConfP.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(rsConfP.Tables(0).Rows(0).Item(0), Nothing) IsNot Nothing Then
                CargarImagen()
            End If
        End If

        ckCajaaCero.Checked = Ticket.CajaACeroCierre
        txtCambioCierre.Text = Ticket.CambioCierre
        ckPantallaCambio.Checked = Ticket.PantallaCambioCierre

        'Puntos por cantidad
        ConsultaSQL("SELECT * FROM ConfPuntosPorCantidad", rsConfP)
        If rsConfP.Tables(0).Rows.Count > 0 Then
            ' Every row writes to the same controls, so with several rows the last one decides
            ' what is shown.
            For Each x In rsConfP.Tables(0).Rows
                txtPuntos1.Text = ExtraeCampo(x("Puntos"), "0")
                txtCantidad1.Text = ExtraeCampo(x("Cantidad"), "0")
                txtDescontarPorcentaje.Text = ExtraeCampo(x("DescontarPorcentaje"), "0")
                txtPuntosPorcentaje.Text = ExtraeCampo(x("PuntosPorcentaje"), "0")
                txtMaximoPorcentaje.Text = ExtraeCampo(x("MaximoPOrcentaje"), "0")
                txtDescontarCantidad.Text = ExtraeCampo(x("DescontarCantidad"), "0")
                txtPuntosCantidad.Text = ExtraeCampo(x("PuntosCantidad"), "0")
                txtMaximoCantidad.Text = ExtraeCampo(x("MaximoCantidad"), "0")
                ' Both radio buttons come from UsarPorPorcentaje; with a fallback of True, a
                ' missing value selects percentage mode and clears quantity mode.
                rbPorcentaje.Checked = ExtraeCampo(x("UsarPorPorcentaje"), True)
                rbCantidad.Checked = Not (ExtraeCampo(x("UsarPorPorcentaje"), True))
                txtImporteMinimo.Text = ExtraeCampo(x("MinTicket"), "0")
                ckCaducidad.Checked = ExtraeCampo(x("Caducidad"), False)
                txtMesesCaducidad.Text = ExtraeCampo(x("MesesCaducidad"), "0")
            Next
        End If


        ConsultaSQL("SELECT * FROM configuracionTPV", rsConfP)
        If rsConfP.Tables(0).Rows.Count > 0 Then
            For Each x In rsConfP.Tables(0).Rows
                ckActualizarPrecios.Checked = ExtraeCampo(x("ActualizarPrecios"), False)
                ckIAE.Checked = ExtraeCampo(x("IAE"), False)
                ' opInternet and opFicheros are set as opposites from ActuTermFichero, so exactly
                ' one is checked, and the False fallback selects opInternet.
                opInternet.Checked = Not (ExtraeCampo(x("ActuTermFichero"), False))
                opFicheros.Checked = ExtraeCampo(x("ActuTermFichero"), False)
                ckNomArticulo.Checked = ExtraeCampo(x("UniNomArt"), True)
                ckDescArticulo.Checked = ExtraeCampo(x("UniDescArt"), True)
                ckRefFab.Checked = ExtraeCampo(x("UniRefFab"), True)
                ckBeneficioDef.Checked = ExtraeCampo(x("BeneficioDef"), False)
                txtBeneficio.Text = ExtraeCampo(x("Beneficio"), 0)
                ckFicharJornada.Checked = ExtraeCampo(x("FicharJornada"), False)
                ckFicharCambio.Checked = ExtraeCampo(x("FicharCambio"), False)
                txtBloqFichador.Text = ExtraeCampo(x("BloqTPVFichador"), 30)
                If ExtraeCampo(x("FacPro1Iva"), False) Then
                    opIvaUnico.Checked = True
                Else
                    opVariosIvas.Checked = True
                End If
                ' A NombreArtFac value of 1, or the fallback of 1, selects opNombreArtFac; any
                ' other value selects opDescripcionArtFac.
                If ExtraeCampo(x("NombreArtFac"), 1) = 1 Then
                    opNombreArtFac.Checked = True
                Else
                    opDescripcionArtFac.Checked = True
                End If
                ckIntroRefFabEntradas.Checked = ExtraeCampo(x("IntroRefFabEntradas"), False)
            Next
        Else
            ' These defaults apply when configuracionTPV has no rows; the radio-button pairs, the
            ' Fichar checkboxes and ckIntroRefFabEntradas are not set here and keep their designer
            ' state.
            ckActualizarPrecios.Checked = False
            ckIAE.Checked = False
            ckNomArticulo.Checked = True
            ckDescArticulo.Checked = True
            ckRefFab.Checked = True
            ckBeneficioDef.Checked = False
            txtBeneficio.Text = ""
            txtBloqFichador.Text = 30
        End If

        ' Runs after every ticket and visor field has been filled.
        GeneraTablaVisor()



    End Sub

    ''' <summary>
    ''' Decodes the Imagen column of the first configuracionTPV row into Imagen1 and shows a copy
    ''' scaled to fit the Imagen control; with no rows or on any failure, both are cleared.
    ''' </summary>
    Private Sub CargarImagen()
        Dim rsImg As DataSet = New DataSet
        ConsultaSQL("SELECT * FROM configuracionTPV ", rsImg)
        If rsImg.Tables(0).Rows.Count > 0 Then
            ' Lets the form process pending messages before the decode starts.
            Application.DoEvents()
            Try
                Dim Img() As Byte = Nothing
                ' A DBNull or non-binary value fails this cast, and the Catch turns that into the
                ' message and cleared images.
                Img = CType(rsImg.Tables(0).Rows(0).Item("Imagen"), Byte())
                Dim liNumRegs As Integer = CInt(0)

                liNumRegs = Img.GetUpperBound(0)

                ' The stream stays open, since an Image built by Image.FromStream needs its stream
                ' for as long as the image lives.
                Dim str As New System.IO.MemoryStream(Img)

                Imagen1 = Image.FromStream(str)
                Dim FY As Single
                ' Takes the smaller of the height and width ratios so the result fits on both
                ' sides: for a 200x100 control and a 400x400 picture, 100/400 = 0.25 is below
                ' 200/400 = 0.5, so FY is 0.25 and the bitmap is 100x100.
                If Imagen.Height / Imagen1.Height < Imagen.Width / Imagen1.Width Then
                    FY = System.Single.Parse(Imagen.Height / Imagen1.Height)
                Else
                    FY = System.Single.Parse(Imagen.Width / Imagen1.Width)
                End If
                Dim bm0 As New Bitmap(Imagen1)
                Dim bm As New Bitmap(CInt(bm0.Width * FY), CInt(bm0.Height * FY))
                ' The scaled bitmap is painted from the copy bm0, and both the Graphics and bm0
                ' are disposed once drawing ends.
                Dim gr As Graphics = Graphics.FromImage(bm)
                gr.DrawImage(bm0, 0, 0, bm.Width + 1, bm.Height + 1)
                gr.Dispose()
                bm0.Dispose()
                Imagen.Image = bm
                Imagen.Show()
            Catch ex As Exception
                MsgBox("No se ha podido cargar la imagen del articulo", MsgBoxStyle.Information)
                Imagen1 = Nothing
                Imagen.Image = Nothing

            End Try
        Else
            Imagen1 = Nothing
            Imagen.Image = Nothing
        End If
        ' Keeps Imagen1 and Imagen.Image in step: if either is Nothing, both end up Nothing.
        If Imagen1 Is Nothing Or Imagen.Image Is Nothing Then
            Imagen.Image = Nothing
            Imagen1 = Nothing
        End If
    End Sub

End Class
