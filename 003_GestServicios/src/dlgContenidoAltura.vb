''' <summary>
''' Lists the stock held at one shelf location. On load, it splits the caller-set ean into four
''' two-character location codes and queries the articles with positive quantity there. It then
''' fills the list with each article's number, reference, name and quantity. ean must be set before
''' the form loads.
''' </summary>
Public Class dlgContenidoAltura
    Public ean As String
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub dlgContenidoAltura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RstConsulta As DataSet
        Dim RstConsulta2 As DataSet
        Dim almacen As String
        Dim pasillo As String
        Dim hilera As String
        Dim altura As String

        ' Mid is 1-based, so ean "01020304" gives almacen "01", pasillo "02", hilera "03" and
        ' altura "04"; a shorter ean yields short or empty parts.
        almacen = Mid(ean, 1, 2)
        pasillo = Mid(ean, 3, 2)
        hilera = Mid(ean, 5, 2)
        altura = Mid(ean, 7, 2)

        RstConsulta = New DataSet
        RstConsulta2 = New DataSet

        Dim rw As DataRow

        tabla.Items.Clear()

        ' Quotes are doubled so each code stays inside its SQL literal, and isnull excludes rows
        ' whose quantity is missing.
        ConsultaSQL("Select Articulos.Nombre AS Art,Articulos.Referencia, StockUbicacion.* From StockUbicacion  INNER JOIN Articulos ON StockUbicacion.NArticulo = Articulos.NArticulo where  isnull(cantidad,0)>0 and NAlmacen='" & Replace(almacen, "'", "''") & "' and nPasillo='" & Replace(pasillo, "'", "''") & "' and hilera='" & Replace(hilera, "'", "''") & "' and altura='" & Replace(altura, "'", "''") & "' order by StockUbicacion.NArticulo", RstConsulta2)

        For Each rw In RstConsulta2.Tables(0).Rows()
            ' Each row adds one item and then three subitems to the last-added item, so the column
            ' order follows these calls.
            tabla.Items.Add(ExtraeCampo(rw("NArticulo"), ""))
            tabla.Items(tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rw("Referencia"), ""))
            tabla.Items(tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rw("Art"), ""))
            tabla.Items(tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rw("Cantidad"), ""))
        Next

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
