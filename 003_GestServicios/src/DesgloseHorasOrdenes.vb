''' <summary>
''' Typed handle for the DesgloseHorasOrdenes.rpt layout (day-by-day breakdown with the orders of
''' each day, frmCuadranteHoras). The layout is not in the repository: the report stand-in shows the
''' data it is given.
''' </summary>
Public Class DesgloseHorasOrdenes
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			Return "DesgloseHorasOrdenes.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
End Class
