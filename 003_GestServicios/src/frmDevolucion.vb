' Handles returns against an existing till ticket. The user identifies the original by series,
' year, terminal and an eight-digit number; CargarTicket copies its lines into lstTicket. Lines
' are then moved into lstDevolucion, or articles are scanned straight into it, and the return
' total is kept as the text after the label prefix of lbVenta1. On accept, the chosen option
' decides what happens. An exchange only closes the form. Otherwise a new "D" numbered header and
' its lines are written with negative amounts, the stock is put back, points are taken off the
' customer and a voucher can be printed. Rows painted with the colour FromArgb(-16192) mark lines
' that were not charged, and every total counts them as zero.
Imports System.Data.SqlClient

Public Class frmDevolucion
    ''' <summary>
    ''' Set by DesBloquear and cleared by Bloquear, so it is True only while a ticket with at least
    ''' one line is loaded. btnImprimir checks it before printing.
    ''' </summary>
    Dim ExisteTicket As Boolean = False
    ''' <summary>
    ''' Set on Enter key-down in txtBuscarCodigo and consumed on the matching key-up, so an article
    ''' is added only when the whole Enter press happened in that box.
    ''' </summary>
    Dim EventoBuscar As Boolean
    ''' <summary>
    ''' Set by the form's KeyDown and cleared by its KeyUp handler. Function keys therefore act only
    ''' when their press was also seen by this form.
    ''' </summary>
    Dim EventoTecla As Boolean = False
    ''' <summary>
    ''' When True, the form's KeyUp ignores all shortcut keys. btnAñadir resets it to False when it
    ''' finishes.
    ''' </summary>
    Dim BloqueoTeclas As Boolean = False
    ''' <summary>
    ''' Amount left owed as a voucher. btnAceptar sets it, writes it negated to the header and
    ''' passes it to the voucher print. ImprimirDevolucion reads it to choose its footer.
    ''' </summary>
    Dim Pendiente As Double
    ''' <summary>
    ''' Amount paid back in money, filled in the same branches of btnAceptar as Pendiente. It is
    ''' used for the movement record, the header and the printed footers.
    ''' </summary>
    Dim Cobrado As Double
    ''' <summary>
    ''' Points to take back from the customer. CargarTicket and btnPasaTodo load it from the
    ''' original ticket. Any partial or manual change to the return list resets it to 0, so points
    ''' are reversed only when the whole ticket is returned.
    ''' </summary>
    Public PuntosDevolucion As Double
    ''' <summary>
    ''' Public so the caller can read it after the form closes. It is True when the exchange option
    ''' was accepted, in which case nothing was written, and False after a completed refund or
    ''' voucher.
    ''' </summary>
    Public Cambio As Boolean

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#Region "FormLoad"
    ''' <summary>
    ''' The order matters. The next free return number is shown first, the line buttons are locked
    ''' until a ticket loads, and then the combos get their default selections so that typing a
    ''' ticket number can load it at once.
    ''' </summary>
    Private Sub frmDevolucion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbNDevolucion.Text = SacarDevolucion()
        Bloquear()
        RellenaCombos()
        SetFocus2(txtBuscarCodigo)
    End Sub
#End Region

    ''' <summary>
    ''' Builds the next return number as "D" + two-digit year + terminal code + "00" + a six-digit
    ''' counter. The query takes the highest last-six-character counter among this year's "D"
    ''' numbers for this terminal. It assumes a two-character terminal code at positions 4-5. With
    ''' no match MAX returns NULL and the counter starts at 00000001. If the highest suffix is
    ''' "000041", Val gives 41, plus 1 is 42, and RellenaCar pads it to six characters with "0".
    ''' </summary>
    Public Function SacarDevolucion() As String
        Dim TDTDs As DataSet
        ConsultaSQL("SELECT MAX(right(NTicket,6)) AS Ticket FROM CabTicket WHERE (SUBSTRING(NTicket, 1, 1)='D') and (SUBSTRING(NTicket, 2, 2) = '" & Format(Now, "yy") & "') AND (SUBSTRING(NTicket, 6, 2) like '__') AND (SUBSTRING(NTicket, 4, 2) = '" & LiteralSQL(ComunTPV.CodigoTerminal) & "')", TDTDs)
        If IsDBNull(TDTDs.Tables(0).Rows(0).Item(0)) Then
            SacarDevolucion = "D" & Format(Now, "yy") & ComunTPV.CodigoTerminal & "00000001"
        Else
            SacarDevolucion = "D" & Format(Now, "yy") & ComunTPV.CodigoTerminal & "00" & RellenaCar(Val(TDTDs.Tables(0).Rows(0).Item(0)) + 1, 6, "0")
        End If
    End Function

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a single-quoted SQL literal; for example
    ''' a'b becomes a''b. Every query in this form is built by string concatenation and passes user
    ''' or screen values through this function or through an equivalent Replace.
    ''' </summary>
    Private Function LiteralSQL(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

    ''' <summary>
    ''' Appends one line of the original ticket to lstTicket. Columns after the quantity are: 1
    ''' concept, 2 unit price, 3 line total, 4 article code, 5 store code, 6 price code, 7
    ''' discounted price, 8 VAT rate, 9 surcharge rate. btnPasa1 and btnPasaTodo read these
    ''' positions, so the order must not change.
    ''' </summary>
    Public Sub AñadirLinTicket(ByVal Cantidad As String, ByVal Concepto As String, ByVal Precio As String, ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal PrecioDescuento As Double, ByVal CodPrecio As String, ByVal ValorIva As Double, ByVal ValorRecargo As Double)
        ' Empty strings become "0" so the CDbl calls below do not fail on a blank price or
        ' quantity.
        If Precio = "" Then Precio = "0"
        If Cantidad = "" Then Cantidad = "0"
        Dim I As ListViewItem
        I = lstTicket.Items.Add(Cantidad)
        I.SubItems.Add(Concepto)
        I.SubItems.Add(Format(CDbl(Precio), ModuloComun.DecimVenta))
        ' The line total is the unit price times the quantity; for example 3 × 2.50 = 7.50,
        ' formatted with ModuloComun.DecimVenta.
        I.SubItems.Add(Format(CDbl(Precio) * CDbl(Cantidad), ModuloComun.DecimVenta))
        I.SubItems.Add(CodArticulo)
        I.SubItems.Add(CodAlmacen)
        I.SubItems.Add(CodPrecio)
        I.SubItems.Add(Format(PrecioDescuento, ModuloComun.DecimVenta))
        I.SubItems.Add(ValorIva)
        I.SubItems.Add(ValorRecargo)
        I = Nothing
    End Sub

    ''' <summary>
    ''' Appends a line to the return list, lstDevolucion. It has no discounted-price column, so here
    ''' column 7 is the VAT rate and column 8 the surcharge rate. btnAceptar, RegularStock and the
    ''' print routines rely on this layout: 2 price, 3 total, 4 article code, 5 store, 6 price code.
    ''' </summary>
    Public Sub AñadirLinTicket1(ByVal Cantidad As String, ByVal Concepto As String, ByVal Precio As String, ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal CodPrecio As String, ByVal ValorIva As String, ByVal ValorRecargo As String)
        If Precio = "" Then Precio = "0"
        If Cantidad = "" Then Cantidad = "0"
        Dim ValorDto As Double
        ValorDto = Microsoft.VisualBasic.Right(lbDescuento.Text, 5)
        Dim I As ListViewItem
        I = lstDevolucion.Items.Add(Cantidad)
        I.SubItems.Add(Concepto)
        I.SubItems.Add(Format(CDbl(Precio), ModuloComun.DecimVenta))
        I.SubItems.Add(Format(CDbl(Precio) * CDbl(Cantidad), ModuloComun.DecimVenta))
        I.SubItems.Add(CodArticulo)
        I.SubItems.Add(CodAlmacen)
        I.SubItems.Add(CodPrecio)
        I.SubItems.Add(ValorIva)
        I.SubItems.Add(ValorRecargo)
        I = Nothing
    End Sub

    ''' <summary>
    ''' Adds up column 3 (line totals) of lstTicket. A row with the not-charged colour contributes
    ''' "0" instead of its text. TextoNumerico is given "0" as its second argument.
    ''' </summary>
    Public Function Calculo() As Double
        Dim I As Integer
        Dim X As Double = 0
        For I = 0 To lstTicket.Items.Count - 1
            X = X + TextoNumerico(IIf(lstTicket.Items(I).BackColor.Name = Drawing.Color.FromArgb(-16192).Name, "0", lstTicket.Items(I).SubItems(3).Text), "0")
        Next
        Calculo = X
    End Function

    ''' <summary>
    ''' Same sum as Calculo but over lstDevolucion. Every action that changes the return list writes
    ''' Math.Round(CalculoDev, 2) after the first 14 characters of lbVenta1. btnAceptar reads that
    ''' amount back from character 15 onward.
    ''' </summary>
    Public Function CalculoDev() As Double
        Dim I As Integer
        Dim X As Double = 0
        For I = 0 To lstDevolucion.Items.Count - 1
            X = X + TextoNumerico(IIf(lstDevolucion.Items(I).BackColor.Name = Drawing.Color.FromArgb(-16192).Name, "0", lstDevolucion.Items(I).SubItems(3).Text), "0")
        Next
        CalculoDev = X
    End Function

    Private Sub txtNTicket_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNTicket.TextChanged
        ' Any text that is not numeric is wiped. A ticket loads only when exactly eight digits are
        ' present and the series, year and terminal combos all have a selection; anything else
        ' locks the line buttons. Changing a combo alone does not reload, because only this text
        ' change triggers CargarTicket.
        FormatoTextBox(sender, 1)
        If txtNTicket.Text = "" Then Exit Sub
        If Not IsNumeric(txtNTicket.Text) Then
            txtNTicket.Text = ""
            Exit Sub
        End If
        If txtNTicket.Text.Length = 8 And cmbSerie.SelectedIndex >= 0 And cmbAño.SelectedIndex >= 0 And cmbTerminal.SelectedIndex >= 0 Then
            CargarTicket()
        Else
            Bloquear()
        End If
    End Sub

    ''' <summary>
    ''' The full ticket number is series + year + terminal + the eight-digit text, 13 characters in
    ''' all. Both lists are cleared first, so a new ticket never mixes with the previous one or with
    ''' a return in progress.
    ''' </summary>
    Private Sub CargarTicket()
        Dim I As DataRow
        Dim TDTickets As New DataSet
        ConsultaSQL("SELECT Cantidad,Concepto,PVP,CodArticulo,CodAlmacen,Indice,Cobrar, Descuento,Total,PVPDescuento,CodPrecio,Tickets.ValorIva as ValorIva,Tickets.ValorRecargo,Puntos FROM Tickets INNER JOIN CabTicket ON Tickets.NTicket=CabTicket.NTicket WHERE CabTicket.NTicket='" & LiteralSQL(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text) & "' ORDER BY Indice", TDTickets)
        lstTicket.Items.Clear()
        lstDevolucion.Items.Clear()
        If TDTickets.Tables(0).Rows.Count > 0 Then
            For Each I In TDTickets.Tables(0).Rows
                ' The discounted price is converted to text with CStr because AñadirLinTicket
                ' takes it as a Double parameter placed in column 7. Missing quantities default to
                ' 0 and missing texts to "".
                AñadirLinTicket(ExtraeCampo(I("Cantidad"), 0), ExtraeCampo(I("Concepto"), ""), ExtraeCampo(I("PVP"), ""), ExtraeCampo(I("CodArticulo"), ""), ExtraeCampo(I("CodAlmacen"), ""), CStr(ExtraeCampo(I("PVPDescuento"), 0)), ExtraeCampo(I("CodPrecio"), ""), ExtraeCampo(I("ValorIva"), 0), ExtraeCampo(I("ValorRecargo"), 0))
                ' A line stored with Cobrar false gets the marker colour, which makes every total
                ' and print in this form treat it as zero.
                If Not ExtraeCampo(I("Cobrar"), True) Then
                    lstTicket.Items(lstTicket.Items.Count - 1).BackColor = Drawing.Color.FromArgb(-16192)
                End If
            Next
            DesBloquear()
            lbDescuento.Text = Mid(lbDescuento.Text, 1, 11) & Format(Math.Round(ExtraeCampo(I("Descuento"), 0), 2), "0.00")
            lbVenta.Text = Mid(lbVenta.Text, 1, 14) & Format(Math.Round(ExtraeCampo(I("Total"), 0), 2), "0.00")
            PuntosDevolucion = ExtraeCampo(ExtraeCampo(I("Puntos"), 0), "")
        Else
            ' No rows means no such ticket: buttons stay locked and ExisteTicket becomes False.
            Bloquear()
        End If
    End Sub

    ''' <summary>
    ''' Requires at least one return line. Of the three options, opCambio only sets Cambio and
    ''' closes. opDevolucion refunds, and the remaining option (neither opCambio nor opDevolucion
    ''' checked) leaves the amount as a voucher. Points are kept only for opDevolucion.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If lstDevolucion.Items.Count > 0 Then

            If opDevolucion.Checked = False Then PuntosDevolucion = 0

            If opCambio.Checked = False Then
                If MsgBox("¿CONFIRMA QUE DESEA REALIZAR LA DEVOLUCION?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim CDTickets As DataSet
                    ' The original header is read to find its customer. The voucher branches below
                    ' also use its Estado to decide whether to print.
                    ConsultaSQL("SELECT * FROM CabTicket WHERE NTicket='" & LiteralSQL(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text) & "'", CDTickets)
                    Dim Cliente As String
                    If CDTickets.Tables(0).Rows.Count > 0 Then
                        Cliente = ExtraeCampo(CDTickets.Tables(0).Rows(0).Item("Cliente"), "")
                    Else
                        Cliente = ""
                    End If
                    Dim Pago As Integer
                    Dim Tarjeta As String
                    Dim Imprimir As Boolean
                    ' With a customer and a refund, the dialog starts with the return total in
                    ' both the total and amount-given boxes. Whatever part is not given back stays
                    ' as Pendiente. Cancelling leaves the form open with nothing written.
                    If Cliente <> "" Then
                        If opDevolucion.Checked Then
                            Dim frmDev As New dlgGenerarDevolucion
                            frmDev.Owner = Me
                            frmDev.lblTotal.Text = Mid(Me.lbVenta1.Text, 15)
                            frmDev.txtEntrega.Text = Mid(Me.lbVenta1.Text, 15)
                            frmDev.ShowDialog()
                            If frmDev.DialogResult = Windows.Forms.DialogResult.OK Then
                                Pendiente = frmDev.lblPendiente.Text
                                Cobrado = frmDev.txtEntrega.Text
                                Pago = frmDev.Pago
                                Tarjeta = frmDev.Tarjeta
                                Imprimir = frmDev.Imprimir
                            Else
                                Exit Sub
                            End If
                        Else
                            ' With a customer and a voucher, the whole return amount becomes
                            ' Pendiente, nothing is paid out and Pago is 1. The voucher prints
                            ' only if the original header's Estado is "C". Rows(0) exists here
                            ' because a customer was found in it.
                            Pendiente = CDbl(Mid(Me.lbVenta1.Text, 15))
                            Cobrado = 0
                            Pago = 1
                            Tarjeta = ""
                            Imprimir = IIf(ExtraeCampo(CDTickets.Tables(0).Rows(0).Item("Estado"), "") = "C", True, False)
                        End If
                    Else
                        ' Without a customer, the refund dialog hides the amount-given and pending
                        ' fields. The whole amount is paid out, so Pendiente is 0 and Cobrado is
                        ' the full return total.
                        If opDevolucion.Checked Then
                            Dim frmDev As New dlgGenerarDevolucion
                            frmDev.Owner = Me
                            frmDev.lblTotal.Text = Mid(Me.lbVenta1.Text, 15)
                            frmDev.txtEntrega.Visible = False
                            frmDev.lblPendiente.Visible = False
                            frmDev.Label1.Visible = False
                            frmDev.Label2.Visible = False
                            frmDev.ShowDialog()
                            If frmDev.DialogResult = Windows.Forms.DialogResult.OK Then
                                Pendiente = 0
                                Cobrado = ComunTPV.Val2(Mid(Me.lbVenta1.Text, 15))
                                Pago = frmDev.Pago
                                Tarjeta = frmDev.Tarjeta
                                Imprimir = frmDev.Imprimir
                            Else
                                Exit Sub
                            End If
                        Else
                            ' Without a customer, a voucher first asks for one with dlgBuscador.
                            ' If none is picked, Cliente stays "". The Estado check tests the row
                            ' count first because the original header may not exist.
                            Dim frm As New dlgBuscador
                            frm.TipoBuscador = 1
                            frm.Owner = Me
                            frm.ShowDialog()
                            If frm.Codigo <> "" Then Cliente = frm.Codigo
                            Pendiente = CDbl(Mid(Me.lbVenta1.Text, 15))
                            Cobrado = 0
                            Pago = 1
                            Tarjeta = ""
                            Imprimir = IIf(CDTickets.Tables(0).Rows.Count > 0 AndAlso ExtraeCampo(CDTickets.Tables(0).Rows(0).Item("Estado"), "") = "C", True, False)
                        End If
                    End If
                    ' The number is recomputed just before writing, so any "D" number created
                    ' since the form loaded is skipped over rather than reused.
                    lbNDevolucion.Text = SacarDevolucion()
                    ' A return with an amount still owed is stored as "P"; otherwise it is "C".
                    ' For example, Pendiente 5 gives "P" and Pendiente 0 gives "C".
                    Dim Estado As String = IIf(Pendiente > 0, "P", "C")
                    Movimientos(Now, "5", lbNDevolucion.Text, "DEVOLUCION TICKET", RellenaCar(CodVendedor, 2, "0"), CDbl(CStr(Cobrado)), Estado, CDbl(CStr(Cobrado)), CDbl(CStr(Pendiente)), Pago, Tarjeta)
                    ' Only the last five characters of lbDescuento are read, so the discount is
                    ' expected to fit that width, e.g. "10.00".
                    Dim DescuentoTotal As Double = Microsoft.VisualBasic.Right(lbDescuento.Text, 5)
                    ' Amounts in the header are stored with a negative sign. TotalSinDescuento
                    ' here is -T / (1 - D/100), e.g. T = 90 and D = 10 give -100.
                    EjecutaSQL("INSERT INTO CabTicket(NTicket,Puntos,TotalSinDescuento,Cambio,Entrega,Pago,Tarjeta,Fecha_Hora,Vendedor,CodCajon,Descuento,Total,Cliente,Pendiente,Cobrado,Estado,NTicketOriginal) VALUES ('" & LiteralSQL(lbNDevolucion.Text) & "','" & -PuntosDevolucion & "'," & Str(-ComunTPV.Val2(Mid(Me.lbVenta1.Text, 15)) / (1 - DescuentoTotal / 100)) & ",0,0,'" & Pago & "','" & LiteralSQL(CStr(IIf(Tarjeta = "", "0", Tarjeta))) & "','" & Format(Now, "dd/MM/yy HH:mm") & "','" & LiteralSQL(CodVendedor) & "','" & LiteralSQL(CodigoCajon) & "','" & Str(ComunTPV.Val2(CStr(DescuentoTotal))) & "','" & Str(-ComunTPV.Val2(Mid(Me.lbVenta1.Text, 15))) & "','" & LiteralSQL(Cliente) & "','" & Str(-ComunTPV.Val2(CStr(Pendiente))) & "','" & Str(-ComunTPV.Val2(CStr(Cobrado))) & "','" & Estado & "','" & LiteralSQL(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text) & "')")
                    Dim TDTiposIva, TDBase, TDTickets As New DataSet
                    '--Sacamos el IVA predefinido
                    Dim IVAPred As Double
                    ' The rate flagged as predefined in TiposIva, or 16 when none is flagged, is
                    ' only used as the fallback when a line's column-7 rate is not numeric.
                    ConsultaSQL("SELECT Valor FROM TiposIva WHERE Predefinido='1'", TDTiposIva)
                    If TDTiposIva.Tables(0).Rows.Count > 0 Then
                        IVAPred = ExtraeCampo(TDTiposIva.Tables(0).Rows(0).Item("Valor"), 16)
                    Else
                        IVAPred = 16
                    End If
                    If PuntosDevolucion > 0 Then
                        ' Only runs when the whole ticket was returned under the refund option,
                        ' because every other path has reset PuntosDevolucion to 0.
                        EjecutaSQL("Update clientes set puntos = puntos-'" & PuntosDevolucion & "' where ncliente='" & LiteralSQL(Cliente) & "'")
                    End If
                    Dim I As Integer
                    Dim Precio As Double
                    Dim prvIva As Double
                    Dim prvRec As Double
                    ' Each return line becomes a Tickets row under the new number. The base is the
                    ' price divided by 1 plus the sum of the two rates; for example price 12.10
                    ' with rates 21 and 0 gives base 10 and tax 2.10. Column 7 is written to
                    ' ValorIva and column 8 to ValorRecargo.
                    For I = 0 To lstDevolucion.Items.Count - 1
                        prvRec = TextoNumerico(lstDevolucion.Items(I).SubItems(7).Text, IVAPred)
                        prvIva = TextoNumerico(lstDevolucion.Items(I).SubItems(8).Text, "0")
                        Precio = Math.Round(TextoNumerico(lstDevolucion.Items(I).SubItems(2).Text, "0"), 6)
                        Dim BaseImp As Double = Math.Round(Precio / ((1 + (prvRec + prvIva) / 100)), 6)
                        Dim CuotaIva As Double = Math.Round(Precio - BaseImp, 6)
                        ' PVP stores the price grossed up by the header discount: 9 / (1 - 10/100)
                        ' = 10. The comma is replaced with a point because CStr follows the
                        ' regional format, while Str always uses a point. Indice is the
                        ' zero-padded position ("00", "01"), and marked rows get Cobrar = 0.
                        EjecutaSQL("INSERT INTO Tickets(NTicket,Cantidad,Concepto,PVP,PVPDescuento,BaseImp,CuotaIva,ValorIva,ValorRecargo,Indice,CodArticulo,CodAlmacen,Cobrar,CodPrecio) VALUES('" & LiteralSQL(lbNDevolucion.Text) & "','" & Str(ComunTPV.Val2(lstDevolucion.Items(I).Text)) & "','" & Replace(lstDevolucion.Items(I).SubItems(1).Text, "'", "''") & "','" & Replace(CStr(CDbl(lstDevolucion.Items(I).SubItems(2).Text) / (1 - DescuentoTotal / 100)), ",", ".") & "','" & Str(Precio) & "','" & Str(BaseImp) & "','" & Str(CuotaIva) & "','" & Str(prvRec) & "','" & Str(prvIva) & "','" & RellenaCar(CStr(I), 2, "0") & "','" & LiteralSQL(lstDevolucion.Items(I).SubItems(4).Text) & "','" & LiteralSQL(lstDevolucion.Items(I).SubItems(5).Text) & "','" & IIf(lstDevolucion.Items(I).BackColor.Name = Drawing.Color.FromArgb(-16192).Name, "0", "1") & "','" & LiteralSQL(lstDevolucion.Items(I).SubItems(6).Text) & "')")
                    Next
                    ' Stock is restored only after all lines are written. The voucher is printed
                    ' last, from the stored return number.
                    RegularStock()
                    If Imprimir Then ImpresionTickets.ImprimirValeGeneral(Me.lbNDevolucion.Text, CDec(Pendiente), CDec(Cobrado))
                    Cambio = False
                    Me.Close()
                End If
            Else
                Cambio = True
                Me.Close()
            End If
        Else
            MsgBox("No ha realizado una devolución, pulse enter para continuar", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies every selected, positive-quantity line of the original into the return list. The
    ''' discounted price (column 7) becomes the return price, and the not-charged colour carries
    ''' over. Nothing stops the same line from being copied twice. Points are zeroed because a
    ''' partial return does not reverse them.
    ''' </summary>
    Private Sub btnPasa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPasa1.Click
        Dim I As Integer
        For I = 0 To lstTicket.Items.Count - 1
            If lstTicket.Items(I).Selected Then
                If CDbl(lstTicket.Items(I).Text) > 0 Then
                    AñadirLinTicket1(lstTicket.Items(I).Text, lstTicket.Items(I).SubItems(1).Text, lstTicket.Items(I).SubItems(7).Text, lstTicket.Items(I).SubItems(4).Text, lstTicket.Items(I).SubItems(5).Text, lstTicket.Items(I).SubItems(6).Text, lstTicket.Items(I).SubItems(8).Text, lstTicket.Items(I).SubItems(9).Text)
                    If lstTicket.Items(I).BackColor.Name = Drawing.Color.FromArgb(-16192).Name Then
                        lstDevolucion.Items(lstDevolucion.Items.Count - 1).BackColor = Drawing.Color.FromArgb(-16192)
                    End If
                    lbVenta1.Text = Mid(lbVenta1.Text, 1, 14) & Format(Math.Round(CalculoDev, 2), "0.00")
                End If
            End If
        Next
        PuntosDevolucion = 0
    End Sub

    Private Sub btnQuita1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuita1.Click
        Dim I As Integer
        I = 0
        Do Until I = lstDevolucion.Items.Count
            If lstDevolucion.Items(I).Selected Then
                lstDevolucion.Items(I).Remove()
                lbVenta1.Text = Mid(lbVenta1.Text, 1, 14) & Format(Math.Round(CalculoDev, 2), "0.00")
            Else
                I = I + 1
            End If
        Loop
        PuntosDevolucion = 0
    End Sub

    ''' <summary>
    ''' Empties the return list. CalculoDev then returns 0, so the total shows 0.00, and points are
    ''' zeroed.
    ''' </summary>
    Private Sub btnQuitaTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitaTodo.Click
        lstDevolucion.Items.Clear()
        lbVenta1.Text = Mid(lbVenta1.Text, 1, 14) & Format(Math.Round(CalculoDev, 2), "0.00")
        PuntosDevolucion = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the return list from all positive-quantity lines of the original. Afterwards it
    ''' loads the original header's points, which makes this the only list action that lets
    ''' btnAceptar take points back.
    ''' </summary>
    Private Sub btnPasaTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPasaTodo.Click
        lbVenta1.Text = Mid(lbVenta1.Text, 1, 14) & "00,00"
        lstDevolucion.Items.Clear()
        Dim I As Integer
        For I = 0 To lstTicket.Items.Count - 1

            If CDbl(lstTicket.Items(I).Text) > 0 Then
                AñadirLinTicket1(lstTicket.Items(I).Text, lstTicket.Items(I).SubItems(1).Text, lstTicket.Items(I).SubItems(7).Text, lstTicket.Items(I).SubItems(4).Text, lstTicket.Items(I).SubItems(5).Text, lstTicket.Items(I).SubItems(6).Text, lstTicket.Items(I).SubItems(8).Text, lstTicket.Items(I).SubItems(9).Text)
                If lstTicket.Items(I).BackColor.Name = Drawing.Color.FromArgb(-16192).Name Then
                    lstDevolucion.Items(lstDevolucion.Items.Count - 1).BackColor = Drawing.Color.FromArgb(-16192)
                End If
                lbVenta1.Text = Mid(lbVenta1.Text, 1, 14) & Format(Math.Round(CalculoDev, 2), "0.00")
            End If
        Next

        Dim puntos As New DataSet
        ConsultaSQL("Select puntos from cabticket where nticket='" & LiteralSQL(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text) & "'", puntos)
        If puntos.Tables(0).Rows.Count > 0 Then
            PuntosDevolucion = ExtraeCampo(puntos.Tables(0).Rows(0).Item("puntos"), 0)
        End If
    End Sub

    ''' <summary>
    ''' Reprints the loaded original ticket through ImpresionTickets. It does nothing unless
    ''' CargarTicket found lines.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        If ExisteTicket Then
            ImpresionTickets.ImprimirTicketGeneral(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text, False, False, Nothing, 0D)
        End If
    End Sub

    ''' <summary>
    ''' Disables every action that needs a loaded ticket and clears ExisteTicket. btnAceptar and
    ''' btnCancelar are not affected.
    ''' </summary>
    Private Sub Bloquear()
        btnImprimir.Enabled = False
        btnPasa1.Enabled = False
        btnPasaTodo.Enabled = False
        btnQuita1.Enabled = False
        btnQuitaTodo.Enabled = False
        btnModificarDto.Enabled = False
        ExisteTicket = False
    End Sub

    ''' <summary>
    ''' The reverse of Bloquear, called only after CargarTicket has read at least one line.
    ''' </summary>
    Private Sub DesBloquear()
        btnImprimir.Enabled = True
        btnPasa1.Enabled = True
        btnPasaTodo.Enabled = True
        btnQuita1.Enabled = True
        btnQuitaTodo.Enabled = True
        btnModificarDto.Enabled = True
        ExisteTicket = True
    End Sub

    ''' <summary>
    ''' Adds each return line's quantity back to Articulos.Stock, matching on the article code in
    ''' column 4. A negative quantity, entered through dlgModCantidad's return box, lowers stock
    ''' instead. It runs once, after the lines are written.
    ''' </summary>
    Public Sub RegularStock()
        Dim TDStocks As DataSet
        Dim I As Integer
        Dim Cant As Double
        For I = 0 To lstDevolucion.Items.Count - 1
            Cant = CDbl(lstDevolucion.Items(I).Text)
            EjecutaSQL("update Articulos set Stock=Stock+'" & Str(Cant) & "' where NArticulo='" & LiteralSQL(lstDevolucion.Items(I).SubItems(4).Text) & "'")
        Next
    End Sub

    ''' <summary>
    ''' Builds a 40-column text voucher for the current return number and sends it raw to the ticket
    ''' printer. It reads the header saved by btnAceptar and the rows still in lstDevolucion, and
    ''' uses the Pendiente and Cobrado fields for the footer.
    ''' </summary>
    Private Sub ImprimirDevolucion()
        Dim strLinea, PrecioCorto, CantCorto, DtoCorto As String
        Dim TDEmpresas, TDTickets As DataSet
        ConsultaSQL("SELECT Total,Cambio,Entrega,Pago,Tarjeta,Fecha_Hora,Vendedor,Descuento FROM CabTicket WHERE NTicket='" & LiteralSQL(lbNDevolucion.Text) & "'", TDTickets)
        Dim Total, Cambio, Entrega, Pago, Tarjeta, Descuento As String
        Dim FechaHora As String
        Dim VendedorNST, NOperario As String
        If TDTickets.Tables(0).Rows.Count > 0 Then
            For Each I As DataRow In TDTickets.Tables(0).Rows
                Total = Format(ExtraeCampo(I(0), 0), "#####0.00")
                Cambio = Format(ExtraeCampo(I("Cambio"), 0), "#####0.00")
                Entrega = Format(ExtraeCampo(I("Entrega"), 0), "#####0.00")
                Pago = ExtraeCampo(I("Pago"), 0)
                Tarjeta = ExtraeCampo(I("Tarjeta"), "")

                FechaHora = ExtraeCampo2(I("Fecha_Hora"), "")
                NOperario = ExtraeCampo2(I("Vendedor"), "")
                Descuento = Format(ExtraeCampo(I("Descuento"), ""), "0.00")
            Next
        End If
        ' The seller code from the header is looked up in Operarios to print "code name". If no
        ' row matches, VendedorNST stays empty.
        ConsultaSQL("SELECT Nombre FROM Operarios WHERE NOperario='" & LiteralSQL(NOperario) & "'", TDTickets)
        If TDTickets.Tables(0).Rows.Count > 0 Then
            For Each I As DataRow In TDTickets.Tables(0).Rows
                VendedorNST = NOperario & " " & ExtraeCampo(I(0), "")
            Next
        End If
        strLinea = " " & vbCrLf & " " & vbCrLf & ComunTPV.Ticket.CabLin1 & vbCrLf & ComunTPV.Ticket.CabLin2 & vbCrLf & ComunTPV.Ticket.CabLin3 & vbCrLf & ComunTPV.Ticket.CabLin4 & vbCrLf & ComunTPV.Ticket.CabLin5 & vbCrLf & ComunTPV.Ticket.CabLin6 & vbCrLf & ComunTPV.Ticket.CabLin7 & vbCrLf & " " & vbCrLf & "DEVOLUCION Nº: " & Me.lbNDevolucion.Text & vbCrLf & " " & vbCrLf & "CANT. PRODUCTO             PRECIO  TOTAL" & vbCrLf & "----------------------------------------" & vbCrLf
        Dim J As Integer
        Dim CodigoShow As String
        With lstDevolucion
            ' Each row is quantity padded to 4, then concept cut and padded to 20, price padded to
            ' 6 and total padded to 7. Marked rows print 0 for price and total.
            For J = 0 To .Items.Count - 1

                CodigoShow = .Items(J).Text
                CodigoShow = RellenaCar(CodigoShow, 4, " ")

                strLinea = strLinea & CodigoShow & " "

                CodigoShow = Mid(.Items(J).SubItems(1).Text, 1, 20)
                CodigoShow = RellenaCar2(CodigoShow, 20, " ")

                strLinea = strLinea & CodigoShow & " "

                'Esta linea es añadida para que salga bien el precio sin puntos de precision
                PrecioCorto = Format(TextoNumerico(IIf(.Items(J).BackColor.Name = Drawing.Color.FromArgb(-16192).Name, "0", .Items(J).SubItems(2).Text), "0"), ModuloComun.DecimVenta)
                strLinea = strLinea & RellenaCar(PrecioCorto, 6, " ") & " "

                DtoCorto = Format(TextoNumerico(IIf(.Items(J).BackColor.Name = Drawing.Color.FromArgb(-16192).Name, "0", .Items(J).SubItems(3).Text), "0"), ModuloComun.DecimVenta)
                strLinea = strLinea & RellenaCar(DtoCorto, 7, " ") & vbCrLf
            Next
        End With
        ' A return with something pending prints the voucher amount, plus the amount given when
        ' part was paid out. A fully paid return prints only the amount given.
        If Pendiente > 0 Then
            If Cobrado > 0 Then
                strLinea = strLinea & " " & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(Format(Cobrado, "0.00"), 19, ".") & vbCrLf & "IMPORTE VALE: " & RellenaCar(Format(Pendiente, "0.00"), 24, ".") & vbCrLf
            Else
                strLinea = strLinea & " " & vbCrLf & "IMPORTE VALE: " & RellenaCar(Format(Pendiente, "0.00"), 24, ".") & vbCrLf
            End If
        Else
            strLinea = strLinea & " " & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(Format(Cobrado, "0.00"), 19, ".") & vbCrLf
        End If
        strLinea = strLinea & "----------------------------------------" & vbCrLf & " " & vbCrLf
        If ComunTPV.Ticket.Vendedor Then strLinea = strLinea & "LE ATENDIO: " & VendedorNST & vbCrLf
        If ComunTPV.Ticket.FechaHora Then strLinea = strLinea & "FECHA / HORA: " & FechaHora & vbCrLf
        strLinea = strLinea & " " & vbCrLf & " " & vbCrLf & ComunTPV.Ticket.Publicidad & vbCrLf & " " & vbCrLf & ComunTPV.Ticket.Despedida & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf
        ' Accents are removed before the cut-paper codes are appended. Each configured code is
        ' trimmed and turned into a single character by Chr.
        strLinea = QuitarAcentos(strLinea)
        If ComunTPV.Ticket.Cortador Then
            strLinea = strLinea & Chr(Trim(ComunTPV.Ticket.Corta1)) & Chr(Trim(ComunTPV.Ticket.Corta2)) & Chr(Trim(ComunTPV.Ticket.Corta3)) & Chr(Trim(ComunTPV.Ticket.Corta4))
        End If
        Err.Number = 0
        ' Printing errors are swallowed from here to On Error GoTo 0. If no ticket printer is set,
        ' the user picks one, and the choice is saved under the current user's registry key and in
        ' ComunTPV.ImpresorasDef.Tickets before printing. Cancelling the picker prints nothing.
        On Error Resume Next
        If IsNothing(ComunTPV.ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings = New Drawing.Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If Impresoras.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim RegImp As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras", True)
                If RegImp Is Nothing Then RegImp = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras")
                If Not RegImp Is Nothing Then
                    RegImp.SetValue("Tickets", Impresoras.PrinterSettings.PrinterName)
                    RegImp.Close()
                    ComunTPV.ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                End If
                RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, strLinea)
            End If
        Else
            RawPrinterHelper.SendStringToPrinter(ComunTPV.ImpresorasDef.Tickets, strLinea)
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Same layout as ImprimirDevolucion, but for the loaded original ticket. It reads the seller
    ''' name from Usuarios, prints the discount line only when it is above 0, and prints the payment
    ''' type (1 cash, 2 card with its number).
    ''' </summary>
    Private Sub ImprimirTicket()
        Dim strLinea, PrecioCorto, CantCorto, DtoCorto As String
        Dim TDEmpresas, TDTickets As DataSet
        ConsultaSQL("SELECT Total,Cambio,Entrega,Pago,Tarjeta,Fecha_Hora,Vendedor,Descuento FROM CabTicket WHERE NTicket='" & LiteralSQL(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text) & "'", TDTickets)
        Dim Total, Cambio, Entrega, Pago, Tarjeta, Descuento As String
        Dim FechaHora As String
        Dim VendedorNST, NOperario As String
        If TDTickets.Tables(0).Rows.Count > 0 Then
            For Each I As DataRow In TDTickets.Tables(0).Rows
                Total = Format(ExtraeCampo(I(0), 0), "#####0.00")
                Cambio = Format(ExtraeCampo(I(1), 0), "#####0.00")
                Entrega = Format(ExtraeCampo(I(2), 0), "#####0.00")
                Pago = ExtraeCampo(I(3), 0)
                Tarjeta = ExtraeCampo(I(4), "")
                FechaHora = ExtraeCampo2(I(5), "")
                NOperario = ExtraeCampo2(I(6), "")
                Descuento = Format(ExtraeCampo(I("Descuento"), ""), "0.00")
            Next
        End If
        ConsultaSQL("SELECT Nombre FROM Usuarios WHERE Codigo='" & LiteralSQL(NOperario) & "'", TDTickets)
        If TDTickets.Tables(0).Rows.Count > 0 Then
            For Each I As DataRow In TDTickets.Tables(0).Rows
                VendedorNST = NOperario & " " & ExtraeCampo(I(0), "")
            Next
        End If
        strLinea = " " & vbCrLf & " " & vbCrLf & ComunTPV.Ticket.CabLin1 & vbCrLf & ComunTPV.Ticket.CabLin2 & vbCrLf & ComunTPV.Ticket.CabLin3 & vbCrLf & ComunTPV.Ticket.CabLin4 & vbCrLf & ComunTPV.Ticket.CabLin5 & vbCrLf & ComunTPV.Ticket.CabLin6 & vbCrLf & ComunTPV.Ticket.CabLin7 & vbCrLf & " " & vbCrLf & "TICKET Nº: " & cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text & vbCrLf & " " & vbCrLf & "CANT. PRODUCTO             PRECIO  TOTAL" & vbCrLf & "----------------------------------------" & vbCrLf
        Dim J As Integer
        Dim CodShow As String
        With lstTicket
            For J = 0 To .Items.Count - 1
                CodShow = .Items(J).Text
                CodShow = RellenaCar(CodShow, 4, " ")

                strLinea = strLinea & CodShow & " "

                CodShow = Mid(.Items(J).SubItems(1).Text, 1, 20)
                CodShow = RellenaCar2(CodShow, 20, " ")

                strLinea = strLinea & CodShow & " "

                PrecioCorto = Format(TextoNumerico(IIf(.Items(J).BackColor.Name = Drawing.Color.FromArgb(-16192).Name, "0", .Items(J).SubItems(2).Text), "0"), ModuloComun.DecimVenta)
                PrecioCorto = RellenaCar(PrecioCorto, 6, " ")
                strLinea = strLinea & PrecioCorto & " "
                DtoCorto = Format(TextoNumerico(IIf(.Items(J).BackColor.Name = Drawing.Color.FromArgb(-16192).Name, "0", .Items(J).SubItems(3).Text), "0"), ModuloComun.DecimVenta)
                DtoCorto = RellenaCar(DtoCorto, 7, " ")

                strLinea = strLinea & DtoCorto & vbCrLf

            Next
        End With

        If CDbl(Descuento) > 0 Then
            strLinea = strLinea & " " & vbCrLf & "DESCUENTO (%): " & RellenaCar(Descuento, 23, ".") & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(Total, 14, ".") & vbCrLf & "ENTREGA: " & RellenaCar(Entrega, 29, ".") & vbCrLf & "CAMBIO: " & RellenaCar(Cambio, 30, ".") & vbCrLf
        Else
            strLinea = strLinea & " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(Total, 14, ".") & vbCrLf & "ENTREGA: " & RellenaCar(Entrega, 29, ".") & vbCrLf & "CAMBIO: " & RellenaCar(Cambio, 30, ".") & vbCrLf
        End If
        If Pago = 1 Then
            strLinea = strLinea & "PAGO: EFECTIVO" & vbCrLf
        ElseIf Pago = 2 Then
            strLinea = strLinea & "PAGO: TARJETA(" & Tarjeta & ")" & vbCrLf
        End If
        strLinea = strLinea & "----------------------------------------" & vbCrLf & " " & vbCrLf
        If ComunTPV.Ticket.Vendedor Then strLinea = strLinea & "LE ATENDIO: " & VendedorNST & vbCrLf
        If ComunTPV.Ticket.FechaHora Then strLinea = strLinea & "FECHA / HORA: " & FechaHora & vbCrLf
        strLinea = strLinea & " " & vbCrLf & " " & vbCrLf & ComunTPV.Ticket.Publicidad & vbCrLf & " " & vbCrLf & ComunTPV.Ticket.Despedida & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf
        strLinea = QuitarAcentos(strLinea)
        If ComunTPV.Ticket.Cortador = True Then
            strLinea = strLinea & Chr(Trim(ComunTPV.Ticket.Corta1)) & Chr(Trim(ComunTPV.Ticket.Corta2)) & Chr(Trim(ComunTPV.Ticket.Corta3)) & Chr(Trim(ComunTPV.Ticket.Corta4))
        End If
        ' A copy of the text is written to Imp.txt in the current directory using file number 1,
        ' before the raw print is sent.
        FileOpen(1, "Imp.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Default)
        Print(1, strLinea)
        FileClose(1)
        Err.Number = 0
        On Error Resume Next
        If IsNothing(ComunTPV.ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings = New Drawing.Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If Impresoras.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim RegImp As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras", True)
                If RegImp Is Nothing Then RegImp = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras")
                If Not RegImp Is Nothing Then
                    RegImp.SetValue("Tickets", Impresoras.PrinterSettings.PrinterName)
                    RegImp.Close()
                    ComunTPV.ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                End If
                RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, strLinea)
            End If
        Else
            RawPrinterHelper.SendStringToPrinter(ComunTPV.ImpresorasDef.Tickets, strLinea)
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Function-key shortcuts. They act only when a KeyDown reached this form first, so a key-up
    ''' with no matching key-down here, such as one left over from a dialog that just closed, does
    ''' nothing. Each key clicks its button only if that button is enabled. F6 returns focus to the
    ''' search box.
    ''' </summary>
    Private Sub frmDevolucion_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If EventoTecla = False Then Exit Sub
        If BloqueoTeclas Then Exit Sub
        EventoTecla = False
        Select Case e.KeyCode
            Case Keys.F2
                If btnImprimir.Enabled Then btnImprimir.PerformClick()
            Case Keys.F3
                If btnPasaTodo.Enabled Then btnPasaTodo.PerformClick()
            Case Keys.F4
                If btnPasa1.Enabled Then btnPasa1.PerformClick()
            Case Keys.F5
                If btnQuita1.Enabled Then btnQuita1.PerformClick()
            Case Keys.F6
                SetFocus2(txtBuscarCodigo)
            Case Keys.F7
                If btnCantidad.Enabled Then btnCantidad.PerformClick()
            Case Keys.F8
                If btnQuitaTodo.Enabled Then btnQuitaTodo.PerformClick()
            Case Keys.F9
                If btnAceptar.Enabled Then btnAceptar.PerformClick()
            Case Keys.F11
                If btnModificar.Enabled Then btnModificar.PerformClick()
            Case Keys.F12
                If btnBorrar.Enabled Then btnBorrar.PerformClick()
            Case Keys.Escape
                If btnCancelar.Enabled Then btnCancelar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Turns both the quantity and price modes off (Navy) and clears the search box. btnAñadir
    ''' calls it after every added article, so these modes last for one article only.
    ''' </summary>
    Private Sub btnBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrar.Click
        btnCantidad.BackColor = Drawing.Color.Navy
        btnModificar.BackColor = Drawing.Color.Navy
        txtBuscarCodigo.Text = ""
        txtBuscarCodigo.Focus()
    End Sub

    ''' <summary>
    ''' Toggles quantity-entry mode: Brown means on and Navy means off. btnAñadir tests the colour
    ''' name to decide whether to ask for a quantity.
    ''' </summary>
    Private Sub btnCantidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCantidad.Click
        If btnCantidad.BackColor.Name = Drawing.Color.Navy.Name Then
            btnCantidad.BackColor = Drawing.Color.Brown
        Else
            btnCantidad.BackColor = Drawing.Color.Navy
        End If
        SetFocus2(txtBuscarCodigo)
    End Sub

    ''' <summary>
    ''' Toggles price-entry mode in the same way; Brown makes btnAñadir open dlgModPrecio.
    ''' </summary>
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If btnModificar.BackColor.Name = Drawing.Color.Navy.Name Then
            btnModificar.BackColor = Drawing.Color.Brown
        Else
            btnModificar.BackColor = Drawing.Color.Navy
        End If
        SetFocus2(txtBuscarCodigo)
    End Sub

    Private Sub txtBuscarCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscarCodigo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' On Enter key-up, an article is added only if EventoBuscar shows that the key-down also came
    ''' to this box.
    ''' </summary>
    Private Sub txtBuscarCodigo_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscarCodigo.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim TDCodigos As New DataSet
            If EventoBuscar = False Then
                EventoBuscar = False
                Exit Sub
            End If
            EventoBuscar = False
            e.Handled = True
            btnAñadir.PerformClick()
        End If
    End Sub

    Private Sub txtBuscarCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscarCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then EventoBuscar = True
    End Sub

    ''' <summary>
    ''' Finds an article by the typed text: first as a barcode, then as a reference, then as an
    ''' article number. An empty box opens the article picker instead. If nothing matches,
    ''' CodArticulo stays empty and nothing is added.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim TDCodigos As New DataSet
        Dim CodArticulo As String
        If txtBuscarCodigo.Text <> "" Then
            ConsultaSQL("SELECT Articulos.NArticulo,Articulos.Nombre,Familias.Nombre As Familia,Marcas.Nombre AS Marca  FROM Articulos LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo WHERE CodigosBarras.CodigoBarras='" & Replace(txtBuscarCodigo.Text, "'", "''") & "'", TDCodigos)
            If TDCodigos.Tables(0).Rows.Count > 0 Then
                CodArticulo = ExtraeCampo(TDCodigos.Tables(0).Rows(0).Item(0), "")
            Else
                ConsultaSQL("SELECT Articulos.NArticulo,Articulos.Nombre,Familias.Nombre As Familia,Marcas.Nombre AS Marca  FROM Articulos LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia  WHERE Articulos.Referencia='" & Replace(txtBuscarCodigo.Text, "'", "''") & "'", TDCodigos)
                If TDCodigos.Tables(0).Rows.Count > 0 Then
                    CodArticulo = ExtraeCampo(TDCodigos.Tables(0).Rows(0).Item(0), "")
                Else
                    ConsultaSQL("SELECT Articulos.NArticulo,Articulos.Nombre,Familias.Nombre As Familia,Marcas.Nombre AS Marca  FROM Articulos LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia  WHERE Articulos.NArticulo='" & Replace(txtBuscarCodigo.Text, "'", "''") & "'", TDCodigos)
                    If TDCodigos.Tables(0).Rows.Count > 0 Then
                        CodArticulo = ExtraeCampo(TDCodigos.Tables(0).Rows(0).Item(0), "")
                    End If
                End If
            End If
        Else
            Dim frm As New dlgBuscarArticulo
            frm.Owner = Me
            frm.SeleccionMultiple = False
            frm.ShowDialog()
            If frm.Ok Then CodArticulo = frm.NArticulo
        End If
        If CodArticulo <> "" Then
            ' The article is loaded with its VAT and surcharge rates; missing rates count as 0.
            ' Setting lblCdArticulo fires its TextChanged handler, which fills the stock labels.
            ' These are cleared again before the line is added.
            ConsultaSQL("SELECT Articulos.Nombre, Articulos.NArticulo,Articulos.Referencia, Articulos.Precio as PVP,Articulos.Descripcion, Articulos.PedirCantidad,Articulos.PedirPrecio,Articulos.PedirDescripcion,TiposIva.Valor as Impuestos,TiposIva.ValorRecargo as RecargoVenta FROM Articulos LEFT OUTER JOIN TiposIva ON Articulos.NIva=TiposIva.NIva WHERE Articulos.NArticulo='" & LiteralSQL(CodArticulo) & "'", TDCodigos)
            If TDCodigos.Tables(0).Rows.Count > 0 Then
                For Each DRArticulo As DataRow In TDCodigos.Tables(0).Rows
                    Dim Cantidad As Double = 1
                    Dim CodPrecio As String = ""
                    Dim Impuestos As Double = 0
                    Dim RecargoVenta As Double = 0

                    lblCdArticulo.Text = ExtraeCampo(DRArticulo("NArticulo"), "")

                    lbArticulo.Text = ExtraeCampo(DRArticulo("Nombre"), "")
                    Dim Articulo As String = lbArticulo.Text
                    lbPrecio.Text = ExtraeCampo(DRArticulo("PVP"), "")
                    Dim Precio As String = lbPrecio.Text

                    Impuestos = CDbl(ExtraeCampo(DRArticulo("Impuestos"), 0))
                    RecargoVenta = CDbl(ExtraeCampo(DRArticulo("RecargoVenta"), 0))

                    lbDescripcion.Text = ExtraeCampo(DRArticulo("Descripcion"), "")
                    lbRefFab.Text = ExtraeCampo(DRArticulo("Referencia"), "")
                    ' An article flagged to ask for quantity or price forces that mode on, even if
                    ' the user had not turned it on.
                    If ExtraeCampo(DRArticulo("PedirCantidad"), False) And btnCantidad.BackColor.Name = "Navy" Then
                        btnCantidad.BackColor = Drawing.Color.Brown
                    End If
                    If ExtraeCampo(DRArticulo("PedirPrecio"), False) And btnModificar.BackColor.Name = "Navy" Then
                        btnModificar.BackColor = Drawing.Color.Brown
                    End If
                    If btnCantidad.BackColor.Name = Drawing.Color.Brown.Name Then
                        Dim frm As New dlgModCantidad
                        frm.Owner = Me
                        frm.txtCantidad.Text = Cantidad
                        frm.ShowDialog()
                        If frm.Aceptar Then
                            If IsNumeric(frm.txtCantidad.Text) Then
                                Cantidad = CDbl(frm.txtCantidad.Text)
                                ' Ticking the return box in the quantity dialog makes the quantity
                                ' negative; for example 2 becomes -2, and RegularStock will then
                                ' subtract it.
                                If frm.ckDevolucion.Checked Then Cantidad = Cantidad * -1
                            End If
                        End If
                    End If
                    If btnModificar.BackColor.Name = Drawing.Color.Brown.Name Then
                        Dim frm As New dlgModPrecio
                        frm.Owner = Me
                        frm.txtPrecio.Text = lbPrecio.Text
                        frm.ShowDialog()
                        If frm.Aceptar Then
                            ' The new price is taken from the dialog's lblPrecio when its
                            ' txtPrecio holds a number; otherwise the catalogue price stays.
                            If IsNumeric(frm.txtPrecio.Text) Then Precio = frm.lblPrecio.Text
                        End If
                    End If
                    Dim strConcepto As String = ""

                    If lbArticulo.Text = "" Then
                        MsgBox("Seleciona el artículo del que va a ser descontado.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    lblCantidad.Text = ""
                    lblMinimo.Text = ""
                    lblDiferencia.Text = ""

                    ' Scanned lines have an empty store code and price code. Adding one resets
                    ' points, clears both modes through btnBorrar and refreshes the return total.
                    Me.AñadirLinTicket1(Cantidad, Articulo, Precio, lblCdArticulo.Text, "", CodPrecio, Impuestos, RecargoVenta)
                    PuntosDevolucion = 0
                    SetFocus2(txtBuscarCodigo)
                    btnBorrar.PerformClick()
                    lbVenta1.Text = Mid(lbVenta1.Text, 1, 14) & Format(Math.Round(CalculoDev, 2), "0.00")
                Next
            End If
        End If
        BloqueoTeclas = False
    End Sub

    Private Sub frmDevolucion_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        EventoTecla = True
    End Sub

    ''' <summary>
    ''' Changes the discount stored on the loaded original ticket. The dialog receives the current
    ''' discount, the discounted total and the undiscounted total. On OK, the header's Descuento,
    ''' Total and Pendiente are rewritten, where Pendiente = new total - amount already paid,
    ''' rounded to 2 places.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarDto.Click
        Dim TDTickets As DataSet
        Dim Cobrado As Double

        Dim frm As New dlgModificarDto
        ConsultaSQL("SELECT Descuento,Total,TotalSinDescuento FROM CabTicket WHERE CabTicket.NTicket='" & LiteralSQL(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text) & "'", TDTickets)
        If TDTickets.Tables(0).Rows.Count = 0 Then Exit Sub
        frm.Owner = Me
        frm.Descuento = CDbl(ExtraeCampo(TDTickets.Tables(0).Rows(0).Item("Descuento"), 0))
        frm.TotalDescuento = CDbl(ExtraeCampo(TDTickets.Tables(0).Rows(0).Item("Total"), 0))
        frm.Total = CDbl(ExtraeCampo(TDTickets.Tables(0).Rows(0).Item("TotalSinDescuento"), 0))
        frm.ShowDialog()
        If frm.DialogResult = DialogResult.OK Then

            lbDescuento.Text = Mid(lbDescuento.Text, 1, 11) & Format(frm.Descuento, "0.00")
            lbVenta.Text = Mid(lbVenta1.Text, 1, 14) & Format(frm.Total, "0.00")

            ConsultaSQL("SELECT * FROM CabTicket WHERE NTicket='" & LiteralSQL(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text) & "'", TDTickets)
            Cobrado = CDbl(ExtraeCampo(TDTickets.Tables(0).Rows(0).Item("Cobrado"), 0))
            EjecutaSQL("UPDATE Cabticket SET Descuento='" & Replace(CStr(frm.Descuento), ",", ".") & "', Total='" & Replace(CStr(frm.Total), ",", ".") & "', Pendiente='" & Replace(CStr(Math.Round(frm.Total - Cobrado, 2)), ",", ".") & "' WHERE NTicket='" & LiteralSQL(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text) & "'")

            ConsultaSQL("SELECT * FROM Tickets WHERE NTicket='" & LiteralSQL(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text) & "'", TDTickets)
            Dim Indice As String
            Dim PrecioSinDescuento As Double
            ' Each line's discounted price is recalculated from PVP. For example, PVP 10 with a
            ' 10% discount gives 9, and at 21% VAT the base is 9/1.21 ≈ 7.44 and the tax ≈ 1.56. A
            ' NULL surcharge rate counts as 0.
            For Each D As DataRow In TDTickets.Tables(0).Rows
                Indice = ExtraeCampo(D.Item("Indice"), "")

                PrecioSinDescuento = ExtraeCampo(D.Item("PVP"), 0)
                EjecutaSQL("UPDATE Tickets SET PVPDescuento='" & Replace(CStr(Math.Round(PrecioSinDescuento - (PrecioSinDescuento * frm.Descuento / 100), 2)), ",", ".") & "', BaseImp = " & Str(Math.Round(PrecioSinDescuento - (PrecioSinDescuento * frm.Descuento / 100), 2)) & " /(1 + ((ValorIva + isnull(ValorRecargo,0))/100)), CuotaIva = (" & Str(Math.Round(PrecioSinDescuento - (PrecioSinDescuento * frm.Descuento / 100), 2)) & "/(1 + ((ValorIva + isnull(ValorRecargo,0))/100))) * ((ValorIva + isnull(ValorRecargo,0))/100) WHERE NTicket='" & LiteralSQL(cmbSerie.Text & cmbAño.Text & cmbTerminal.Text & txtNTicket.Text) & "' AND Indice='" & LiteralSQL(Indice) & "'")
            Next

            ' The ticket is reloaded so lstTicket shows the new prices. The return list is emptied
            ' because any lines in it carried the old prices.
            CargarTicket()
            lstDevolucion.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Fills the terminal and year combos and sets the defaults. The series combo is not filled
    ''' here; its current box is chosen from its existing items. If FindStringExact finds no match
    ''' it returns -1, which leaves no selection and prevents loading until the user picks one.
    ''' </summary>
    Private Sub RellenaCombos()
        Dim TDTerminales As New DataSet
        Dim I As DataRow
        'Llenamos los combos de Serie, Terminal y Año
        cmbTerminal.Items.Clear()
        cmbAño.Items.Clear()
        'Rellenamos el primer combo con el terminal actual
        cmbTerminal.Items.Add(ComunTPV.CodigoTerminal)
        'Ponemos el resto de Terminales
        ConsultaSQL("SELECT NTerminal FROM lstTerminales", TDTerminales)
        For Each I In TDTerminales.Tables(0).Rows
            cmbTerminal.Items.Add(ExtraeCampo(I("NTerminal"), ""))
        Next
        'Ponemos los tres últimos años
        cmbAño.Items.Add(Mid(CStr(Now.Year), 3, 2))
        cmbAño.Items.Add(Mid(CStr(Now.Year - 1), 3, 2))
        cmbAño.Items.Add(Mid(CStr(Now.Year - 2), 3, 2))
        'Seleccinamos la serie actual del PC
        cmbSerie.SelectedIndex = cmbSerie.FindStringExact(ComunTPV.CajaActual)
        'Seleccionamos el primer elemento del combo de años
        If cmbAño.Items.Count > 0 Then cmbAño.SelectedIndex = 0
        'Seleccionamos el primer elemento del combo de Terminales
        If cmbTerminal.Items.Count > 0 Then cmbTerminal.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Enter pads the number with leading zeros to eight digits; for example "123" becomes
    ''' "00000123". That text change then triggers the ticket load.
    ''' </summary>
    Private Sub txtNTicket_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNTicket.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNTicket.Text = txtNTicket.Text.PadLeft(8, "0"c)
        End If
    End Sub

    ''' <summary>
    ''' Highlights the selected option in dark green and the other two in navy. opCambio and
    ''' opDevolucion do the same below.
    ''' </summary>
    Private Sub opVale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opVale.CheckedChanged
        If opVale.Checked Then
            opCambio.BackColor = Drawing.Color.Navy
            opVale.BackColor = Drawing.Color.DarkGreen
            opDevolucion.BackColor = Drawing.Color.Navy
        End If
    End Sub

    Private Sub opCambio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCambio.CheckedChanged
        If opCambio.Checked Then
            opCambio.BackColor = Drawing.Color.DarkGreen
            opVale.BackColor = Drawing.Color.Navy
            opDevolucion.BackColor = Drawing.Color.Navy
        End If
    End Sub

    Private Sub opDevolucion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opDevolucion.CheckedChanged
        If opDevolucion.Checked Then
            opCambio.BackColor = Drawing.Color.Navy
            opVale.BackColor = Drawing.Color.Navy
            opDevolucion.BackColor = Drawing.Color.DarkGreen
        End If
    End Sub

    ''' <summary>
    ''' Splits the chosen 13-character ticket number into series (1), year (2), terminal (2) and
    ''' number (8). The combos are set before the text, so the TextChanged load sees them already
    ''' selected.
    ''' </summary>
    Private Sub btnBuscarTicket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTicket.Click
        Dim frm As New dlgBuscarConceptosTickets
        frm.Owner = Me
        If frm.ShowDialog = DialogResult.OK And frm.Tabla.SelectedItems.Count = 1 Then
            Me.cmbSerie.SelectedIndex = Me.cmbSerie.FindStringExact(Mid(frm.Tabla.SelectedItems(0).Text, 1, 1))
            Me.cmbAño.SelectedIndex = Me.cmbAño.FindStringExact(Mid(frm.Tabla.SelectedItems(0).Text, 2, 2))
            Me.cmbTerminal.SelectedIndex = Me.cmbTerminal.FindStringExact(Mid(frm.Tabla.SelectedItems(0).Text, 4, 2))
            Me.txtNTicket.Text = Mid(frm.Tabla.SelectedItems(0).Text, 6, 8)
        End If
    End Sub

    Private Sub btnPasar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lblCdArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCdArticulo.Click

    End Sub

    ''' <summary>
    ''' Shows the article's stock, minimum stock and their difference whenever the code label
    ''' changes. An empty code clears all three labels.
    ''' </summary>
    Private Sub lblCdArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCdArticulo.TextChanged
        If lblCdArticulo.Text <> "" Then
            Dim TDStocks As New DataSet
            ConsultaSQL("SELECT Stock,StockMinimo,(Stock - StockMinimo) as Diferencia FROM Articulos WHERE NArticulo='" & LiteralSQL(lblCdArticulo.Text) & "'", TDStocks)
            If TDStocks.Tables(0).Rows.Count > 0 Then
                Me.lblCantidad.Text = ExtraeCampo(TDStocks.Tables(0).Rows(0).Item("Stock"), "")
                Me.lblMinimo.Text = ExtraeCampo(TDStocks.Tables(0).Rows(0).Item("StockMinimo"), "0")
                Me.lblDiferencia.Text = ExtraeCampo(TDStocks.Tables(0).Rows(0).Item("Diferencia"), "0")
            End If
        Else
            Me.lblCantidad.Text = ""
            Me.lblMinimo.Text = ""
            Me.lblDiferencia.Text = ""
        End If
    End Sub
End Class
