''' <summary>
''' Typed handle for the ResumenHoras.rpt layout (monthly summary of a worker in frmCuadranteHoras).
''' The layout is not in the repository: the report stand-in shows the data it is given.
''' </summary>
Public Class ResumenHoras
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			Return "ResumenHoras.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
End Class
