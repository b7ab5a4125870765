' Shows the lines of a parked ticket and lets the user choose one to unpark. The caller sets
' NVendedor before showing the dialog. Selecting a row in Tabla loads that ticket's lines for the
' seller into lstTicket and updates the total. Desaparcar then sets NumTicket and Aceptar and
' closes, and the caller reads both afterwards.
Imports System.Windows.Forms
Imports System.Data
Imports System.Drawing.Color

Public Class dlgAparcados

    ''' <summary>
    ''' Number of the ticket last selected. It is only meaningful to the caller when Aceptar is
    ''' True.
    ''' </summary>
    Public NumTicket As String
    ''' <summary>
    ''' Seller code. It must be numeric, or no lines are loaded.
    ''' </summary>
    Public NVendedor As String
    ''' <summary>
    ''' Becomes True only when a non-empty ticket is confirmed for unparking.
    ''' </summary>
    Public Aceptar As Boolean = False

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count = 1 Then
            ' Only 13-character ticket numbers are treated as real tickets. Any other selection
            ' clears the view and disables unparking.
            If Len(Tabla.SelectedItems(0).SubItems(1).Text) = 13 Then
                Dim dsDatos As DataSet
                Dim drRegistro As DataRow
                NumTicket = Tabla.SelectedItems(0).SubItems(1).Text
                lblTicket.Text = "TICKET: " & Tabla.SelectedItems(0).SubItems(1).Text
                Dim nItem As Integer = 0
                lstTicket.Items.Clear()
                ' Format(CDbl(NVendedor), "0000") pads the seller to four digits, so "7" is
                ' matched as '0007'.
                If IsNumeric(NVendedor) Then
                    dsDatos = New DataSet
                    ConsultaSQL("SELECT TicketsAparc.Cantidad,TicketsAparc.PrecioOriginal,TicketsAparc.Concepto,TicketsAparc.PVP,TicketsAparc.CodArticulo,TicketsAparc.CodAlmacen,TicketsAparc.Cobrar,TicketsAparc.CodPrecio as CodPrecio,TicketsAparc.Impuestos as Impuestos,TicketsAparc.RecargoVenta FROM TicketsAparc LEFT OUTER JOIN CabTicketAparc ON TicketsAparc.NTicket=CabTicketAparc.NTicket WHERE CabTicketAparc.Vendedor='" & Format(CDbl(NVendedor), "0000") & "' AND TicketsAparc.NTicket='" & Replace(NumTicket, "'", "''") & "'", dsDatos)
                    If dsDatos.Tables(0).Rows.Count > 0 Then
                        For Each drRegistro In dsDatos.Tables(0).Rows
                            lstTicket.Items.Add(ExtraeCampo(drRegistro("Cantidad"), 0))
                            lstTicket.Items(nItem).SubItems.Add(ExtraeCampo(drRegistro("Concepto"), ""))
                            lstTicket.Items(nItem).SubItems.Add(Format(ExtraeCampo(drRegistro("PVP"), 0), DecimVenta))
                            lstTicket.Items(nItem).SubItems.Add(Format(ExtraeCampo(drRegistro("PVP"), 0) * ExtraeCampo(drRegistro("Cantidad"), 0), DecimVenta))
                            lstTicket.Items(nItem).SubItems.Add(ExtraeCampo(drRegistro("CodArticulo"), ""))
                            lstTicket.Items(nItem).SubItems.Add(ExtraeCampo(drRegistro("CodAlmacen"), ""))
                            lstTicket.Items(nItem).SubItems.Add(ExtraeCampo(drRegistro("CodPrecio"), ""))
                            lstTicket.Items(nItem).SubItems.Add(ExtraeCampo(drRegistro("Impuestos"), 0))
                            lstTicket.Items(nItem).SubItems.Add(ExtraeCampo(drRegistro("RecargoVenta"), 0))
                            lstTicket.Items(nItem).SubItems.Add(Format(ExtraeCampo(drRegistro("PrecioOriginal"), 0), DecimVenta))
                            ' Lines whose Cobrar is false are painted FFFFC0C0. Calculo recognises
                            ' that colour and leaves those lines out of the total.
                            lstTicket.Items(nItem).BackColor = Color.FromArgb(IIf(Not (ExtraeCampo(drRegistro("Cobrar"), True)), &HFFFFC0C0, &HFFFFFFFF))
                            ' The total is recomputed after each added line, keeping the
                            ' 14-character "TOTAL TICKET: " prefix. For example, lines of 2 × 1.50
                            ' and a non-charged 1 × 4.00 give 3.00.
                            lbVenta1.Text = Mid$(lbVenta1.Text, 1, 14) & Format(Calculo(), "0.00")
                            nItem += 1
                        Next
                    End If
                End If
                btnDesaparcar.Enabled = True
                ' With no lines loaded, the button stays enabled, but btnDesaparcar_Click then
                ' rejects the ticket because it has no lines.
                If lstTicket.Items.Count <= 0 Then
                    lblTicket.Text = "TICKET: "
                    lbVenta1.Text = "TOTAL TICKET: 00,00"
                End If
            Else
                lbVenta1.Text = "TOTAL TICKET: 00,00"
                lblTicket.Text = "TICKET: "
                btnDesaparcar.Enabled = False
            End If
        Else
            lstTicket.Items.Clear()
            lbVenta1.Text = "TOTAL TICKET: 00,00"
            lblTicket.Text = "TICKET: "
            btnDesaparcar.Enabled = False
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Close()
    End Sub


    ''' <summary>
    ''' Confirms only a single selected 13-character ticket that has loaded lines. Otherwise it
    ''' warns the user and keeps the dialog open.
    ''' </summary>
    Private Sub btnDesaparcar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDesaparcar.Click
        If Tabla.SelectedItems.Count = 1 And Len(Tabla.SelectedItems(0).SubItems(1).Text) = 13 Then
            NumTicket = Tabla.SelectedItems(0).SubItems(1).Text
            If lstTicket.Items.Count > 0 Then
                NumTicket = Tabla.SelectedItems(0).SubItems(1).Text
                Aceptar = True
                Me.Close()
            Else
                MsgBox("EL TICKET SELECCIONADO NO TIENE NINGUN CONCEPTO", MsgBoxStyle.Exclamation)
            End If
        Else
            MsgBox("SELECCIONE UN TICKET PARA DESAPARCAR", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts, ignored while Shift is held: F3 unparks only when that button is
    ''' enabled, and Escape cancels.
    ''' </summary>
    Private Sub dlgTickets_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F3
                    If btnDesaparcar.Enabled = True Then btnDesaparcar.PerformClick()
                Case Keys.Escape
                    btnCancelar.PerformClick()
                Case Keys.Enter
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sums column 3 (price × quantity) over every line except those painted as not charged. Text
    ''' that TextoNumerico cannot read falls back to "0".
    ''' </summary>
    Function Calculo() As Double
        Dim nContador As Integer
        Dim nResultado As Double = 0

        For nContador = 0 To lstTicket.Items.Count - 1       'recorremos todas las filas con los precios
            nResultado += TextoNumerico(IIf(lstTicket.Items(nContador).BackColor.Name = System.Drawing.Color.FromArgb(&HFFFFC0C0).Name, "0", lstTicket.Items(nContador).SubItems(3).Text), "0")
        Next
        Calculo = nResultado
    End Function

    Private Sub dlgAparcados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
