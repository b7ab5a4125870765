' Closes the form from its exit button and works out the points earned by the current sale. The
' sale total in ComunTPV.ResulVenta is matched against the first row of the points-by-amount
' settings.
Imports ModuloComun
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Ports


Partial Public Class frmTPV
    Inherits System.Windows.Forms.Form


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Close()
    End Sub

    Private Function calcularPuntos() As Decimal
        Dim puntos_GR As DataSet
        Dim minimo_GR As DataSet
        calcularPuntos = 0
        minimo_GR = New DataSet
        puntos_GR = New DataSet

        ConsultaSQL("Select puntos,cantidad,minticket from confpuntosporcantidad", minimo_GR)

        ' Points are awarded only if the total is positive and reaches minticket.
        If ComunTPV.ResulVenta.TotalPagar >= ExtraeCampo(minimo_GR.Tables(0).Rows(0)("minticket"), 0) And ComunTPV.ResulVenta.TotalPagar > 0 Then
            ' A zero cantidad or puntos yields no points, which also avoids dividing by zero.
            If ExtraeCampo(minimo_GR.Tables(0).Rows(0)("cantidad"), 0) <> 0 And ExtraeCampo(minimo_GR.Tables(0).Rows(0)("puntos"), 0) <> 0 Then
                ' Drops the cents, then gives puntos for each whole cantidad: a total of 57.80
                ' with cantidad 10 and puntos 2 gives 57 \ 10 = 5, times 2 = 10.
                calcularPuntos = (Math.Truncate(CDbl(ComunTPV.ResulVenta.TotalPagar)) \ ExtraeCampo(minimo_GR.Tables(0).Rows(0)("cantidad"), 0)) * ExtraeCampo(minimo_GR.Tables(0).Rows(0)("puntos"), 0)
            End If
        Else
            calcularPuntos = 0
        End If

    End Function


End Class
