' Reads orders sent from a handheld terminal over a serial port, turns each fixed-width record
' into a ticket line, and also handles scanner input, customer choice and stock display on the
' sales form. ComPDA_OnComm gathers received text into the shared Ent2 buffer until the "OK"
' marker arrives. It then checks the length and passes the data to CargarPedidoPDA, which looks up
' each barcode and calls AñadirLinTicket. Timer2 acts as a one-shot reset that clears Ent2, so the
' next transmission starts empty. tmrEscaner polls DatosEscaner and feeds it through
' txtBuscarCodigo and btnAñadir as if typed.
Imports System.Data.OleDb
Imports GarreTo
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class frmTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Groups one tax line's figures, all held as text.
    ''' </summary>
    Structure Impues
        Dim Impuestos As String
        Dim BaseImp As String
        Dim CuotaIVA As String
        Dim Total As String
    End Structure
    ''' <summary>
    ''' Holds the till closing figures as text, with a ListView carrying the VAT breakdown.
    ''' </summary>
    Structure Cierre
        Dim NumCierre As String
        Dim Ultimo As String
        Dim SalUltimo As String
        Dim CountTickets As String
        Dim SumTickets As String
        Dim SumTicketsEfectivo As String
        Dim SumTicketsTarjeta As String
        Dim CountDevoluciones As String
        Dim SumDevoluciones As String
        Dim SumDevolucionesEfectivo As String
        Dim SumDevolucionesTarjeta As String
        Dim Entradas As String
        Dim Salidas As String
        Dim SalActual As String
        Dim TotalRecaudado As String
        Dim TotalBase As String
        Dim TablaIva As ListView

    End Structure

    Private Sub ComPDA_OnComm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPDA.OnComm
        Dim ent As Short
        Dim input As String

        ent = ComPDA.CommEvent
        If ent = MSCommLib.CommEventConstants.comEvReceive Then
            input = ComPDA.Input
            ' The first chunk of a transmission is stored as received, while later chunks are
            ' uppercased and filtered.
            If Ent2 = "" Then Ent2 = input Else Ent2 = Ent2 & PermitirCaracteres(input.ToUpper, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ ", 1, -1)
        Else
            Exit Sub
        End If

        ' Reading continues, across OnComm events when the port has nothing more yet, until the
        ' terminal's "OK" end marker arrives. Later chunks keep only uppercase letters, digits and
        ' spaces.
        While InStr(Ent2, "OK") <= 0
            input = ComPDA.Input
            If input = "" Then Exit Sub
            Ent2 = Ent2 & PermitirCaracteres(input.ToUpper, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ ", 1, -1)
        End While
        ' Removes the end marker so that only record data is left for the length check and
        ' parsing.
        Ent2 = Replace(Ent2, "OK", "")

        ' Each record is exactly 30 characters long. For example, 90 characters make 3 records,
        ' but 75 or 20 characters are rejected. After rejecting, Timer2 is started so that its
        ' tick empties Ent2 for a retransmission.
        If Len(Ent2) >= 30 Then
            If Len(Ent2) Mod 30 <> 0 Then
                MsgBox("Error leyendo datos del terminal." & vbNewLine & "Vuelva a transmitir los datos si es la primera vez que aparece el fallo. Si ya ha vuelto a transmitir y ha vuelto a ver este mensaje deberá rehacer el pedido", MsgBoxStyle.Critical)
                Timer2.Start()
                Exit Sub
            End If
        Else
            MsgBox("Error leyendo datos del terminal." & vbNewLine & "Vuelva a transmitir los datos si es la primera vez que aparece el fallo. Si ya ha vuelto a transmitir y ha vuelto a ver este mensaje deberá rehacer el pedido", MsgBoxStyle.Critical)
            Timer2.Start()
            Exit Sub
        End If
        ' Starting the timer before loading means the buffer is reset on its next tick, once this
        ' handler has returned.
        Timer2.Enabled = True
        Timer2.Start()
        CargarPedidoPDA(Ent2)

    End Sub


    ''' <summary>
    ''' Fires once, then stops itself and discards the accumulated terminal data.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Timer2.Enabled = False
        Ent2 = ""
    End Sub


    ''' <summary>
    ''' Records are read at positions 1, 31, 61 and so on. The bound Len-29 means only complete
    ''' records are read: a 60-character order gives i = 1 and 31. In each record, characters 1-20
    ''' hold the barcode and 21-30 hold the quantity, both trimmed.
    ''' </summary>
    Private Sub CargarPedidoPDA(ByVal Pedido As String)

        Dim i As Integer = 1
        Dim Ds As New DataSet
        Dim Datos, arti, cant As String
        Dim cont As Integer = 0
        Dim str As String = ""

        For i = 1 To Len(Pedido) - 29 Step 30
            Datos = Mid(Pedido, i, 30)
            arti = Trim(Mid(Datos, 1, 20))
            cant = Trim(Mid(Datos, 21, 10))
            ' First searches the alternate barcode table. The WHERE on CodigosBarras keeps only
            ' articles with a matching row there. The price is PVP1-PVP3 according to
            ' PrecioActual, or PVP for any other value. Single quotes in the code are doubled.
            ConsultaSQL("SELECT Articulos.CodArticulo,Articulos.Nombre,CASE Articulos.PrecioActual WHEN 1 THEN Articulos.PVP1 WHEN 2 THEN Articulos.PVP2 WHEN 3 THEN Articulos.PVP3 ELSE Articulos.PVP END AS PVP,Articulos.Impuestos as Impuestos,Articulos.RecargoVenta FROM Articulos LEFT OUTER JOIN CodigosBarras ON Articulos.CodArticulo=CodigosBarras.CodArticulo WHERE CodigosBarras.CodigoBarras='" & Replace(arti, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                ' Only the first matching row is used. A decimal point in the quantity becomes a
                ' comma, and the line goes to the default warehouse.
                AñadirLinTicket(Replace(cant, ".", ","), ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), ""), Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("PVP"), 0), DecimVenta), ExtraeCampo(Ds.Tables(0).Rows(0).Item("CodArticulo"), ""), AlmacenDefecto, "", ExtraeCampo(Ds.Tables(0).Rows(0).Item("Impuestos"), 0), ExtraeCampo(Ds.Tables(0).Rows(0).Item("RecargoVenta"), 0))
            Else
                ' Falls back to the barcode stored directly on the article.
                ConsultaSQL("SELECT CodArticulo,Nombre,CASE PrecioActual WHEN 1 THEN PVP1 WHEN 2 THEN PVP2 WHEN 3 THEN PVP3 ELSE PVP END AS PVP,Articulos.Impuestos as Impuestos,Articulos.RecargoVenta FROM Articulos WHERE CodigoBarras='" & Replace(arti, "'", "''") & "'", Ds)
                If Ds.Tables(0).Rows.Count > 0 Then
                    AñadirLinTicket(Replace(cant, ".", ","), ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), ""), Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("PVP"), 0), DecimVenta), ExtraeCampo(Ds.Tables(0).Rows(0).Item("CodArticulo"), ""), AlmacenDefecto, "", ExtraeCampo(Ds.Tables(0).Rows(0).Item("Impuestos"), 0), ExtraeCampo(Ds.Tables(0).Rows(0).Item("RecargoVenta"), 0))
                Else
                    ' Unknown codes are counted and collected so that a single message lists them
                    ' all after the loop.
                    cont = cont + 1
                    str = str + "'" & arti & "' "
                End If
            End If
        Next

        If cont <> 0 Then
            MsgBox("No se han encontrado " & cont & " codigos de barras." & vbNewLine & vbNewLine & "Lista de Codigos: " & vbNewLine & str, MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Opens the search dialog in mode 1 to pick a customer. The chosen code is kept in the
    ''' button's Tag, and an empty code clears both the text and the Tag. If no customer row is
    ''' found, the points stay at 0.
    ''' </summary>
    Private Sub btnCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCliente.Click
        Dim dlg As dlgBuscador
        Dim Ds As New DataSet
        Dim puntos As Decimal

        dlg = New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = 1
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            ConsultaSQL("Select puntos from clientes where ncliente='" & Replace(dlg.Codigo, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                puntos = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Puntos"), 0)
            End If
            If Ticket.PuntosPorCantidad Then
                btnCliente.Text = "CLIENTE:" & dlg.Nombre & vbNewLine & "PUNTOS: " & puntos
            Else
                btnCliente.Text = "CLIENTE:" & dlg.Nombre
            End If
            btnCliente.Tag = dlg.Codigo
        Else
            btnCliente.Text = "CLIENTE:"
            btnCliente.Tag = ""
        End If

    End Sub

    'Formatea el control de salida de datos segun lo estipulado en las propiedades
    Private Sub txtDto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDto.TextChanged
        ' Reformats the discount entry, then recalculates the totals with the new value.
        FormatoTextBox(txtDto, 5)
        Calcular()
    End Sub

    Private Sub lstTicket1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles lstTicket1.DataError
        ' Handling this event stops the grid from showing its default error dialog for invalid
        ' cell values.
        e.Cancel = True
    End Sub

    Private Sub frmTPV_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        '**********************************
        'NO PERMITIR SER CERRADA LA VENTANA
        '**********************************
        Me.ControlBox = False
    End Sub

    Private Sub lblCdArticulo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCdArticulo.Click

    End Sub

    ''' <summary>
    ''' Shows stock, minimum stock and their difference, with the difference computed in SQL. If no
    ''' article matches, the labels keep their previous values, and an empty code blanks them.
    ''' </summary>
    Private Sub lblCdArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCdArticulo.TextChanged
        Dim Ds As DataSet
        Dim row As DataRow
        If lblCdArticulo.Text <> "" Then
            Ds = New DataSet
            ConsultaSQL("SELECT Stock,StockMinimo,(Stock - StockMinimo) as Diferencia FROM Articulos WHERE NArticulo='" & Replace(lblCdArticulo.Text, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                lblCantidad.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Stock"), "")
                lblMinimo.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("StockMinimo"), "0")
                lblDiferencia.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Diferencia"), "0")

            End If
        Else
            lblCantidad.Text = ""
            lblMinimo.Text = ""
            lblDiferencia.Text = ""
        End If
    End Sub

    Private Sub lstTicket1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lstTicket1.CellContentClick

    End Sub

    ''' <summary>
    ''' The timer stops itself while it works so that DoEvents cannot let another tick re-enter. The
    ''' scanned text is cleared only after the add has been triggered, and then polling resumes.
    ''' </summary>
    Private Sub tmrEscaner_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEscaner.Tick
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        If DatosEscaner <> "" Then
            txtBuscarCodigo.Text = DatosEscaner
            SetFocus2(txtBuscarCodigo)
            btnAñadir.PerformClick()
            Application.DoEvents()
            DatosEscaner = ""
        End If
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub

    Private Sub lstTicket1_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles lstTicket1.UserDeletingRow

    End Sub

End Class
