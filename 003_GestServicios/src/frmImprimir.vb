''' <summary>
''' Callers such as frmOperarios.Imprimir set its title and Impresora.ReportSource, then show it
''' with ShowDialog.
''' </summary>
Public Class frmImprimir

End Class
