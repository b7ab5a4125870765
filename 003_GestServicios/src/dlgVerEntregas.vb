''' <summary>
''' Lists the payments recorded for one ticket and shows its totals. On load, rellenaTabla fills
''' Tabla from movimientos in date order, then reads the ticket totals into three labels. NumTicket
''' must be set before the form is shown, because both queries and the print button use it.
''' </summary>
Public Class dlgVerEntregas
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub

    Public NumTicket As String
    Public NVendedor As String

    Private Sub rellenaTabla()

        'rellenar la vista con las Entregas a cuenta
        Dim Dat As DataSet
        Dim Dat2 As DataSet

        ' Single quotes in NumTicket are doubled so that the value stays inside the SQL string
        ' literal.
        ConsultaSQL("Select saldo,fecha,PAGO from movimientos where ticket='" & Replace(NumTicket, "'", "''") & "' order by fecha", Dat)
        If Dat.Tables(0).Rows.Count > 0 Then

            For Each row As DataRow In Dat.Tables(0).Rows
                With Tabla.Items.Add("")
                    .SubItems.Add(ExtraeCampo(row.Item("fecha"), ""))
                    .SubItems.Add(ExtraeCampo(row.Item("saldo"), ""))
                    ' A pago of "1" is shown as EFECTIVO, and every other value is shown as
                    ' TARJETA.
                    .SubItems.Add(IIf(row.Item("pago") = "1", "EFECTIVO", "TARJETA"))
                End With
            Next
        End If
        ' The join returns one row per movement. Only the first row, the newest by FECHA, is read.
        ' The CabTicket columns repeat on every row, and the alias TotalCobrado keeps
        ' CabTicket.Cobrado apart from Movimientos.Cobrado.
        ConsultaSQL("SELECT cabticket.entrega,cabticket.cambio,cabticket.cliente, movimientos.tarjeta,movimientos.pago, CabTicket.Total, CabTicket.Cobrado AS TotalCobrado, Movimientos.Cobrado, CabTicket.Pendiente " & _
        " FROM Movimientos INNER JOIN  CabTicket ON Movimientos.Ticket = CabTicket.NTicket  " & _
        " where cabticket.nticket = '" & Replace(NumTicket, "'", "''") & "' ORDER BY FECHA DESC", Dat2)
        ' A ticket with no movements gives no joined rows, so the three labels keep their designer
        ' text.
        If Dat2.Tables(0).Rows.Count > 0 Then
            lbTotalCobrado.Text = "TOTAL COBRADO: " & Format(ExtraeCampo(Dat2.Tables(0).Rows(0).Item("totalCoBRADO"), ""), "0.00")
            lbTotalPendiente.Text = "IMPORTE PENDIENTE: " & Format(ExtraeCampo(Dat2.Tables(0).Rows(0).Item("Pendiente"), ""), "0.00")
            lbTotalTicket.Text = "TOTAL TICKET: " & Format(ExtraeCampo(Dat2.Tables(0).Rows(0).Item("total"), ""), "0.00")
        End If
    End Sub

    Private Sub dlgVerEntregas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rellenaTabla()
    End Sub

    Private Sub btnDesaparcar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesaparcar.Click
        ' The ticket printed is the same NumTicket whose payments are listed.
        ImprimirTicketEntrega(NumTicket)
    End Sub
End Class
