''' <summary>
''' Typed handle for the lstNumerosSerie.rpt layout (serial numbers listed in dlgBuscadorNumsSerie).
''' The layout is not in the repository: the report stand-in shows the data it is given.
''' </summary>
Public Class lstNumerosSerie
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			Return "lstNumerosSerie.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
End Class
