' Manages the lines of a point-of-sale ticket held in the lstTicket1 grid and keeps the sale
' totals in step with them. Lines enter through AñadirLinTicket, which adds VAT to the price,
' works out the discount against the article's list price and then calls Calcular. btnQuitar_Click
' also calls Calcular after removing a line, so the total labels and the sale button text follow
' the grid. Serial numbers in numerosSerie are tied to lines by article code and are removed with
' them. On load the form resolves the current operator, opens the optional customer display and
' PDA serial ports, and may preload repair concepts before starting the scanner timer.
Partial Public Class frmTPV
    Inherits System.Windows.Forms.Form

#Region "FUNCIONES AUXILIARES"

    Public Sub RegularStock()
        Dim I As Integer = 0
        Dim Ds As DataSet

        ' Count - 2 stops before the grid's trailing empty row, the same convention the other
        ' methods use to reach the last real line; rows with a non-numeric quantity issue no
        ' update.
        For I = 0 To lstTicket1.Rows.Count - 2
            If IsNumeric(lstTicket1.Rows(I).Cells("cCantidad1").Value) Then
                Dim Cantidad As Decimal = CDbl(lstTicket1.Rows(I).Cells("cCantidad1").Value)
                ' Str writes a period as the decimal separator whatever the culture, and the
                ' article code has its quotes doubled so it can sit inside the SQL literal.
                EjecutaSQL("update Articulos set Stock=Stock-'" & Str(Cantidad) & _
                    "' where " & "NArticulo='" & Replace(Convert.ToString(lstTicket1.Rows(I).Cells("cCodArticulo1").Value), "'", "''") & "'")
            End If
        Next
    End Sub

    Public Sub AñadirLinTicket(ByVal Cantidad As String, ByVal Concepto As String, ByVal Precio As String, ByVal CodArticulo As String, _
        ByVal CodAlmacen As String, ByVal CodPrecio As String, ByVal ValorIva As Decimal, ByVal ValorRecargo As Decimal)

        Dim Ds As New DataSet
        ' The row count includes the grid's trailing empty row.
        If lstTicket1.Rows.Count = 100 Then
            MsgBox("NO SE PUEDEN AÑADIR MAS DE 98 CONCEPTOS EN UN TICKET" & vbCrLf & _
            "REALICE LA VENTA Y AÑADA EL RESTO DE CONCEPTOS EN OTRO TICKET", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Dto As Decimal
        Dim PVP As Decimal
        ' Precio becomes the VAT-inclusive price, e.g. 10 with ValorIva 21 gives 12.1.
        Precio = Math.Round(CDbl(Precio) + CDbl(Precio) * ValorIva / 100, 2, MidpointRounding.AwayFromZero)
        ConsultaSQL("SELECT Articulos.Precio As PVP FROM Articulos " & _
            " WHERE Articulos.NArticulo='" & Replace(CodArticulo, "'", "''") & "'", Ds)

        If Ds.Tables(0).Rows.Count > 0 Then
            PVP = CDbl(ExtraeCampo(Ds.Tables(0).Rows(0)("PVP"), 0))
        End If

        ' The list price gets the same VAT treatment so both sides of the discount match, e.g. 12
        ' becomes 14.52; with 12.1 charged, Dto = 100 * 2.42 / 14.52 = 16.67 after rounding.
        PVP = Math.Round(PVP + PVP * ValorIva / 100, 2, MidpointRounding.AwayFromZero)

        If PVP > 0 Then
            Dto = 100 * (PVP - CDbl(Precio)) / PVP
        Else
            Dto = 0
        End If

        PVP = Format(PVP, "0.00")

        ' An unknown article leaves PVP at 0 and Dto at 0; for a free-text line with no code the
        ' charged price is also shown as the list price.
        If (PVP = 0 And CodArticulo = "") Then PVP = Precio

        If Not IsNumeric(Precio) Then
            Precio = "0"
        End If
        If Not IsNumeric(Cantidad) Then
            Cantidad = "0"
        End If

        ' Rows.Add puts the quantity in the first column, and the new row lands at Count - 2, just
        ' ahead of the trailing empty row, which is why the cells below are addressed that way.
        Dim Ind As Integer = Me.lstTicket1.Rows.Add(Cantidad)
        lstTicket1.Rows(lstTicket1.Rows.Count - 2).Cells("cConcepto1").Value = Concepto
        lstTicket1.Rows(lstTicket1.Rows.Count - 2).Cells("cPVP1").Value = Format(CDbl(Precio), DecimVenta)
        lstTicket1.Rows(lstTicket1.Rows.Count - 2).Cells("cImporte1").Value = Format(CDbl(Precio) * CDbl(Cantidad), DecimVenta)
        lstTicket1.Rows(lstTicket1.Rows.Count - 2).Cells("cPrecio1").Value = Format(CDbl(PVP), DecimVenta)
        lstTicket1.Rows(lstTicket1.Rows.Count - 2).Cells("cDto1").Value = Math.Round(Dto, 2, MidpointRounding.AwayFromZero)
        lstTicket1.Rows(lstTicket1.Rows.Count - 2).Cells("cCodArticulo1").Value = CodArticulo
        lstTicket1.Rows(lstTicket1.Rows.Count - 2).Cells("cCodAlmacen1").Value = CodAlmacen
        lstTicket1.Rows(lstTicket1.Rows.Count - 2).Cells("cCodPrecio1").Value = CodPrecio
        lstTicket1.Rows(lstTicket1.Rows.Count - 2).Cells("cValorIVA1").Value = ValorIva
        lstTicket1.Rows(lstTicket1.Rows.Count - 2).Cells("cValorRecargo1").Value = ValorRecargo

        ' The display shows the concept cut to 20 characters, then the quantity and price in
        ' fields of width 8 and 12.
        If Ticket.Visor Then
            MensajeVisor(RellenaCar2(Mid(Concepto, 1, 20), 20, " "), RellenaCar2("CAN:" & Cantidad, 8, " ") & _
            RellenaCar2(" PVP:" & Format(CDbl(Precio), DecimVenta), 12, " "))
        End If

        Me.Calcular()
    End Sub

    Public Sub Calcular()
        Dim I As Integer
        Dim dTotal As Decimal
        For I = 0 To lstTicket1.Rows.Count - 2
            ' Rows whose back colour matches 255,192,192 add nothing to the total; every other
            ' line adds its cImporte1.
            dTotal = dTotal + CDbl(IIf(lstTicket1.Rows(I).DefaultCellStyle.BackColor.Name = Color.FromArgb(255, 192, 192).Name, "0", lstTicket1.Rows(I).Cells("cImporte1").Value))
        Next

        lbTotalImporte.Text = Format(dTotal, "0.00")

        If TextoNumerico(Me.txtDto.Text, "0") > 0 Then
            ' The percentage in txtDto applies to the whole ticket, e.g. a total of 50.00 with 10
            ' gives 45.00.
            lbTotalFinal.Text = Format(Math.Round(CDec(TextoNumerico(Me.lbTotalImporte.Text, "0")) * (CDec(1) - CDec(TextoNumerico(txtDto.Text, "0")) / 100), 2, MidpointRounding.AwayFromZero), "0.00")
        Else
            lbTotalFinal.Text = CDbl(lbTotalImporte.Text)
        End If

        ' The first 33 characters of the button caption are kept as its label and the final total
        ' is appended after them.
        btnVenta.Text = Mid(btnVenta.Text, 1, 33) & Format(CDbl(lbTotalFinal.Text), "0.00") ''Modificado 27/5/11
    End Sub
#End Region

#Region "EVENTOS"
    Private Sub btnCanVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCanVenta.Click
        ' Clears the lines and their serial numbers and drops any repair or customer tied to the
        ' sale, without a database change.
        lstTicket1.Rows.Clear()
        numerosSerie.Rows.Clear()
        btnVenta.Text = Mid(btnVenta.Text, 1, 33) & "00,00"
        Me.ProcedeReparacion = False
        Me.Reparaciones = Nothing
        Me.NCliente = ""
        SetFocus2(txtBuscarCodigo)
    End Sub

    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        Dim Posicion As Integer
        Dim I As Integer

        ' A single row is only the trailing empty row, so there is nothing to remove.
        If Me.lstTicket1.Rows.Count = 1 Then Exit Sub

        If Me.lstTicket1.SelectedCells.Count <= 0 Then
            Dim filas As DataView = New DataView(Me.numerosSerie, "NArticulo='" & Me.lstTicket1.Rows(Me.lstTicket1.Rows.Count - 2).Cells(Me.cCodArticulo1.Name).Value & "'", "", DataViewRowState.CurrentRows)
            ' The view follows the table's current rows, so each pass removes the first match
            ' until none remain for that article code.
            While filas.ToTable.Rows.Count > 0
                Me.numerosSerie.RemoveNumSerieRow(filas.Item(0).Row)
            End While
            lstTicket1.Rows.Remove(Me.lstTicket1.Rows(Me.lstTicket1.Rows.Count - 2))
        Else
            For I = 0 To Me.lstTicket1.Rows.Count - 2
                ' The row to remove comes from the first selected cell.
                Posicion = Me.lstTicket1.SelectedCells(0).RowIndex
            Next
            ' Selecting the trailing empty row removes nothing.
            If Posicion = Me.lstTicket1.Rows.Count - 1 Then
                Exit Sub
            End If
            Dim filas As DataView = New DataView(Me.numerosSerie, "NArticulo='" & Me.lstTicket1.Rows(Posicion).Cells(Me.cCodArticulo1.Name).Value & "'", "", DataViewRowState.CurrentRows)
            While filas.ToTable.Rows.Count > 0
                Me.numerosSerie.RemoveNumSerieRow(filas.Item(0).Row)
            End While
            lstTicket1.Rows.Remove(lstTicket1.Rows(Posicion))
        End If
        Calcular()
        SetFocus2(txtBuscarCodigo)
    End Sub

    Private Sub frmTPV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ActCambios.Enabled = True
        btnVendedor.Text = "   VENDEDOR(F1):"
        lbFechaHora.Text = Format(Now, "dd/MM/yy HH:mm")

        Dim Ds As New DataSet
        ' The operator number is padded to four digits, e.g. 7 becomes 0007; if several rows
        ' matched, the last one would win.
        ConsultaSQL("SELECT NOperario,Nombre FROM Operarios Where " & _
        "NOperario='" & Format(CInt(NOperarioActual), "0000") & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            For Each Dr As DataRow In Ds.Tables(0).Rows
                CodVendedor = ExtraeCampo(Dr(0), "")
                NomVendedor = ExtraeCampo(Dr(1), "")
            Next
            btnVendedor.Text = "   VENDEDOR(F1): " & Rellena(CodVendedor, 2) & " - " & NomVendedor
            btnVenta.Text = Mid(btnVenta.Text, 1, 33)
            lbNTicket.Text = "VENTA Nº: " & SacarTicket()
            CargaVendedor(CInt(CodVendedor))
            Calcular()
        Else
            ' With no matching operator, the vendor button is clicked so a seller can be chosen.
            btnVendedor.PerformClick()
        End If

        If Ticket.Visor Then
            Try
                ' The port number is the fourth character of the configured port name, e.g. COM3
                ' gives 3, falling back to 1 when it is not numeric.
                ComVisor.CommPort = CInt(TextoNumerico(Mid(Ticket.PuertoVisor, 4, 1), "1"))
                ComVisor.PortOpen = True
                ' Six configured codes are sent as single characters to clear the display; any
                ' failure here is ignored and the form keeps loading.
                ComVisor.Output = Chr(CInt(Ticket.BorrarVisor1)) & _
                    Chr(CInt(Ticket.BorrarVisor2)) & _
                    Chr(CInt(Ticket.BorrarVisor3)) & _
                    Chr(CInt(Ticket.BorrarVisor4)) & _
                    Chr(CInt(Ticket.BorrarVisor5)) & _
                    Chr(CInt(Ticket.BorrarVisor6))
                Application.DoEvents()
            Catch ex As Exception
                'no hace falta realizar ninguna accion.
            End Try
        End If

        If Ticket.PDA Then
            Try
                ComPDA.CommPort = CInt(TextoNumerico(Mid(Ticket.PuertoPDA, 4, 1), "1"))
                ComPDA.RTSEnable = True
                ComPDA.DTREnable = False
                ' Input is read eight characters at a time, and a receive threshold of 1 reports
                ' each arriving character.
                ComPDA.InputLen = 8
                ComPDA.RThreshold = 1
                ComPDA.PortOpen = True
            Catch ex As Exception
                MsgBox("NO SE PUDO ABRIR EL PUERTO DE LA PDA" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If

        If ProcedeReparacion Then
            Me.CargarConceptosReparacion()
        End If

        ' The scanner timer starts only after the ports are open and any repair lines are in the
        ' grid.
        Me.tmrEscaner.Enabled = True
        Me.tmrEscaner.Start()
        Application.DoEvents()
        SetFocus2(txtBuscarCodigo)
    End Sub
#End Region
End Class
