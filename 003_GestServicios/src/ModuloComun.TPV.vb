''' <summary>
''' Miembros de ModuloComun que usan el TPV y los listados de precios de venta.
''' </summary>
Partial Public Module ModuloComun
    ' Formato de los precios e importes de venta (con DecimCompra de ComunTPV para los de compra).
    Public DecimVenta As String = "0.00"
End Module
