''' <summary>
''' Informe del listado de clientes (frmClientes, Imprimir): las filas de DatosImp2.ListadoClientes
''' y, en Condiciones, el filtro elegido en dlgFiltroClientes.
''' </summary>
Public Class ListadoClientes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ListadoClientes.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

End Class
