''' <summary>
''' Typed handle for the embedded lstArticulos.rpt layout.
''' </summary>
Public Class lstArticulos
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			Return "lstArticulos.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
End Class
