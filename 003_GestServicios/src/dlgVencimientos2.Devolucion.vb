' Handles toolbar commands and the refund flow for a list of invoice due dates. A toolbar click
' runs an action chosen by the button's index. The refund action checks the selected row, opens
' dlgDevolucion modally and then refreshes with Filtrar. Remittance codes are a five-digit
' counter, "_" and the current year.
Imports System.Data.SqlClient
Imports GarreTo
Imports System.Math

Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    Private Sub Barra_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles Barra.ButtonClick
        ' Actions are matched by the button's position, so reordering the buttons changes which
        ' action runs.
        Select Case Barra.Buttons.IndexOf(e.Button)

            Case 1
                Close()

            Case 3
                Eliminar()

            Case 5
                Imprimir()

            Case 6
                ImprimirRecibos()

            Case 8
                Cobrado()

            Case 10
                Contabilidad()

            Case 12
                Remesar()

            Case 13
                Devolucion()
        End Select
    End Sub

    Private Sub Devolucion()


        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        If Tabla.SelectedItems(0).SubItems(11).Text = "No" Then
            ' A refund is allowed only if the first column reads "Sí" and the background is
            ' exactly RGB 176,255,176.
            If Not (Tabla.SelectedItems(0).Text = "Sí" And Tabla.SelectedItems(0).BackColor = Color.FromArgb(CType(176, Byte), CType(255, Byte), CType(176, Byte))) Then
                MsgBox("El vencimiento debe de estar pagado y contabilizado para poder incluir la devolución.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        Dim Devoluciones As dlgDevolucion
        Devoluciones = New dlgDevolucion
        Devoluciones.Owner = Me

        Devoluciones.NFactura = Tabla.SelectedItems(0).SubItems(1).Text
        ' CType throws if this column's text is not numeric.
        Devoluciones.NVto = CType(Tabla.SelectedItems(0).SubItems(5).Text, Integer)
        Devoluciones.importe = CType(Tabla.SelectedItems(0).SubItems(7).Text, Double)

        Devoluciones.ShowDialog()
        Devoluciones.Dispose()

        Filtrar()


    End Sub

    Private Function GeneraCodigoRemesa() As String
        Dim rs As New DataSet
        ' MAX works on text here because the counters are zero-padded.
        ConsultaSQL("SELECT     LEFT(MAX(NRemesa), 5) AS CodRemesa" & _
         " FROM VencimientosFacturas " & _
         "WHERE     (RIGHT(NRemesa, 4) = YEAR(GETDATE()))", rs)
        If rs.Tables(0).Rows.Count > 0 Then
            Try
                ' For example, "00041" becomes "00042"; if the conversion fails, the counter
                ' restarts at "00001".
                Return Format(CType(ExtraeCampo(rs.Tables(0).Rows(0).Item("CodRemesa"), 0), Integer) + 1, "00000") & "_" & Now.Year.ToString
            Catch ex As Exception
                Return "00001" & "_" & Now.Year.ToString
            End Try
        Else
            Return "00001" & "_" & Now.Year.ToString
        End If


    End Function

End Class
