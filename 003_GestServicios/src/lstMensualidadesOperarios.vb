''' <summary>
''' Typed handle for the lstMensualidadesOperarios.rpt layout (monthly total of every worker in
''' frmCuadranteHoras). The layout is not in the repository: the report stand-in shows the data it
''' is given.
''' </summary>
Public Class lstMensualidadesOperarios
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			Return "lstMensualidadesOperarios.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
End Class
