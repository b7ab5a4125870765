' Saves the settings chosen on this form and drives its interactive controls. The accept handler
' checks the inactivity-lock value and copies the ticket and customer-display options into the
' shared Ticket object. It then rewrites the typed dataset's precioAuto and Ticket tables with one
' row each. ConfPuntosPorCantidad, configuracionTPV and PubliVisor are each emptied and then
' refilled, the logo image is stored or cleared, and the form closes. configuracionTPV is
' re-inserted before the image step, so guardaImagen must run after that insert for its updates to
' reach a row. The other handlers keep the code-format preview, the option panels and the numbered
' advertising list in step with the user's edits.
Imports ModuloConexiones.frmPrincipal
Imports ModuloConexiones.ModuloComun

Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

#Region "Botones"
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The numeric check applies only while the lock panel is enabled. When the panel is
        ' disabled, the text is still saved later, after passing through TextoNumerico with "0" as
        ' its second argument.
        If PanelBloqueoFichador.Enabled And Not IsNumeric(txtBloqFichador.Text) Then
            MsgBox("Indique un tiempo de bloqueo por inactividad en la pestaña de configuración del fichador", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' TICKETS
        Ticket.VentanaVenta = chVenta.Checked
        Ticket.Ticket = chTicket.Checked
        Ticket.Vendedor = chVendedor.Checked
        Ticket.Cajon = chCajon.Checked
        Ticket.Cortador = chCortar.Checked
        Ticket.FechaHora = chFechaHora.Checked
        Ticket.Detallado = ckDetalle.Checked

        Ticket.CodCajon1 = txtCajon1.Text
        Ticket.CodCajon2 = txtCajon2.Text
        Ticket.CodCajon3 = txtCajon3.Text
        Ticket.CodCajon4 = txtCajon4.Text
        Ticket.CodCajon5 = txtCajon5.Text
        Ticket.CodCajon6 = txtCajon6.Text
        Ticket.CodCajon7 = txtCajon7.Text
        Ticket.CodCajon8 = txtCajon8.Text
        Ticket.CodCajon9 = txtCajon9.Text
        Ticket.CodCajon10 = txtCajon10.Text

        Ticket.Corta1 = txtCortar1.Text
        Ticket.Corta2 = txtCortar2.Text
        Ticket.Corta3 = txtCortar3.Text
        Ticket.Corta4 = txtCortar4.Text
        Ticket.CabLin1 = txtCabLin1.Text
        Ticket.CabLin2 = txtCabLin2.Text
        Ticket.CabLin3 = txtCabLin3.Text
        Ticket.CabLin4 = txtCabLin4.Text
        Ticket.CabLin5 = txtCabLin5.Text
        Ticket.CabLin6 = txtCabLin6.Text
        Ticket.CabLin7 = txtCabLin7.Text
        Ticket.Despedida = txtDespedida.Text

        ' VISOR
        Ticket.Publicidad = txtPublicidad.Text
        Ticket.Visor = ckVisor.Checked

        Ticket.BorrarVisor1 = txtBorrarVisor1.Text
        Ticket.BorrarVisor2 = txtBorrarVisor2.Text
        Ticket.BorrarVisor3 = txtBorrarVisor3.Text
        Ticket.BorrarVisor4 = txtBorrarVisor4.Text
        Ticket.BorrarVisor5 = txtBorrarVisor5.Text
        Ticket.BorrarVisor6 = txtBorrarVisor6.Text

        Ticket.MostrarDemoVisor = ckDemoVisor.Checked
        Ticket.DemoVisor1 = txtDemoVisor1.Text
        Ticket.DemoVisor2 = txtDemoVisor2.Text
        Ticket.DemoVisor3 = txtDemoVisor3.Text
        Ticket.DemoVisor4 = txtDemoVisor4.Text
        Ticket.DemoVisor5 = txtDemoVisor5.Text
        Ticket.DemoVisor6 = txtDemoVisor6.Text
        Ticket.PuertoVisor = cmbPuerto.Text

        Ticket.Lin1Visor = ckLinea1.Checked
        Ticket.Lin1VisorA = txtLin1a.Text
        Ticket.Lin1VisorB = txtLin1b.Text
        Ticket.Lin2VisorA = txtLin2a.Text
        Ticket.Lin2VisorB = txtLin2b.Text
        ' A blank box is stored as the string "0". Any other text, numeric or not, is stored
        ' exactly as typed.
        Ticket.LinFin = IIf(txtNumLinFin.Text = "", "0", txtNumLinFin.Text)

        Ticket.verImagen = ckImagen.Checked
        Ticket.CajaACeroCierre = ckCajaaCero.Checked
        Ticket.CambioCierre = TextoNumerico(txtCambioCierre.Text, "0")
        Ticket.PantallaCambioCierre = ckPantallaCambio.Checked

        Ticket.PuntosPorCantidad = ckPuntosPorCantidad.Checked

        ' The three tables are cleared so that each holds a single current row. Impresoras is
        ' cleared, but this handler adds no row back to it.
        dsTPV.precioAuto.Rows.Clear()
        dsTPV.Ticket.Rows.Clear()
        dsTPV.Impresoras.Rows.Clear()
        dsTPV.precioAuto.AddprecioAutoRow(ckPrecioAutomatico.Checked)

        ' The arguments are positional and must follow AddTicketRow's column order. Two slots
        ' receive a literal False. Lin2Visor, PubliVisor and PuertoPDA go in with whatever values
        ' Ticket already holds, because this handler never sets them. The automatic-price flag is
        ' stored both here and in precioAuto.
        dsTPV.Ticket.AddTicketRow(Ticket.BorrarVisor1, Ticket.BorrarVisor2, Ticket.BorrarVisor3, Ticket.BorrarVisor4, Ticket.BorrarVisor5, Ticket.BorrarVisor6, Ticket.CajaACeroCierre, Ticket.Cajon, Ticket.CambioCierre, Ticket.CodCajon1, Ticket.CodCajon2, Ticket.CodCajon3, Ticket.CodCajon4, Ticket.CodCajon5, Ticket.CodCajon6, Ticket.CodCajon7, Ticket.CodCajon8, Ticket.CodCajon9, Ticket.CodCajon10, Ticket.Corta1, Ticket.Corta2, Ticket.Corta3, Ticket.Corta4, Ticket.Cortador, Ticket.DemoVisor1, Ticket.DemoVisor2, Ticket.DemoVisor3, Ticket.DemoVisor4, Ticket.DemoVisor5, Ticket.DemoVisor6, Ticket.Despedida, Ticket.Detallado, Ticket.FechaHora, False, Ticket.Lin1Visor, Ticket.Lin1VisorA, Ticket.Lin1VisorB, Ticket.Lin2Visor, Ticket.Lin2VisorA, Ticket.Lin2VisorB, Ticket.CabLin1, Ticket.CabLin2, Ticket.CabLin3, Ticket.CabLin4, Ticket.CabLin5, Ticket.CabLin6, Ticket.CabLin7, Ticket.LinFin, False, Ticket.MostrarDemoVisor, Ticket.PantallaCambioCierre, Ticket.Publicidad, Ticket.PubliVisor, Ticket.PuertoPDA, Ticket.PuertoVisor, Ticket.PuntosPorCantidad, Ticket.Ticket, Ticket.Vendedor, Ticket.VentanaVenta, Ticket.verImagen, Ticket.Visor, ckPrecioAutomatico.Checked)
        ' The points configuration is kept as a single row: the table is emptied and then one row
        ' is re-inserted.
        EjecutaSQL("DELETE FROM ConfPuntosPorCantidad")
        ' Each numeric box has its commas replaced by dots before TextoNumerico, so a typed 1,5 is
        ' sent as 1.5. The rbPorcentaje and ckCaducidad Booleans are concatenated in their string
        ' form, True or False, inside quotes.
        EjecutaSQL("INSERT INTO ConfPuntosPorCantidad (Puntos, Cantidad,DescontarPorcentaje,PuntosPorcentaje,MaximoPorcentaje,DescontarCantidad,PuntosCantidad,MaximoCantidad,  UsarPorPorcentaje,MinTicket,Caducidad,MesesCaducidad) VALUES ('" & TextoNumerico(Replace(txtPuntos1.Text, ",", "."), "0") & "','" & TextoNumerico(Replace(txtCantidad1.Text, ",", "."), "0") & "','" & TextoNumerico(Replace(txtDescontarPorcentaje.Text, ",", "."), "0") & "','" & TextoNumerico(Replace(txtPuntosPorcentaje.Text, ",", "."), "0") & "','" & TextoNumerico(Replace(txtMaximoPorcentaje.Text, ",", "."), "0") & "','" & TextoNumerico(Replace(txtDescontarCantidad.Text, ",", "."), "0") & "','" & TextoNumerico(Replace(txtPuntosCantidad.Text, ",", "."), "0") & "','" & TextoNumerico(Replace(txtMaximoCantidad.Text, ",", "."), "0") & "','" & rbPorcentaje.Checked & "','" & TextoNumerico(Replace(txtImporteMinimo.Text, ",", "."), "0") & "','" & ckCaducidad.Checked & "','" & TextoNumerico(Replace(txtMesesCaducidad.Text, ",", "."), "0") & "')")

        ' CONFIGURACIÓN GENERAL
        EjecutaSQL("DELETE FROM configuracionTPV")
        ' Flags are written as "1" or "0", except NombreArtFac, which is "1" when opNombreArtFac
        ' is checked and "2" otherwise. Beneficio goes through CDbl and then Str, which writes a
        ' dot as the decimal separator and puts a leading space before non-negative values, so a
        ' value of 12.5 becomes " 12.5". BloqTPVFichador goes through CInt, which rounds to a
        ' whole number.
        EjecutaSQL("INSERT INTO configuracionTPV (ActualizarPrecios,IAE,ActuTermFichero,UniNomArt,UniDescArt,UniRefFab,BeneficioDef,Beneficio,FacPro1Iva,FicharJornada,FicharCambio,BloqTPVFichador,NombreArtFac,IntroRefFabEntradas) VALUES ('" & IIf(ckActualizarPrecios.Checked = True, "1", "0") & "','" & IIf(ckIAE.Checked = True, "1", "0") & "','" & IIf(opFicheros.Checked = True, "1", "0") & "','" & IIf(ckNomArticulo.Checked = True, "1", "0") & "','" & IIf(ckDescArticulo.Checked = True, "1", "0") & "','" & IIf(ckRefFab.Checked = True, "1", "0") & "','" & IIf(ckBeneficioDef.Checked = True, "1", "0") & "','" & Str(CDbl(TextoNumerico(txtBeneficio.Text, "0"))) & "','" & IIf(opIvaUnico.Checked = True, "1", "0") & "','" & IIf(ckFicharJornada.Checked = True, "1", "0") & "','" & IIf(ckFicharCambio.Checked = True, "1", "0") & "','" & CInt(TextoNumerico(txtBloqFichador.Text, "0")) & "','" & IIf(opNombreArtFac.Checked = True, "1", "2") & "','" & IIf(ckIntroRefFabEntradas.Checked = True, "1", "0") & "')")

        ' The saved values are mirrored into the in-memory ConfigTPV so the running program uses
        ' them without reloading. ActuTermFichero, taken from opFicheros, is written to the table
        ' but has no counterpart here.
        ComunTPV.ConfigTPV.ActualizarPrecios = ckActualizarPrecios.Checked
        ComunTPV.ConfigTPV.IAE = ckIAE.Checked
        ComunTPV.ConfigTPV.UniNomArt = ckNomArticulo.Checked
        ComunTPV.ConfigTPV.UniDescArt = ckDescArticulo.Checked
        ComunTPV.ConfigTPV.UniRefFab = ckRefFab.Checked
        ComunTPV.ConfigTPV.BeneficioDef = ckBeneficioDef.Checked
        ComunTPV.ConfigTPV.Beneficio = TextoNumerico(txtBeneficio.Text, "0")
        ComunTPV.ConfigTPV.IvaUnico = opIvaUnico.Checked
        ComunTPV.ConfigTPV.FicharJornada = ckFicharJornada.Checked
        ComunTPV.ConfigTPV.FicharCambio = ckFicharCambio.Checked
        ComunTPV.ConfigTPV.BloqTPVFichador = TextoNumerico(txtBloqFichador.Text, "0")
        ' Uses the same 1/2 coding as the NombreArtFac column above.
        ComunTPV.ConfigTPV.TipoConcepto = IIf(opNombreArtFac.Checked = True, 1, 2)
        ComunTPV.ConfigTPV.IntroRefFabEntradas = ckIntroRefFabEntradas.Checked

        ' Advertising lines are rewritten from the list view in its current order. Single quotes
        ' are doubled so that text containing an apostrophe still forms a valid literal. Indice
        ' receives the item text, which NumeraTabla keeps numbered 1 to n.
        EjecutaSQL("DELETE FROM PubliVisor")
        For Each Item As ListViewItem In TablaPubli.Items
            EjecutaSQL("INSERT INTO PubliVisor (Indice,Linea1,Linea2) VALUES ('" & Replace(Item.Text, "'", "''") & "','" & Replace(Item.SubItems(1).Text, "'", "''") & "','" & Replace(Item.SubItems(2).Text, "'", "''") & "')")
        Next
        ' guardaImagen updates the configuracionTPV row inserted above. With no image, the column
        ' is set to NULL instead.
        If Not Imagen1 Is Nothing Then
            guardaImagen()
        Else
            EjecutaSQL("Update configuracionTPV set imagen=NULL")
        End If

        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes Imagen1 as JPEG bytes into the imagen column of every configuracionTPV row. The
    ''' method opens the shared Conexion itself, so that connection must be closed when the method
    ''' is called. The column is first set to an empty value, then overwritten through an
    ''' Image-typed parameter that carries the binary data outside the SQL text.
    ''' </summary>
    Private Sub guardaImagen()

        Dim ComandoGuarda As System.Data.SqlClient.SqlCommand = ModuloComun.Conexion.CreateCommand

        Conexion.Open()

        Dim strGuardaSQL As String
        strGuardaSQL = "Update configuracionTPV set imagen=''"
        ComandoGuarda.CommandText = strGuardaSQL
        ComandoGuarda.ExecuteNonQuery()

        If Not Imagen1 Is Nothing Then
            Dim ms As IO.MemoryStream = New IO.MemoryStream
            Imagen1.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' The buffer is sized to exactly the encoded length. Position is reset to 0 because
            ' Save leaves the stream at its end, where Read would copy nothing.
            Dim img() As Byte = New Byte(ms.Length - 1) {}
            ms.Position = 0
            ms.Read(img, 0, ms.Length)
            strGuardaSQL = "Update configuracionTPV set imagen=@Imagen"
            Dim Parametro As SqlClient.SqlParameter = New SqlClient.SqlParameter("@Imagen", SqlDbType.Image)

            ComandoGuarda.CommandText = strGuardaSQL
            Parametro.Value = img

            ComandoGuarda.Parameters.Add(Parametro)
            ComandoGuarda.ExecuteNonQuery()
            Conexion.Close()
        End If
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the warehouse combo with "Nombre - Codigo" entries sorted by name and selects the
    ''' first one. It then selects the entry whose last two characters equal AlmacenDefecto. The
    ''' comparison uses only two characters: with AlmacenDefecto "01", an entry ending "- 01" is
    ''' chosen. If there are no warehouses, the combo stays empty and nothing is selected.
    ''' </summary>
    Private Sub RellenaCombo()
        Dim dsTemp As DataSet
        cmbAlmacenes.Items.Clear()
        ConsultaSQL("SELECT * FROM Almacenes Order BY Nombre", dsTemp)
        If dsTemp.Tables(0).Rows.Count > 0 Then
            For Each row As DataRow In dsTemp.Tables(0).Rows
                cmbAlmacenes.Items.Add(ExtraeCampo(row.Item("Nombre"), "") & " - " & ExtraeCampo(row.Item("Codigo"), ""))
            Next
            cmbAlmacenes.SelectedIndex = 0
            If AlmacenDefecto <> "" Then
                For i As Long = 0 To cmbAlmacenes.Items.Count - 1
                    If Microsoft.VisualBasic.Right(cmbAlmacenes.Items(i), 2) = AlmacenDefecto Then
                        cmbAlmacenes.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub
#End Region

#Region " Jerarquia Familias "
    ''' <summary>
    ''' The custom-code group box is usable only while ckHabilitar is checked.
    ''' </summary>
    Private Sub ckHabilitar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckHabilitar.CheckedChanged
        If ckHabilitar.Checked Then
            gbPropio.Enabled = True
        Else
            gbPropio.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This box passes 56 to FormatoTextBox, whereas the character boxes below pass 1. The preview
    ''' is rebuilt on every text change.
    ''' </summary>
    Private Sub txtPrefijo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrefijo.TextChanged
        FormatoTextBox(sender, 56)
        Ejemplo()
    End Sub

    ''' <summary>
    ''' Disabling the prefix box leaves its text in place, but Ejemplo ignores that text while the
    ''' checkbox is cleared.
    ''' </summary>
    Private Sub ckPrefijo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPrefijo.CheckedChanged
        If ckPrefijo.Checked Then
            txtPrefijo.Enabled = True
        Else
            txtPrefijo.Enabled = False
        End If
        Ejemplo()
    End Sub
    ''' <summary>
    ''' Draws a 1-pixel gray vertical line at x=270, from y=10 to y=180, inside the group box on
    ''' every repaint. The pen is disposed of after each paint.
    ''' </summary>
    Private Sub gbPropio_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles gbPropio.Paint
        Dim LapizGris As New Pen(Color.FromKnownColor(Drawing.KnownColor.Gray))
        LapizGris.Width = 1
        With e.Graphics
            .DrawLine(LapizGris, 270, 10, 270, 180)
        End With
        LapizGris.Dispose()
    End Sub
    ''' <summary>
    ''' The independent-numbering option is shown only while the family segment is part of the code.
    ''' </summary>
    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        Ejemplo()
        If ckFamilia.Checked Then
            ckNumIndependiente.Visible = True
        Else
            ckNumIndependiente.Visible = False
        End If
    End Sub
    Private Sub ckMarca_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        Ejemplo()
    End Sub
    Private Sub ckCodigoArticulo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCodigoArticulo.CheckedChanged
        Ejemplo()
    End Sub
    ''' <summary>
    ''' Builds two previews from the same checkboxes. lblFormato shows placeholders: FFFF for
    ''' family, MMMM for brand and AAAAAA for article. lblEjemplo shows matching sample digits. For
    ''' example, with prefix "AR" and all three boxes checked, the format is ARFFFFMMMMAAAAAA and
    ''' the sample is AR00010002000001. The prefix appears only while ckPrefijo is checked.
    ''' </summary>
    Private Sub Ejemplo()
        lblFormato.Text = IIf(ckPrefijo.Checked = True, txtPrefijo.Text, "") & IIf(ckFamilia.Checked = True, "FFFF", "") & IIf(ckMarca.Checked = True, "MMMM", "") & IIf(ckCodigoArticulo.Checked = True, "AAAAAA", "")
        lblEjemplo.Text = IIf(ckPrefijo.Checked = True, txtPrefijo.Text, "") & IIf(ckFamilia.Checked = True, "0001", "") & IIf(ckMarca.Checked = True, "0002", "") & IIf(ckCodigoArticulo.Checked = True, "000001", "")
    End Sub
#End Region

#Region " Caracteres "
    ''' <summary>
    ''' Every character box in this region passes 1 to FormatoTextBox on each change.
    ''' </summary>
    Private Sub txtSubEmitidas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubEmitidas.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtSubRecibidas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubRecibidas.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDigitos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDigitos.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtVenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVenta.TextChanged
        FormatoTextBox(sender, 1)

    End Sub

    Private Sub txtCompra_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompra.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtSubTicketE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubTicketE.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtSubTicketT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubTicketT.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
#End Region

    ''' <summary>
    ''' Shows the sub-ticket group while opTickets is checked and the closings group otherwise, so
    ''' exactly one of the two is visible.
    ''' </summary>
    Private Sub opTickets_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTickets.CheckedChanged
        If opTickets.Checked Then
            gbSubTickets.Visible = True
            gbCierres.Visible = False
        Else
            gbSubTickets.Visible = False
            gbCierres.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Nothing is added unless the dialog reports Aceptar. The new item's text starts as Count+1,
    ''' and NumeraTabla then renumbers every row.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim dlg As New dlgAñadirPubliVisor
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Aceptar Then
            With TablaPubli.Items.Add(TablaPubli.Items.Count + 1)
                .SubItems.Add(dlg.txtLinea1.Text)
                .SubItems.Add(dlg.txtLinea2.Text)
            End With
            NumeraTabla()
        End If
    End Sub
    ''' <summary>
    ''' Rewrites each item's first column as its 1-based position, and the saved Indice values come
    ''' from this column. Removing row 2 of 3, for example, turns the old 3 into 2, so no gaps
    ''' remain.
    ''' </summary>
    Private Sub NumeraTabla()
        For i As Integer = 0 To TablaPubli.Items.Count - 1
            TablaPubli.Items(i).Text = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Acts only when exactly one row is selected. With no row or several rows selected, nothing
    ''' happens.
    ''' </summary>
    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        If TablaPubli.SelectedItems.Count = 1 Then
            TablaPubli.Items.Remove(TablaPubli.SelectedItems(0))
            NumeraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Edits the selected row in place through a prefilled dialog. Renumbering leaves the order
    ''' unchanged because no rows move.
    ''' </summary>
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Dim dlg As dlgAñadirPubliVisor
        If TablaPubli.SelectedItems.Count = 1 Then
            dlg = New dlgAñadirPubliVisor
            dlg.Owner = Me
            dlg.txtLinea1.Text = TablaPubli.SelectedItems(0).SubItems(1).Text
            dlg.txtLinea2.Text = TablaPubli.SelectedItems(0).SubItems(2).Text
            dlg.ShowDialog()
            If dlg.Aceptar Then
                TablaPubli.SelectedItems(0).SubItems(1).Text = dlg.txtLinea1.Text
                TablaPubli.SelectedItems(0).SubItems(2).Text = dlg.txtLinea2.Text
                NumeraTabla()
            End If
        End If
    End Sub

End Class
