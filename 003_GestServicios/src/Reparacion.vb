''' <summary>
''' Typed handle for the Reparacion.rpt layout (repair part of frmDetalleReparacion). The layout is
''' not in the repository: the report stand-in shows the data it is given.
''' </summary>
Public Class Reparacion
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			Return "Reparacion.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
End Class
