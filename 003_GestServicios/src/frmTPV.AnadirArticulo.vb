' Point-of-sale form logic for adding items to the current ticket, recovering parked tickets,
' opening the cash drawer and driving the customer display. Most actions first read the seller
' code from characters 18 to 21 of btnVendedor's caption and refuse to run while it is blank.
' Items are looked up through ConsultaSQL and appended with AñadirLinTicket. The quantity, price
' and description buttons serve as flags through their back colour: Navy means off and Brown means
' prompt. MensajeVisor writes to the display's serial port and restarts tEsperaVisor, whose ticks
' rotate advertising rows while the ticket is empty. The search fields share a restartable timer,
' tEsperaTabla, as a typing debounce.
Imports System.Data.SqlClient
Imports mshtml
Imports GestServicios.ModuloComun
Imports System.Threading
Imports System.ComponentModel
Imports Word = Microsoft.Office.Interop.Word


Partial Public Class frmTPV
    Inherits System.Windows.Forms.Form


    Private Sub btnDesAparcar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesAparcar.Click

        Dim dr As DataSet
        ' Characters 18 to 21 of the caption hold the seller code; for example, a caption of 17
        ' label characters followed by "0042" yields "0042". A blank result means no seller is
        ' selected.
        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR LA OPERACIÓN", MsgBoxStyle.Exclamation)
        Else
            Dim Hay As Boolean = False

            dr = New DataSet
            ' Existence is checked here, before any recovery, so the user gets a message instead
            ' of a silent no-op when that seller has nothing parked.
            ConsultaSQL("SELECT Nticket FROM CabTicketAparc WHERE Vendedor='" & Replace(Mid(btnVendedor.Text, 18, 4), "'", "''") & "'", dr)
            If dr.Tables(0).Rows.Count > 0 Then
                Hay = True
            End If

            If Not Hay Then
                ' Mid with no length shows everything from character 18 onward, not just the
                ' four-character code.
                MsgBox("NO EXISTEN TICKETS APARCADOS PARA EL VENDEDOR '" & Mid(btnVendedor.Text, 18), MsgBoxStyle.Information)
            Else


                ' RecuperarTicket needs an integer code, so a non-numeric code passes the
                ' existence check but recovers nothing.
                If IsNumeric(Mid(btnVendedor.Text, 18, 4)) Then
                    RecuperarTicket(CInt(Mid(btnVendedor.Text, 18, 4)))

                End If

                SetFocus2(txtBuscarCodigo)
            End If
        End If
    End Sub

    Private Sub frmTPV_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' A row count above one is treated as a ticket with lines in progress, and closing is
        ' confirmed only in that case.
        If lstTicket1.Rows.Count > 1 Then
            If MsgBox("¿Desea salir de la ventana de TPV y perder el ticket actual?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                ' Setting Cancel keeps the form open and skips closing the ports, so the display
                ' and PDA stay connected.
                e.Cancel = True
                Exit Sub
            End If

        End If
        ' Each port is closed only when its device is enabled in the ticket settings and the port
        ' is actually open, which avoids touching a port that was never opened.
        If ComunTPV.Ticket.Visor Then
            If ComVisor.PortOpen Then
                ComVisor.PortOpen = False
            End If
        End If
        If ComunTPV.Ticket.PDA Then
            If ComPDA.PortOpen Then
                ComPDA.PortOpen = False
            End If
        End If
    End Sub

    Private Sub lstProductos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A double-click behaves exactly like the Enter button, so both paths share one handler.
        btnEnter.PerformClick()
    End Sub

    ''' <summary>
    ''' Resolves the typed code to an article number, falling back to a search dialog, then loads
    ''' the article with its VAT rates. It optionally prompts for quantity, price and description
    ''' before appending one ticket line per returned row.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim dr As New DataSet
        Dim dFila As DataRow
        Dim Articulo As String = ""

        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA INTRODUCIR ARTÍCULOS", MsgBoxStyle.Exclamation)
            SetFocus2(txtBuscarCodigo)
        Else

            ' Lookup order is barcode, then manufacturer reference, then article number. The first
            ' query that returns a row wins, and each later query runs only if the previous one
            ' found nothing.
            If txtBuscarCodigo.Text <> "" Then
                ConsultaSQL("SELECT Articulos.NArticulo,Articulos.Nombre,Familias.Nombre As Familia,Marcas.Nombre AS Marca  FROM Articulos LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo WHERE CodigosBarras.CodigoBarras='" & Replace(txtBuscarCodigo.Text, "'", "''") & "'", dr)
                If dr.Tables(0).Rows.Count > 0 Then
                    Articulo = ExtraeCampo(dr.Tables(0).Rows(0).Item(0), "")
                Else
                    ConsultaSQL("SELECT Articulos.NArticulo,Articulos.Nombre,Familias.Nombre As Familia,Marcas.Nombre AS Marca  FROM Articulos LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia  WHERE Articulos.Referencia='" & Replace(txtBuscarCodigo.Text, "'", "''") & "'", dr)
                    If dr.Tables(0).Rows.Count > 0 Then
                        Articulo = ExtraeCampo(dr.Tables(0).Rows(0).Item(0), "")
                    Else
                        If IsNumeric(txtBuscarCodigo.Text) Then
                            ' Numeric text above Integer.MaxValue, such as a long barcode, is not
                            ' tried as an article number. Such a code goes straight to the search
                            ' dialog.
                            If CDbl(txtBuscarCodigo.Text) <= Integer.MaxValue Then
                                ConsultaSQL("SELECT Articulos.NArticulo,Articulos.Nombre,Familias.Nombre As Familia,Marcas.Nombre AS Marca  FROM Articulos LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia  WHERE Articulos.NArticulo='" & Replace(txtBuscarCodigo.Text, "'", "''") & "'", dr)
                                If dr.Tables(0).Rows.Count > 0 Then
                                    Articulo = ExtraeCampo(dr.Tables(0).Rows(0).Item(0), "")
                                End If
                            End If
                        End If
                    End If
                End If
            End If


            If Articulo = "" Then
                ' The scanner timer is halted for the whole time the modal search dialog is open
                ' and resumed afterwards, so it cannot tick while the user is choosing.
                tmrEscaner.Enabled = False
                tmrEscaner.Stop()
                Dim dlg As New dlgBuscarArticulo
                dlg.Owner = Me
                dlg.SeleccionMultiple = False


                dlg.ShowDialog()

                tmrEscaner.Enabled = True
                tmrEscaner.Start()

                If dlg.Ok Then
                    Articulo = dlg.NArticulo
                    ' Offers to store the typed text as a new barcode for the chosen article, so
                    ' the next scan of the same code is found by the first query.
                    If MsgBox("¿Desea insertar el codigo de barras como codigo del artículo seleccionado?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        EjecutaSQL("Insert into CodigosBarras (NArticulo,CodigoBarras) Values ('" & Replace(Articulo, "'", "''") & "','" & Replace(txtBuscarCodigo.Text, "'", "''") & "')")
                    End If
                End If
            End If

            If Articulo <> "" Then

                ' Reuses the same DataSet to fetch price, prompt flags and the VAT and surcharge
                ' values from TiposIva. The LEFT JOIN still returns the article when it has no VAT
                ' type, and those values then default to 0.
                ConsultaSQL("SELECT Articulos.Nombre, Articulos.NArticulo,Articulos.Referencia, Articulos.Precio as PVP,Articulos.Descripcion, Articulos.PedirCantidad,Articulos.PedirPrecio,Articulos.PedirDescripcion,TiposIva.Valor as Impuestos,TiposIva.ValorRecargo as RecargoVenta FROM Articulos LEFT OUTER JOIN TiposIva ON Articulos.NIva=TiposIva.NIva WHERE Articulos.NArticulo='" & Replace(Articulo, "'", "''") & "'", dr)
                If dr.Tables(0).Rows.Count > 0 Then
                    ' Switches the panel from last-sale totals to article details and clears the
                    ' previous sale's payment and change labels.
                    gbUltimaVenta.Visible = False
                    gbArticulo.Visible = True
                    lblTotalUltima.Text = ""
                    lbEntregaTarjeta.Text = ""
                    lbEntregaEfectivo.Text = ""
                    lblDevolucion.Text = ""

                    For Each dFila In dr.Tables(0).Rows

                        Dim Cantidad As Decimal = 1
                        Dim CodBarras As String = ""
                        Dim Imp As Decimal = 0
                        Dim Rec As Decimal = 0

                        lblCdArticulo.Text = ExtraeCampo(dFila.Item("NArticulo"), "")
                        lbArticulo.Text = ExtraeCampo(dFila.Item("Nombre"), "")
                        Dim NombreArticulo As String = lbArticulo.Text
                        lbPrecio.Text = ExtraeCampo(dFila.Item("PVP"), "")
                        Dim Precio As String = lbPrecio.Text
                        Imp = ExtraeCampo(dFila.Item("Impuestos"), 0)
                        Rec = ExtraeCampo(dFila.Item("RecargoVenta"), 0)
                        lbDescripcion.Text = ExtraeCampo(dFila.Item("Descripcion"), "")
                        lbCodBarras.Text = ""
                        lbRefFab.Text = ExtraeCampo(dFila.Item("Referencia"), "")

                        ' An article flag only turns a Navy button Brown; it never turns a Brown
                        ' button back. A prompt the user has already switched on therefore stays
                        ' on even for articles without the flag.
                        If ExtraeCampo(dFila.Item("PedirCantidad"), False) And btnCantidad.BackColor.Name = "Navy" Then
                            btnCantidad.BackColor = Color.Brown
                        End If
                        If ExtraeCampo(dFila.Item("PedirPrecio"), False) And btnModificar.BackColor.Name = "Navy" Then
                            btnModificar.BackColor = Color.Brown
                        End If
                        If ExtraeCampo(dFila.Item("PedirDescripcion"), False) And btnDescripcion.BackColor.Name = "Navy" Then
                            btnDescripcion.BackColor = Color.Brown
                        End If

                        If btnCantidad.BackColor.Name = Color.Brown.Name Then
                            Dim Dialogo As New dlgModCantidad
                            Dialogo.Owner = Me
                            ' The quantity prompt starts at 1. If the dialog is cancelled or its
                            ' text is not numeric, the default of 1 is kept.
                            Dialogo.txtCantidad.Text = Cantidad
                            Dialogo.ShowDialog()

                            If Dialogo.Aceptar Then
                                If IsNumeric(Dialogo.txtCantidad.Text) Then
                                    Cantidad = CDbl(Dialogo.txtCantidad.Text)
                                    If Dialogo.ckDevolucion.Checked Then
                                        ' A ticked return box negates the quantity; for example, 3
                                        ' becomes -3, so the line subtracts from the ticket.
                                        Cantidad = Cantidad * (-1)
                                    End If
                                End If
                            End If

                        End If

                        If btnModificar.BackColor.Name = Color.Brown.Name Then
                            Dim Dialogo As New dlgModPrecio
                            Dialogo.Owner = Me
                            Dialogo.txtPrecio.Text = lbPrecio.Text
                            Dialogo.ShowDialog()

                            If Dialogo.Aceptar Then
                                If IsNumeric(Dialogo.txtPrecio.Text) Then
                                    ' The price used comes from the dialog's label, not from the
                                    ' text box that is validated, and it is read only when that
                                    ' text box holds a number.
                                    Precio = Dialogo.lblPrecio.Text
                                End If
                            End If

                        End If

                        If btnDescripcion.BackColor.Name = Color.Brown.Name Then
                            Dim Dialogo As New dlgModDescripcion
                            Dialogo.Owner = Me
                            ' The description prompt is pre-filled with the article name. Only the
                            ' line's name changes, while lbArticulo keeps the catalogue name.
                            Dialogo.txtDescripcion.Text = lbArticulo.Text
                            Dialogo.ShowDialog()

                            If Dialogo.Aceptar Then
                                NombreArticulo = Dialogo.txtDescripcion.Text
                            End If

                        End If


                        Dim dc As String = ""
                        Dim dl As New DataSet


                        If lbArticulo.Text = "" Then
                            MsgBox("Seleciona el artículo del que va a ser descontado.", MsgBoxStyle.Exclamation)
                            SetFocus2(txtBuscarCodigo)
                            Exit Sub
                        Else

                            lblCantidad.Text = ""
                            lblMinimo.Text = ""
                            lblDiferencia.Text = ""
                            ' The discount code dc and the barcode are always passed empty here.
                            ' Quantity, name and price carry any values changed in the prompts
                            ' above.
                            AñadirLinTicket(Cantidad, NombreArticulo, Precio, lblCdArticulo.Text, dc, CodBarras, Imp, Rec)

                            txtCantidad.Text = 1
                            SetFocus2(txtBuscarCodigo)
                            ' Invoking the cancel button after each line runs its reset logic as
                            ' if the user had pressed it.
                            btnCancelar.PerformClick()


                        End If

                    Next
                End If
            Else
                ' When neither the lookups nor the dialog produced an article, cancel runs the
                ' same reset.
                btnCancelar.PerformClick()
            End If

        End If

    End Sub

    Private Sub btnStockTallas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnImagenArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImagenArticulo.Click

        Dim dr As DataSet
        ConsultaSQL("Select CodExterno,IdMarcaExt,Url_Imagen from Articulos WHere NArticulo='" & Replace(lblCdArticulo.Text, "'", "''") & "'", dr)
        If dr.Tables(0).Rows.Count > 0 Then
            ' The online product card opens only for articles that have an external code; its
            ' brand id and image URL are passed along, possibly empty.
            If ExtraeCampo(dr.Tables(0).Rows(0).Item("CodExterno"), "") <> "" Then
                Dim dlg As New dlgFichaArticulo
                dlg.Owner = Me
                dlg.NArticuloOnline = ExtraeCampo(dr.Tables(0).Rows(0).Item("CodExterno"), "")
                dlg.NMarcaOnline = ExtraeCampo(dr.Tables(0).Rows(0).Item("IdMarcaExt"), "")
                dlg.urlOnline = ExtraeCampo(dr.Tables(0).Rows(0).Item("Url_Imagen"), "")
                dlg.ShowDialog()


            End If
        End If
    End Sub

    Private Sub btnCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCredito.Click
        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR ESTA OPERACIÓN", MsgBoxStyle.Information)
        Else
            Dim Dialogo As New dlgCredito
            Dialogo.Owner = Me
            ' The dialog receives the four-character seller code as text, not as a number.
            Dialogo.Vendedor = Mid(btnVendedor.Text, 18, 4)
            Dialogo.ShowDialog()

        End If
    End Sub

    Private Sub btnAbrirCajon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrirCajon.Click
        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR LA OPERACIÓN", MsgBoxStyle.Exclamation)
        Else
            ' The drawer opening is recorded as a movement of type "6" with zero amounts before
            ' the drawer is physically opened.
            ComunTPV.Movimientos(Now, "6", "", "ABRIR CAJON", Mid(btnVendedor.Text, 18, 4), 0, "C", 0, 0, 0, "")
            AbrirCajon()
            SetFocus2(txtBuscarCodigo)

        End If
    End Sub

    Private Sub MensajeVisor(ByVal Texto1 As String, ByVal Texto2 As String)
        If ComunTPV.Ticket.Visor Then
            Try
                ' Sends the configured six-character clear sequence. Each later write waits until
                ' OutBufferCount reaches zero, pumping UI messages so the form stays responsive,
                ' which keeps commands and text from being interleaved in the buffer.
                ComVisor.Output = Chr(ComunTPV.Ticket.BorrarVisor1) & Chr(ComunTPV.Ticket.BorrarVisor2) & Chr(ComunTPV.Ticket.BorrarVisor3) & Chr(ComunTPV.Ticket.BorrarVisor4) & Chr(ComunTPV.Ticket.BorrarVisor5) & Chr(ComunTPV.Ticket.BorrarVisor6)

                While ComVisor.OutBufferCount > 0
                    Application.DoEvents()
                End While

                If ComunTPV.Ticket.Lin1Visor Then
                    ' With two-line mode enabled, a configured two-character cursor command
                    ' precedes each line; a setting that is not numeric falls back to character 0.
                    ' Otherwise both texts are sent back to back and rely on the display wrapping.
                    ComVisor.Output = QuitarAcentos(Chr(TextoNumerico(ComunTPV.Ticket.Lin1VisorA, "0")) & Chr(TextoNumerico(ComunTPV.Ticket.Lin1VisorB, "0")))
                    While ComVisor.OutBufferCount > 0
                        Application.DoEvents()
                    End While

                    ComVisor.Output = QuitarAcentos(Texto1)
                    While ComVisor.OutBufferCount > 0
                        Application.DoEvents()
                    End While

                    ComVisor.Output = QuitarAcentos(Chr(TextoNumerico(ComunTPV.Ticket.Lin2VisorA, "0")) & Chr(TextoNumerico(ComunTPV.Ticket.Lin2VisorB, "0")))

                    While ComVisor.OutBufferCount > 0
                        Application.DoEvents()
                    End While
                    ComVisor.Output = QuitarAcentos(Texto2)
                Else
                    ComVisor.Output = QuitarAcentos(Texto1 & Texto2)


                End If
                While ComVisor.OutBufferCount > 0
                    Application.DoEvents()
                End While
                ' Every message restarts the idle timer, so advertising appears only after the
                ' display has shown this text for one interval.
                tEsperaVisor.Enabled = True
                tEsperaVisor.Start()




            Catch ex As Exception
            End Try


        End If
    End Sub

    ''' <summary>
    ''' Runs only while the display is enabled and the ticket has no lines. It shows one advertising
    ''' row per tick and advances IndicePubliVisor so that successive ticks cycle through the
    ''' PubliVisor table.
    ''' </summary>
    Private Sub tEsperaVisor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tEsperaVisor.Tick


        If ComunTPV.Ticket.Visor Then
            If lstTicket1.Rows.Count <= 1 Then
                Dim dr As New DataSet
                ConsultaSQL("SELECT * FROM PubliVisor", dr)
                ' Wraps the index when it passes the row count; for example, with 3 advert rows
                ' and the index at 4, it restarts at 1. This assumes the Indice values run from 1
                ' upwards.
                If dr.Tables(0).Rows.Count < IndicePubliVisor Then IndicePubliVisor = 1

                ConsultaSQL("SELECT * FROM PubliVisor WHERE Indice='" & IndicePubliVisor & "'", dr)

                If dr.Tables(0).Rows.Count > 0 Then
                    For Each dfila As DataRow In dr.Tables(0).Rows

                        ' Each line is padded to 20 characters so a shorter advert overwrites any
                        ' leftover text from the previous message.
                        MensajeVisor(RellenaCar2(ExtraeCampo(dfila.Item("Linea1"), ""), 20, " "), RellenaCar2(ExtraeCampo(dfila.Item("Linea2"), ""), 20, " "))
                        Exit For
                    Next
                    IndicePubliVisor += 1
                Else
                    ' A missing Indice value, such as a gap in the numbering, sends the rotation
                    ' back to the first row.
                    IndicePubliVisor = 1

                End If

            End If
        End If
    End Sub

    Private Sub btnSerie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSerie.Click
        ' Saves the current till before the dialog so the ticket number is recalculated only when
        ' the user actually switches tills.
        Dim Serieant As String = ComunTPV.CajaActual

        Dim Dialogo As New dlgCajaActualPubs
        Dialogo.Owner = Me
        Call Dialogo.ShowDialog()


        If Serieant <> ComunTPV.CajaActual Then
            lbNTicket.Text = "VENTA Nº: " & SacarTicket()
        End If


        SetFocus2(txtBuscarCodigo)

    End Sub



    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The field is formatted on every change, even while BloqProductos suppresses the refresh.
        FormatoTextBox(sender, 55)
        If BloqProductos Then Exit Sub

        ' Stopping, disabling and re-enabling resets the countdown, so the timer ticks only once
        ' typing has paused for a full interval; each keystroke postpones it. The same pattern
        ' repeats in the handlers below.
        tEsperaTabla.Stop()
        tEsperaTabla.Enabled = False
        tEsperaTabla.Enabled = True
        tEsperaTabla.Start()
    End Sub

    Private Sub txtCodBarras_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        If BloqProductos Then Exit Sub

        tEsperaTabla.Stop()
        tEsperaTabla.Enabled = False
        tEsperaTabla.Enabled = True
        tEsperaTabla.Start()
    End Sub

    Private Sub txtCodPropio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        If BloqProductos Then Exit Sub

        tEsperaTabla.Stop()
        tEsperaTabla.Enabled = False
        tEsperaTabla.Enabled = True
        tEsperaTabla.Start()
    End Sub

    Private Sub txtCodigoArt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        If BloqProductos Then Exit Sub

        tEsperaTabla.Stop()
        tEsperaTabla.Enabled = False
        tEsperaTabla.Enabled = True
        tEsperaTabla.Start()
    End Sub

    Private Sub txtRefFab_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        If BloqProductos Then Exit Sub

        tEsperaTabla.Stop()
        tEsperaTabla.Enabled = False
        tEsperaTabla.Enabled = True
        tEsperaTabla.Start()
    End Sub

    ''' <summary>
    ''' List changes skip the formatting step and only restart the shared debounce timer.
    ''' </summary>
    Private Sub cmbFamilia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If BloqProductos Then Exit Sub

        tEsperaTabla.Stop()
        tEsperaTabla.Enabled = False
        tEsperaTabla.Enabled = True
        tEsperaTabla.Start()
    End Sub

    Private Sub cmbMarca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If BloqProductos Then Exit Sub

        tEsperaTabla.Stop()
        tEsperaTabla.Enabled = False
        tEsperaTabla.Enabled = True
        tEsperaTabla.Start()
    End Sub

    Private Sub tEsperaTabla_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tEsperaTabla.Tick
        ' The tick stops the timer so it fires once per pause; beyond that, this handler does no
        ' further work.
        tEsperaTabla.Stop()
        tEsperaTabla.Enabled = False

    End Sub

End Class
