''' <summary>
''' Typed handle for the lstHoras.rpt layout (hours per worker listed in frmCuadranteHoras). The
''' layout is not in the repository: the report stand-in shows the data it is given.
''' </summary>
Public Class lstHoras
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			Return "lstHoras.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
End Class
