''' <summary>
''' Los mantenimientos activos de los clientes con su próxima fecha de facturación. Se abre desde el
''' menú y al pulsar los avisos de facturación de mantenimientos de la ventana principal.
''' </summary>
Public Class frmMantenimientos
    Inherits System.Windows.Forms.Form

    Private Sub frmMantenimientos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarMantenimientos()
    End Sub

    ''' <summary>
    ''' La próxima facturación es la última (o el inicio del mantenimiento si aún no se ha facturado)
    ''' más una semana, un mes, tres meses o un año según Facturacion (0 a 3), como la calcula el aviso
    ''' de la ventana principal. En rojo los que ya están dentro de sus días de aviso.
    ''' </summary>
    Private Sub CargarMantenimientos()
        Dim ds As DataSet
        ConsultaSQL("Select MantenimientosClientes.*,Clientes.Nombre As Cliente from MantenimientosClientes LEFT OUTER JOIN Clientes ON Clientes.NCliente=MantenimientosClientes.NCliente Where Activo='True' order by MantenimientosClientes.NCliente,NMantenimiento", ds)

        Tabla.BeginUpdate()
        Tabla.Items.Clear()
        For Each dr As DataRow In ds.Tables(0).Rows
            Dim Ultima As Object = IIf(IsDBNull(dr("FechaUltimaFact")), dr("FechaInicioMantenimiento"), dr("FechaUltimaFact"))
            Dim Periodo As String = ""
            Dim Proxima As Date = Nothing
            If Not IsDBNull(Ultima) Then
                Select Case ExtraeCampo(dr("Facturacion"), -1)
                    Case 0
                        Periodo = "Semanal"
                        Proxima = CDate(Ultima).AddDays(7)
                    Case 1
                        Periodo = "Mensual"
                        Proxima = CDate(Ultima).AddMonths(1)
                    Case 2
                        Periodo = "Trimestral"
                        Proxima = CDate(Ultima).AddMonths(3)
                    Case 3
                        Periodo = "Anual"
                        Proxima = CDate(Ultima).AddYears(1)
                End Select
            End If

            Dim Item As ListViewItem = Tabla.Items.Add(ExtraeCampo(dr("NCliente"), ""))
            Item.SubItems.Add(ExtraeCampo(dr("Cliente"), ""))
            Item.SubItems.Add(ExtraeCampo(dr("Nombre"), ""))
            Item.SubItems.Add(Periodo)
            If IsDBNull(Ultima) Then
                Item.SubItems.Add("")
            Else
                Item.SubItems.Add(CDate(Ultima).ToShortDateString)
            End If
            If Periodo <> "" Then
                Item.SubItems.Add(Proxima.ToShortDateString)
                If Proxima.AddDays(-ExtraeCampo(dr("DiasAviso"), 0)) <= Today Then Item.ForeColor = Color.Red
            Else
                Item.SubItems.Add("")
            End If
        Next
        Tabla.EndUpdate()
    End Sub

    Private Sub btnActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizar.Click
        CargarMantenimientos()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

End Class
