''' <summary>
''' Asks frmStock how to change the stock of the selected rows: add an amount to the current stock
''' and minimum (a negative amount takes it away), or replace them with new values.
''' </summary>
Public Class dlgIncrementarStock
    ''' <summary>
    ''' Set by the caller before the dialog is shown: False hides the minimum stock box.
    ''' </summary>
    Public mostrarMinimos As Boolean
    ''' <summary>
    ''' True only after Aceptar. incremento says which pair of values the caller reads: incStock and
    ''' incStockMin to add, or Stock and StockMin to replace.
    ''' </summary>
    Public ok As Boolean
    Public incremento As Boolean
    Public incStock As Double
    Public incStockMin As Double
    Public Stock As Double
    Public StockMin As Double

    Private Sub dlgIncrementarStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ok = False
        lbStockMin.Visible = mostrarMinimos
        udStockMin.Visible = mostrarMinimos
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        incremento = rbIncrementar.Checked
        If incremento Then
            incStock = udStock.Value
            incStockMin = udStockMin.Value
        Else
            Stock = udStock.Value
            StockMin = udStockMin.Value
        End If
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
End Class
