''' <summary>
''' Shows the purchase history of one article from supplier invoices and lets the user take a past
''' unit price from it. The caller sets NArticulo before the form loads, and the load handler calls
''' CargaCompras to fill the list, newest invoice first. Accept copies the net price of the selected
''' row into precio and sets ok to True. Cancel sets ok to False. The caller reads ok and precio
''' after the form closes.
''' </summary>
Public Class dlgUltimasCompras
    Public ok As Boolean
    Public precio As Double
    Public NArticulo As String

    Private Sub TablaAlbEntrada_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub dlgUltimasCompras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaCompras()
    End Sub
    Private Sub CargaCompras()
        Dim sql As String
        Dim dsADO As New DataSet
        Dim Cantidad As Double
        Dim Importe As Double

        ' Single quotes in NArticulo are doubled so the value stays inside the SQL string literal.
        sql = "SELECT FacturasProveedor.Fecha,FacturasProveedor.NFactura,FacturasProveedor.FacturaProveedor," & _
                  "Proveedores.Nombre AS Proveedor, DetalleFacturaProveedor.Cantidad, DetalleFacturaProveedor.Dto," & _
                  "DetalleFacturaProveedor.Precio, DetalleFacturaProveedor.Importe FROM FacturasProveedor INNER JOIN" & _
                  " DetalleFacturaProveedor ON FacturasProveedor.NFactura = DetalleFacturaProveedor.NFactura INNER JOIN" & _
                  " Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor" & _
                  " WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "' ORDER BY Fecha DESC"
        ConsultaSQL(sql, dsADO)

        ' Clearing first means a reload replaces the rows instead of appending to them.
        Me.TablaFraEntrada.Items.Clear()
        For Each oRow As DataRow In dsADO.Tables(0).Rows
            TablaFraEntrada.Items.Add(ExtraeCampo(oRow("NFactura"), ""))
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(oRow("FacturaProveedor"), ""))
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(oRow("Fecha"), ""))
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(oRow("Proveedor"), ""))
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(oRow("Cantidad"), ""))
            Dim dto As Double = ExtraeCampo(oRow("Dto"), 0)
            Dim prec As Double = ExtraeCampo(oRow("Precio"), 0)
            ' Applies the line's percentage discount. For example, Precio 10 with Dto 15 gives 10
            ' - 1.5 = 8.5, shown as 8.5000.
            prec = prec - (prec * dto) / 100
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(Format(prec, "0.0000"))
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(oRow("Importe"), 0), "0.00"))
            Cantidad += ExtraeCampo(oRow("Cantidad"), 0)
            Importe += ExtraeCampo(oRow("Importe"), 0)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' With no row selected the dialog stays open and ok is not changed.
        If TablaFraEntrada.SelectedItems.Count > 0 Then
            ' SubItems(5) is the discounted price column, since index 0 is NFactura. The returned
            ' price therefore already has the discount applied.
            precio = TextoNumerico(TablaFraEntrada.SelectedItems(0).SubItems(5).Text, "0")
            ok = True
            Me.Close()
        End If
    End Sub
End Class
