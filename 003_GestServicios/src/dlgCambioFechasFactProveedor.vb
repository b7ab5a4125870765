''' <summary>
''' Pide las fechas nuevas de las facturas de proveedor seleccionadas: la contable (Fecha) y la de la
''' factura (FechaFactura), cada una solo si se marca. ok es True solo tras Aceptar.
''' </summary>
Public Class dlgCambioFechasFactProveedor

    Public ok As Boolean
    Public cambioFechaCont As Boolean
    Public fechaContabilidad As Date
    Public cambioFechaFact As Boolean
    Public fechaFactura As Date

    Private Sub dlgCambioFechasFactProveedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtFechaContabilidad.Value = Now.Date
        dtFechaFactura.Value = Now.Date
        chFechaContabilidad_CheckedChanged(sender, e)
        chFechaFactura_CheckedChanged(sender, e)
    End Sub

    Private Sub chFechaContabilidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaContabilidad.CheckedChanged
        dtFechaContabilidad.Enabled = chFechaContabilidad.Checked
    End Sub

    Private Sub chFechaFactura_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaFactura.CheckedChanged
        dtFechaFactura.Enabled = chFechaFactura.Checked
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        cambioFechaCont = chFechaContabilidad.Checked
        fechaContabilidad = dtFechaContabilidad.Value.Date
        cambioFechaFact = chFechaFactura.Checked
        fechaFactura = dtFechaFactura.Value.Date
        ok = True
        Me.Close()
    End Sub

End Class
