''' <summary>
''' Tasas de una línea de albarán o factura. Muestra todas las tasas con el precio que ya tiene la
''' línea (tasas) o, la primera vez, el de la ficha del artículo (TasasArticulos). El que llama
''' lee dgConceptos cuando ok es True: cNombre lleva el NTasa en el Tag y cPrecio el precio.
''' </summary>
Public Class dlgTasasFactura
    Public codigo, NArticulo, Referencia, Nombre As String
    ' 1 albarán de venta, 2 documento de compra, 3 factura de venta.
    Public tipoDocumento As Integer
    Public tasas As DataTable
    Public ok As Boolean

    Private Sub dlgTasasFactura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Tabla As DataTable = ConsultaSQLParametros("SELECT Tasas.NTasa, Tasas.Nombre, TasasArticulos.Precio FROM Tasas LEFT OUTER JOIN TasasArticulos " & _
            "ON TasasArticulos.NTasa=Tasas.NTasa AND TasasArticulos.NArticulo=@p0 ORDER BY Tasas.NTasa", ExtraeCampo(NArticulo, ""))

        lbCodigo.Text = codigo
        lbReferencia.Text = Referencia
        lbArticulo.Text = Nombre

        dgConceptos.Rows.Clear()
        For Each Fila As DataRow In Tabla.Rows
            Dim Precio As Object = ExtraeCampo(Fila("Precio"), 0)
            ' Las tasas que ya tiene la línea mandan sobre las de la ficha del artículo.
            If tasas IsNot Nothing Then
                Precio = 0
                For Each Tasa As DataRow In tasas.Rows
                    If CStr(ExtraeCampo(Tasa("NTasa"), "")) = CStr(ExtraeCampo(Fila("NTasa"), "")) Then Precio = ExtraeCampo(Tasa("Precio"), 0)
                Next
            End If
            Dim i As Integer = dgConceptos.Rows.Add()
            dgConceptos.Rows(i).Cells(cNombre.Name).Tag = ExtraeCampo(Fila("NTasa"), "")
            dgConceptos.Rows(i).Cells(cNombre.Name).Value = ExtraeCampo(Fila("Nombre"), "")
            dgConceptos.Rows(i).Cells(cPrecio.Name).Value = Format(CDbl(Precio), "0.00")
        Next
    End Sub

    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' Un precio que no es un número queda a 0.
        If Not IsNumeric(CStr(dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value)) Then dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value = "0"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        dgConceptos.EndEdit()
        ok = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
