''' <summary>
''' Typed handle for the embedded lstRelacionados.rpt layout.
''' </summary>
Public Class lstRelacionados
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			Return "lstRelacionados.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
End Class
