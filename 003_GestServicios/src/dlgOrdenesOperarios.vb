' Lists the hours one operator logged on one date, totalled per order and per sub-order. The
' caller sets NOperario and fecha before showing the form. The Load handler runs one query and
' fills Tabla with the results. Enter and Escape are forwarded to SendEnter and to the close
' button.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class dlgOrdenesOperarios
    ''' <summary>
    ''' Read only in Load, so it must be assigned before the form is shown.
    ''' </summary>
    Public NOperario As String
    Public fecha As Date
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

    End Sub

    Private Sub dlgOrdenesOperarios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            btnCerrar.PerformClick()
        End If
    End Sub

    Private Sub dlgOrdenesOperarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Ds As DataSet
        Dim Dr As DataRow
        ' The second SELECT joins the same NOrden column to SubOrdenes and aliases NSubOrden as
        ' NOrden, so both halves share one set of columns. HAVING drops totals of zero or less.
        ConsultaSQL("Select Sum(HorasOperarios.Cantidad) As Cant,Ordenes.NOrden,Ordenes.Asunto" + _
                    " FROM HorasOperarios INNER JOIN " + _
                    " Ordenes ON HorasOperarios.NOrden = Ordenes.NOrden" + _
                    " Where HorasOperarios.NOperario='" + Replace(NOperario, "'", "''") + "' and HorasOperarios.Fecha='" + fecha.ToShortDateString + "' " + _
                    " Group By Ordenes.NOrden,Ordenes.Asunto" + _
                    " HAving Sum(HorasOperarios.Cantidad)>0" + _
                    " UNION " + _
                    " SELECT     SUM(HorasOperarios_1.Cantidad) AS Cant, SubOrdenes.NSubOrden As NOrden, SubOrdenes.Asunto " + _
                    "FROM         HorasOperarios AS HorasOperarios_1 INNER JOIN " + _
                    "SubOrdenes ON HorasOperarios_1.NOrden = SubOrdenes.NSubOrden " + _
                    "WHERE     (HorasOperarios_1.NOperario = '" + Replace(NOperario, "'", "''") + "') AND (HorasOperarios_1.Fecha = '" + fecha.ToShortDateString + "') " + _
                    "GROUP BY SubOrdenes.NSubOrden, SubOrdenes.Asunto " + _
                    "HAVING      (SUM(HorasOperarios_1.Cantidad) > 0)", Ds)


        ' Each row becomes one item with Cant first, then NOrden and Asunto as subitems, matching
        ' the column order of Tabla.
        For Each Dr In Ds.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(Dr("Cant"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Dr("NOrden"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Dr("Asunto"), ""))
        Next
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub
End Class
