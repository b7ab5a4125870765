' Runs the keyboard side of the point-of-sale form, turns the selected article into a ticket line,
' opens the invoice, movement and search dialogs, and prints the cash closing either as raw text
' to a ticket printer or as an A4 sheet. Keys are mapped to button clicks, and Enter reaches Pasar
' only when KeyDown has set Evento and the product list has focus (FocoProductos). The article
' search fills the article labels, paints the ask-quantity, ask-price and ask-description buttons
' brown when needed, then calls Pasar. Pasar reads those same labels and colours to choose which
' dialogs to show before adding the line. Both closing printouts read the same Cierre1 totals.
#Region " Imports "

Imports GestServicios.ModuloComun
Imports GestServicios.ComunTPV

#End Region

Partial Public Class frmTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Without Shift, function keys and the numeric keypad are turned into clicks on the form's
    ''' buttons; with Shift a second set of buttons is used. Cases with an empty body take the key
    ''' but do nothing, and keypad digits act only while FocoProductos is true.
    ''' </summary>
    Private Sub frmTPV_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F1 'V
                    btnVendedor.PerformClick()
                Case Keys.F4 'G  
                Case Keys.F5 'C
                    btnVenta.PerformClick()
                Case Keys.F6 'B
                    SetFocus2(txtBuscarCodigo)
                Case Keys.F7 'D
                    btnCantidad.PerformClick()
                Case Keys.F8 'E
                Case Keys.F9 'F
                    btnBusqueda.PerformClick()
                Case Keys.F10 'G
                Case Keys.F11 'H, INTRO
                    btnModificar.PerformClick()
                Case Keys.Escape 'N, BARRA espaciadora
                    btnSalir.PerformClick()
                Case Keys.F12 'Z
                    btnCancelar.PerformClick()
                Case Keys.NumPad0 '0, MARCA LATINA
                    If FocoProductos Then
                        ' While the quantity still shows the default "1" and CantidadInd is false,
                        ' it is cleared first, so pressing 0 gives "0" rather than "10".
                        If txtCantidad.Text = "1" And Not CantidadInd Then txtCantidad.Text = ""
                        btn0.PerformClick()
                    End If
                Case Keys.NumPad1 '1
                    If FocoProductos Then btn1.PerformClick()
                Case Keys.NumPad2 '2
                    If FocoProductos Then btn2.PerformClick()
                Case Keys.NumPad3 '3
                    If FocoProductos Then btn3.PerformClick()
                Case Keys.NumPad4 '4
                    If FocoProductos Then btn4.PerformClick()
                Case Keys.NumPad5 '5
                    If FocoProductos Then btn5.PerformClick()
                Case Keys.NumPad6 '6
                    If FocoProductos Then btn6.PerformClick()
                Case Keys.NumPad7 '7
                    If FocoProductos Then btn7.PerformClick()
                Case Keys.NumPad8 '8
                    If FocoProductos Then btn8.PerformClick()
                Case Keys.NumPad9 '9
                    If FocoProductos Then btn9.PerformClick()
                Case Keys.Decimal ',
                    If FocoProductos Then btnComa.PerformClick()
                Case Keys.Delete 'SUPR
                    If FocoProductos Then btnSup.PerformClick()
                Case Keys.Enter

                    ' Both flags are needed: Evento proves the matching KeyDown reached this form.
                    ' Clearing it afterwards means one Enter press adds at most one line.
                    If FocoProductos And Evento Then
                        e.Handled = True
                        btnEnter.PerformClick()
                        Evento = False
                    End If

            End Select
        Else
            ' Shift branch; Shift+F5 and Shift+F6 both open the invoice.
            Select Case e.KeyCode
                Case Keys.F1  'NO
                    btnCanVenta.PerformClick()
                Case Keys.F2 'PAPELERA
                    btnQuitar.PerformClick()
                Case Keys.F3 'C
                    btnConManual.PerformClick()
                Case Keys.F4 'VENTA
                    btnBuscarFac.PerformClick()
                Case Keys.F5 'Factura
                    btnFactura.PerformClick()
                Case Keys.F6
                    btnFactura.PerformClick()
                Case Keys.F7 'TICKET
                    btnTickets.PerformClick()
                Case Keys.F8 'SALIDA
                    btnNoCobrar.PerformClick()
                Case Keys.F9 'ENTRADA
                    btnMovimientos.PerformClick()
                Case Keys.F10 'RECIBO
                    btnCierre.PerformClick()
                Case Keys.F11 'INFORME
                    btnDevolucion.PerformClick()
                Case Keys.F12 'CIERRE
                    btnDescripcion.PerformClick()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Adds one ticket line for the article shown in the labels, after optionally asking for
    ''' quantity, price and description. A vendor must be chosen first: the vendor name is taken
    ''' from character 18 of the vendor button text, so a text of 17 characters or fewer gives ""
    ''' and the sale is refused.
    ''' </summary>
    Private Sub Pasar()

        Dim Texto As String, Cantidad As Decimal
        Dim Ds As DataSet, Precio As Object, Imp As Decimal, Rec As Decimal
        Dim CdArticulo As Integer, dr As DataRow
        Dim Coste As String, tmp As String, cad As String

        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR LA OPERACIÓN", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Defaults: quantity 1, and tax and surcharge 0 when the article has no tax row.
        Cantidad = 1
        Imp = 0
        Rec = 0

        ' Precio starts as the article name and is passed as the line's description; the price
        ' travels in tmp instead.
        Precio = lbArticulo.Text
        cad = ""
        Dim Referencia As Boolean = False
        Coste = ""

        Ds = New DataSet
        ' The LEFT JOIN still returns the article when it has no tax type; the null rate and
        ' surcharge then fall back to 0 through ExtraeCampo. Quotes in the code are doubled to
        ' keep the literal intact.
        ConsultaSQL("SELECT TiposIva.Valor As Impuestos,TiposIva.ValorRecargo AS RecargoVenta " & _
        "FROM Articulos LEFT OUTER JOIN TiposIva ON TiposIVa.NIva=Articulos.NIva  " & _
        "WHERE NArticulo='" & Replace(lblCdArticulo.Text, "'", "''") & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            Imp = CDec(ExtraeCampo(Ds.Tables(0).Rows(0)("Impuestos"), 0))
            Rec = CDec(ExtraeCampo(Ds.Tables(0).Rows(0)("RecargoVenta"), 0))
        End If

        'Pedir cantidad 
        tmp = lbPrecio.Text
        ' Brown is the flag set by btnBusqueda when the article has PedirCantidad, compared by
        ' colour name.
        If btnCantidad.BackColor.Name = Color.Brown.Name Then

            Dim dlg As New dlgModCantidad
            dlg.Owner = Me
            dlg.txtCantidad.Text = Cantidad
            dlg.ShowDialog()

            ' Quantity changes only on an accepted, numeric entry. The return box negates it, e.g.
            ' 3 becomes -3; otherwise it stays 1.
            If dlg.Aceptar Then
                If IsNumeric(dlg.txtCantidad.Text) Then
                    Cantidad = CDbl(dlg.txtCantidad.Text)
                    If dlg.ckDevolucion.Checked Then Cantidad = Cantidad * (-1)
                End If
            End If

        End If

        'Pedir Precio
        If btnModificar.BackColor.Name = Color.Brown.Name Then
            ' Shown only when the price button is brown (PedirPrecio).
            Dim dlg As New dlgModPrecio
            dlg.Owner = Me
            dlg.txtPrecio.Text = lbPrecio.Text
            dlg.ShowDialog()
            If dlg.Aceptar Then
                If IsNumeric(dlg.txtPrecio.Text) Then
                    ' After txtPrecio passes the numeric check, the price actually used is read
                    ' from the dialog's lblPrecio.
                    tmp = dlg.lblPrecio.Text
                End If
            End If
        End If

        'Pedir Descripcion
        Dim i As Integer
        If btnDescripcion.BackColor.Name = Color.Brown.Name Then
            ' Shown only when the description button is brown (PedirDescripcion); an accepted text
            ' replaces the name passed to the ticket.
            Dim dlg As New dlgModDescripcion
            dlg.Owner = Me
            dlg.txtDescripcion.Text = lbArticulo.Text
            dlg.ShowDialog()
            If dlg.Aceptar Then
                Precio = dlg.txtDescripcion.Text
            End If
        End If

        Texto = ""
        ' The empty-article check comes after the dialogs, so they can appear even when nothing is
        ' selected.
        If lbArticulo.Text = "" Then
            MsgBox("Seleciona el artículo del que va a ser descontado.", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' Arguments go in this order: quantity, description, price text, article code, an
            ' empty field, an empty cost, tax rate and surcharge.
            Call AñadirLinTicket(Cantidad, Precio, tmp, lblCdArticulo.Text, "", Coste, Imp, Rec)
            ' Resets quantity to 1, clicks cancel and returns focus to the code box so the next
            ' scan lands there.
            txtCantidad.Text = 1
            btnCancelar.PerformClick()
            SetFocus2(txtBuscarCodigo)

        End If

    End Sub

    ''' <summary>
    ''' Opens the cash movements dialog; it needs the same vendor check as Pasar.
    ''' </summary>
    Private Sub btnMovimientos_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMovimientos.Click

        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR LA OPERACIÓN", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        Dim Dlg As New frmMovimientos
        Dlg.Owner = Me
        Dlg.ShowDialog()
        SetFocus2(txtBuscarCodigo)

    End Sub

    ''' <summary>
    ''' Opens the invoice dialog for the current ticket. The total is parsed from character 33 of
    ''' the sale button text, and a zero total exits without a message.
    ''' </summary>
    Private Sub btnFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFactura.Click
        Dim VenGuardado As Boolean
        If CDbl(Mid(btnVenta.Text, 33)) = 0 Then Exit Sub

        ' A grid with a single row counts as having no lines.
        If lstTicket1.Rows.Count = 1 Then
            MsgBox("No hay conceptos o artículos.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        VenGuardado = False

        Dim dlg As New frmDetalleFactura
        dlg.Owner = Me
        dlg.FacturaTPV = True
        ' The dialog gets the form's own grid, not a copy of its rows.
        dlg.lstTicket1 = Me.lstTicket1
        dlg.ShowDialog()
        VenGuardado = dlg.Guardada
        If VenGuardado Then

            ' Only a saved invoice resets the ticket: the first 33 characters are kept with total
            ' "00,00", the rows are cleared and a new ticket number is fetched. Any error left in
            ' Err is then shown.
            btnVenta.Text = Mid(btnVenta.Text, 1, 33) & "00,00"
            lstTicket1.Rows.Clear()
            lbNTicket.Text = "VENTA Nº: " & SacarTicket()
            If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical)

        End If
        SetFocus2(txtBuscarCodigo)
    End Sub

    ''' <summary>
    ''' Returns the article's Precio column, or 0 (the Decimal default) when no row matches the
    ''' code.
    ''' </summary>
    Private Function ExtraerPrecio(ByVal NArticulo As String) As Decimal

        Dim Ds As DataSet, dr As DataRow
        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", Ds)
        Dim Precio As Decimal, NFamiliaT As String, NSubFamiliaT As String, NGrupoT As String
        If Ds.Tables(0).Rows.Count > 0 Then
            NFamiliaT = ExtraeCampo(Ds.Tables(0).Rows(0)("NFamilia"), Ds)
            NSubFamiliaT = ExtraeCampo(Ds.Tables(0).Rows(0)("NSubfamilia"), Ds)
            NGrupoT = ExtraeCampo(Ds.Tables(0).Rows(0)("NGrupo"), Ds)
            Precio = ExtraeCampo(Ds.Tables(0).Rows(0)("Precio"), 0)
        End If

        Return Precio
    End Function

    ''' <summary>
    ''' Focus flags that enable the numeric keypad in frmTPV_KeyUp.
    ''' </summary>
    Private Sub lstProductos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FocoProductos = True
    End Sub

    Private Sub lstProductos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FocoProductos = False
    End Sub


    ''' <summary>
    ''' Reached from Enter in frmTPV_KeyUp or a direct click.
    ''' </summary>
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        Pasar()
    End Sub

    ''' <summary>
    ''' Opens the generic search in mode 15; its result is not read here.
    ''' </summary>
    Private Sub btnBuscarFac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFac.Click

        Dim dlg As New dlgBuscador
        dlg.TipoBuscador = 15
        dlg.Owner = Me
        dlg.ShowDialog()

    End Sub

    'IMPRIMIR CIERRE
    Private Sub ImprimirCierre()

        Dim NCuerpo As String, NumD As String, NumV As String, MEntrada As String
        Dim Item As ListViewItem
        Dim MSaldo As String, NSaldoUltimo As String, MSalida As String, MDevolucion As String, MDevolucion1 As String
        Dim MDevolucion2 As String, MTotal As String, MTotal1 As String, MTotal2 As String, NUltimo As String

        NCuerpo = " " & vbCrLf & " " & vbCrLf & Ticket.CabLin1 & vbCrLf & Ticket.CabLin2 & vbCrLf & Ticket.CabLin3 & vbCrLf & _
                  Ticket.CabLin4 & vbCrLf & Ticket.CabLin5 & vbCrLf & Ticket.CabLin6 & vbCrLf & Ticket.CabLin7 & vbCrLf & " " & vbCrLf & _
                  "TICKET DE CIERRE Nº: " & Cierre1.NumCierre & vbCrLf & _
                  "CAJA: " & CodigoCajon & "   SERIE: " & CajaActual & _
                  vbCrLf & " " & vbCrLf & _
                  "----------------------------------------" & vbCrLf & " " & vbCrLf & _
                  "ULTIMO CIERRE:      "

        ' The previous closing value is padded as is, with no number formatting; text longer than
        ' 15 characters is left unchanged.
        NUltimo = Cierre1.Ultimo
        While Len(NUltimo) < 15
            NUltimo = " " & NUltimo
        End While
        NCuerpo = NCuerpo & NUltimo & vbCrLf

        NCuerpo = NCuerpo & "SALDO ULTIMO:       "
        If IsNumeric(Cierre1.SalUltimo) Then
            NSaldoUltimo = Format(CDbl(Cierre1.SalUltimo), "0.00")
        Else
            NSaldoUltimo = "0.00"
        End If
        While Len(NSaldoUltimo) < 15
            NSaldoUltimo = " " & NSaldoUltimo
        End While
        NCuerpo = NCuerpo & NSaldoUltimo & vbCrLf

        NCuerpo = NCuerpo & "Nº TICKETS COBR:    "
        ' Counts use format "0" and amounts use "0.00". A value that is not numeric is replaced by
        ' "0" before CDbl, so the conversion does not fail.
        NumV = Format(CDbl(IIf(IsNumeric(Cierre1.CountTickets), Cierre1.CountTickets, "0")), "0")
        While Len(NumV) < 15
            NumV = " " & NumV
        End While
        NCuerpo = NCuerpo & NumV & vbCrLf

        NCuerpo = NCuerpo & "TOT. TICKETS COBR:  "
        MTotal = Format(CDbl(IIf(IsNumeric(Cierre1.SumTickets), Cierre1.SumTickets, "0")), "0.00")
        While Len(MTotal) < 15
            MTotal = " " & MTotal
        End While
        NCuerpo = NCuerpo & MTotal & vbCrLf

        NCuerpo = NCuerpo & "TICKETS EFECTIVO:   "
        MTotal1 = Format(CDbl(IIf(IsNumeric(Cierre1.SumTicketsEfectivo), Cierre1.SumTicketsEfectivo, "0")), "0.00")
        While Len(MTotal1) < 15
            MTotal1 = " " & MTotal1
        End While
        NCuerpo = NCuerpo & MTotal1 & vbCrLf

        NCuerpo = NCuerpo & "TICKETS TARJETA:    "
        MTotal2 = Format(CDbl(IIf(IsNumeric(Cierre1.SumTicketsTarjeta), Cierre1.SumTicketsTarjeta, "0")), "0.00")
        While Len(MTotal2) < 15
            MTotal2 = " " & MTotal2
        End While
        NCuerpo = NCuerpo & MTotal2 & vbCrLf

        NCuerpo = NCuerpo & "Nº DEVOLUCIONES:    "
        NumD = Format(CDbl(IIf(IsNumeric(Cierre1.CountDevoluciones), Cierre1.CountDevoluciones, "0")), "0")
        While Len(NumD) < 15
            NumD = " " & NumD
        End While
        NCuerpo = NCuerpo & NumD & vbCrLf

        NCuerpo = NCuerpo & "TOTAL DEVOLUCIONES: "
        MDevolucion = Format(CDbl(IIf(IsNumeric(Cierre1.SumDevoluciones), Cierre1.SumDevoluciones, "0")), "0.00")
        While Len(MDevolucion) < 15
            MDevolucion = " " & MDevolucion
        End While
        NCuerpo = NCuerpo & MDevolucion & vbCrLf

        NCuerpo = NCuerpo & "DEVOLUC. EFECTIVO:  "
        MDevolucion1 = Format(CDbl(IIf(IsNumeric(Cierre1.SumDevolucionesEfectivo), Cierre1.SumDevolucionesEfectivo, "0")), "0.00")
        While Len(MDevolucion1) < 15
            MDevolucion1 = " " & MDevolucion1
        End While
        NCuerpo = NCuerpo & MDevolucion1 & vbCrLf

        NCuerpo = NCuerpo & "DEVOLUC. TARJETA:   "
        MDevolucion2 = Format(CDbl(IIf(IsNumeric(Cierre1.SumDevolucionesTarjeta), Cierre1.SumDevolucionesTarjeta, "0")), "0.00")
        While Len(MDevolucion2) < 15
            MDevolucion2 = " " & MDevolucion2
        End While
        NCuerpo = NCuerpo & MDevolucion2 & vbCrLf

        NCuerpo = NCuerpo & "SALIDAS:            "
        MSalida = Format(CDbl(IIf(IsNumeric(Cierre1.Salidas), Cierre1.Salidas, "0")), "0.00")
        While Len(MSalida) < 15
            MSalida = " " & MSalida
        End While
        NCuerpo = NCuerpo & MSalida & vbCrLf

        NCuerpo = NCuerpo & "ENTRADAS:           "
        MEntrada = Format(CDbl(IIf(IsNumeric(Cierre1.Entradas), Cierre1.Entradas, "0")), "0.00")
        While Len(MEntrada) < 15
            MEntrada = " " & MEntrada
        End While
        NCuerpo = NCuerpo & MEntrada & vbCrLf

        NCuerpo = NCuerpo & "SALDO ACTUAL:       "
        If IsNumeric(Cierre1.SalActual) Then
            MSaldo = Format(CDbl(IIf(IsNumeric(Cierre1.SalActual), Cierre1.SalActual, "0")), "0.00")
        Else
            MSaldo = "0.00"
        End If
        While Len(MSaldo) < 15
            MSaldo = " " & MSaldo
        End While
        NCuerpo = NCuerpo & MSaldo & vbCrLf

        NCuerpo = NCuerpo & " " & vbCrLf
        NCuerpo = NCuerpo & "----------------------------------------" & vbCrLf & " " & vbCrLf
        NCuerpo = NCuerpo & "      DESGLOSE DEL TOTAL RECAUDADO" & vbCrLf & "BASE IMP.  IVA(%)   CUOTA IVA     TOTAL" & vbCrLf

        ' One row per tax rate, built from subitems 1 to 5. The rate column adds "+surcharge" when
        ' the surcharge is not zero, e.g. 21 with 5.2 gives "21+5.2". Widths 9+2+6+2+9+2+9+1 add
        ' to 40, the width of the dashed separators.
        For Each Item In Cierre1.TablaIva.Items
            NCuerpo = NCuerpo & RellenaCar(Item.SubItems(1).Text, 9, " ") & "  "
            NCuerpo = NCuerpo & RellenaCar(Item.SubItems(2).Text & IIf(TextoNumerico(Item.SubItems(3).Text, "0") <> 0, "+" & Item.SubItems(3).Text, ""), 6, " ") & "  "
            NCuerpo = NCuerpo & RellenaCar(Item.SubItems(4).Text, 9, " ") & "  "
            NCuerpo = NCuerpo & RellenaCar(Item.SubItems(5).Text, 9, " ") & " "
        Next

        NCuerpo = NCuerpo & " " & vbCrLf
        NCuerpo = NCuerpo & "----------------------------------------" & vbCrLf & " " & vbCrLf
        ' The vendor name is taken from character 18 of the vendor button text, the same offset as
        ' the vendor check.
        NCuerpo = NCuerpo & "Cierre realizado por: " & Mid(btnVendedor.Text, 18) & vbCrLf
        NCuerpo = NCuerpo & "Fecha / Hora: " & Format(Now, "dd/MM/yy HH:mm") & vbCrLf & " " & vbCrLf & _
                    " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf


        ' Accents are removed because the text is sent as raw characters to the printer.
        NCuerpo = QuitarAcentos(NCuerpo)

        ' The four cutter settings hold character codes as text; each is trimmed and turned into a
        ' character with Chr.
        If Ticket.Cortador Then
            NCuerpo = NCuerpo & Chr(Trim(Ticket.Corta1)) & Chr(Trim(Ticket.Corta2)) & Chr(Trim(Ticket.Corta3)) & Chr(Trim(Ticket.Corta4))
        End If

        ' Printing errors are swallowed until On Error GoTo 0, so a failed print leaves no
        ' message.
        Err.Number = 0
        On Error Resume Next

        ' With no default ticket printer, the user picks one. It is stored both in
        ' dsTPV.Impresoras (cleared first, so it keeps a single row) and in ImpresorasDef.Tickets,
        ' so later prints go straight to it. Cancelling prints nothing.
        If IsNothing(ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings = New Drawing.Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)

            If Impresoras.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                dsTPV.Impresoras.Rows.Clear()
                dsTPV.Impresoras.AddImpresorasRow(Impresoras.PrinterSettings.PrinterName)
                ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, NCuerpo)
            End If
        Else
            RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, NCuerpo)
        End If
        On Error GoTo 0
        SetFocus2(txtBuscarCodigo)

    End Sub

    'IMPRIMIR CIERRE EN FOLIO A4
    Private Sub ImprimirCierre2()
        ' The A4 version passes the totals as a string array in a fixed order, ending with
        ' TotalBase and TotalRecaudado, which the text ticket does not print. Reordering the array
        ' changes which value lands in each field of FichaCierre2.
        With Cierre1
            ImprimirFichaCierre(New FichaCierre2, .NumCierre, CodigoCajon, CajaActual, Mid(btnVendedor.Text, 18), Now, _
                                New String() {.Ultimo, .SalUltimo, .CountTickets, .SumTickets, .SumTicketsEfectivo, .SumTicketsTarjeta, .CountDevoluciones, .SumDevoluciones, _
                                              .SumDevolucionesEfectivo, .SumDevolucionesTarjeta, .Salidas, .Entradas, .SalActual, .TotalBase, .TotalRecaudado}, .TablaIva)
        End With
        SetFocus2(txtBuscarCodigo)
    End Sub

    ''' <summary>
    ''' Reformats the price label on each change, with 5 as the format argument.
    ''' </summary>
    Private Sub lbPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbPrecio.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    ''' <summary>
    ''' Opens article search and, when an article is picked, loads its data and adds it to the
    ''' ticket at once through Pasar.
    ''' </summary>
    Private Sub btnBusqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBusqueda.Click

        Dim dr As DataRow

        ' The scanner timer is stopped while the modal search is open and restarted afterwards.
        tmrEscaner.Enabled = False
        tmrEscaner.Stop()

        Dim dlg As New dlgBuscarArticulo
        dlg.Owner = Me
        dlg.SeleccionMultiple = False
        dlg.procedeTPV = True
        dlg.ShowDialog()

        tmrEscaner.Enabled = True
        tmrEscaner.Start()

        If dlg.NArticulo <> "" Then
            Dim Ds As New DataSet
            lblCdArticulo.Text = dlg.NArticulo
            ConsultaSQL("SELECT Articulos.Nombre, Articulos.NArticulo,Articulos.Referencia, " & _
            " Precio as PVP,Articulos.Descripcion,Articulos.PedirCantidad,Articulos.PedirPrecio,Articulos.PedirDescripcion" & _
            " FROM Articulos WHERE Articulos.NArticulo='" & Replace(lblCdArticulo.Text, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                For Each dr In Ds.Tables(0).Rows
                    lbArticulo.Text = Trim(ExtraeCampo(dr("Nombre"), ""))
                    lbPrecio.Text = ExtraeCampo(dr("PVP"), 0)
                    lbDescripcion.Text = ExtraeCampo(dr("Descripcion"), "")
                    lbCodBarras.Text = ""
                    ' These lines only set the brown ask flags; they never clear them. Pasar reads
                    ' the colours right after.
                    If ExtraeCampo(dr("PedirCantidad"), False) Then btnCantidad.BackColor = Color.Brown
                    If ExtraeCampo(dr("PedirPrecio"), False) Then btnModificar.BackColor = Color.Brown
                    If ExtraeCampo(dr("PedirDescripcion"), False) Then btnDescripcion.BackColor = Color.Brown

                    txtBuscarCodigo.Text = lbCodBarras.Text
                    lbRefFab.Text = ExtraeCampo(dr("Referencia"), "")
                    ' A quantity of zero or non-numeric text is reset to 1, and CantidadInd is
                    ' cleared.
                    If Val(txtCantidad.Text) = 0 Then txtCantidad.Text = "1"
                    CantidadInd = False

                Next
            End If
            ' Swaps the last-sale panel for the article panel and blanks the last-sale figures.
            gbUltimaVenta.Visible = False
            gbArticulo.Visible = True


            lblTotalUltima.Text = ""
            lbEntregaEfectivo.Text = ""
            lbEntregaTarjeta.Text = ""
            lblDevolucion.Text = ""

            Pasar()
        End If
        ' Clears any pending Enter flag so a stale press cannot trigger Pasar later.
        Evento = False

    End Sub

    ''' <summary>
    ''' Arms the Enter handling in frmTPV_KeyUp; only an Enter whose KeyDown reached this form can
    ''' add a line.
    ''' </summary>
    Private Sub frmTPV_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            Evento = True
        End If
    End Sub

End Class
