''' <summary>
''' Typed handle for the ReparacionFinal.rpt layout (final repair part, with materials and labour,
''' of frmDetalleReparacion). The layout is not in the repository: the report stand-in shows the
''' data it is given.
''' </summary>
Public Class ReparacionFinal
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			Return "ReparacionFinal.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
End Class
