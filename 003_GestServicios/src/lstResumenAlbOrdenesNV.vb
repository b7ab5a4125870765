''' <summary>
''' Typed handle for the embedded lstResumenAlbOrdenesNV.rpt layout.
''' </summary>
Public Class lstResumenAlbOrdenesNV
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	''' <summary>
	''' The report engine uses this name to find the layout among the assembly's embedded resources;
	''' the setter discards anything assigned, so the name stays fixed whatever a caller writes.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "lstResumenAlbOrdenesNV.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property

	''' <summary>
	''' Hidden from the properties window and never written into designer-generated code, since each
	''' section comes from the loaded layout and not from a stored value.
	''' </summary>
	<System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Sections are indexed from zero, so Section1 reads index 0 and SectionN reads index
			' N-1; the lookup goes to ReportDefinition on each call and this class keeps no copy.
			Return ReportDefinition.Sections(0)
		End Get
	End Property
	<System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(1)
		End Get
	End Property
	<System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(2)
		End Get
	End Property
	<System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(3)
		End Get
	End Property
	<System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Section5 reads index 4, the highest index this class exposes.
			Return ReportDefinition.Sections(4)
		End Get
	End Property
End Class
