''' <summary>
''' Informe del listado de operarios (frmOperarios, Imprimir): las filas de DataSetImp.Operarios.
''' </summary>
Public Class ListadoOperarios
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ListadoOperarios.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

End Class
