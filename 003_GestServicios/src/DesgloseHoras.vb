''' <summary>
''' Typed handle for the DesgloseHoras.rpt layout (day-by-day breakdown of a worker's month in
''' frmCuadranteHoras). The layout is not in the repository: the report stand-in shows the data it
''' is given.
''' </summary>
Public Class DesgloseHoras
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			Return "DesgloseHoras.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
End Class
