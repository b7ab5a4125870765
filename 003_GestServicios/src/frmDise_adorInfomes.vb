''' <summary>
''' Hosts a designer control for the invoice report Factura.rpt in the application's Informes
''' folder. On load, the file is opened as a temporary copy through the CRAXDDRT automation library
''' and handed to the designer, and a load failure only shows a message. Each Changed event from the
''' designer sets Modificado. When the form closes with that flag set, it asks whether to save and,
''' on Yes, writes the report back to the same path. Escape triggers the close button, and every
''' resize hides the control box.
''' </summary>
Public Class frmDiseñadorInfomes
    Inherits System.Windows.Forms.Form

    Private Modificado As Boolean
    Private Sub frmDiseñadorInfomes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Modificado = True Then
            If MsgBox("Se ha modificado el informe. ¿Desea guardar los cambios?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Diseñador.SaveReport(Application.StartupPath & "\Informes\Factura.rpt")

            End If
        End If
    End Sub
    Private Sub frmDiseñadorInfomes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then btnCerrar.PerformClick()

    End Sub
    Private Sub frmDiseñadorInfomes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim CRApp As New CRAXDDRT.Application
            Dim CRreport As CRAXDDRT.Report
            CRreport = CRApp.OpenReport(Application.StartupPath & "\Informes\Factura.rpt", CRAXDDRT.CROpenReportMethod.crOpenReportByTempCopy)
            Diseñador.ReportObject = CRreport
        Catch ex As Exception
            MsgBox("No se ha podido cargar el informe: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub frmDiseñadorInfomes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub
    Private Sub Diseñador_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Diseñador.Changed
        Modificado = True
    End Sub
End Class
