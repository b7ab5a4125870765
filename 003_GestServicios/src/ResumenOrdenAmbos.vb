''' <summary>
''' Exposes another Crystal Reports layout through the same typed wrapper. The inherited ReportClass
''' locates the definition through the fixed ResourceName. The five Section properties are thin
''' positional views over ReportDefinition.Sections. Callers pick a section by property name, and
''' the mapping from name to index is simply the digit minus one.
''' </summary>
Public Class ResumenOrdenAmbos
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            ' The setter does nothing, so this string is the only thing tying the class to its
            ' embedded report file.
            Return "ResumenOrdenAmbos.rpt"
        End Get
        Set(ByVal Value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Both attributes hide the property from visual designers and from designer code generation.
    ''' It stays reachable from ordinary code.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' For example, Section1 reads index 0 and Section3 reads index 2. Reordering sections
            ' in the .rpt layout changes which section each property returns.
            Return ReportDefinition.Sections(0)
        End Get
    End Property
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(1)
        End Get
    End Property
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(2)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(3)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section5 reads index 4, which assumes the layout still has five sections; removing
            ' one breaks this property.
            Return ReportDefinition.Sections(4)
        End Get
    End Property
End Class
