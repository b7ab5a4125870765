''' <summary>
''' Wraps the embedded report Fichas.rpt in a typed class that exposes five sections and one
''' parameter field by position, and pairs it with a component that builds the report for the report
''' cache. CachedFichas creates a new Fichas on each CreateReport call and copies its own Site onto
''' it. Its other members return fixed values for the cache key, cacheability, logon sharing and
''' timeout. Every setter in both classes discards its value, so changing these settings takes an
''' override.
''' </summary>
Public Class Fichas
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The setter is empty, so Fichas.rpt is always the resource that gets loaded, whatever is
    ''' assigned.
    ''' </summary>
    Public Overrides Property ResourceName() As System.String

        Get

            Return "Fichas.rpt"

        End Get

        Set(ByVal Value As System.String)


        End Set

    End Property

    ''' <summary>
    ''' The attributes hide the property from the property grid and keep it out of
    ''' designer-serialized code.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section

        Get

            ' Sections are read by index, so reordering them in the layout changes what each
            ' property returns.
            Return Me.ReportDefinition.Sections(0)

        End Get

    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section

        Get

            Return Me.ReportDefinition.Sections(1)

        End Get

    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section

        Get

            Return Me.ReportDefinition.Sections(2)

        End Get

    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section

        Get

            Return Me.ReportDefinition.Sections(3)

        End Get

    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section

        Get

            Return Me.ReportDefinition.Sections(4)

        End Get

    End Property

    ''' <summary>
    ''' The same pair of attributes hides this parameter property from designers and from serialized
    ''' code.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_fichaArticulorpt_Pm_DatosGeneralesNArticulo() As CrystalDecisions.Shared.IParameterField

        Get

            ' Returns the first entry of the report's parameter field collection. The property
            ' name is the only link to which parameter that is, so adding or reordering parameters
            ' in the layout changes what this property returns.
            Return Me.DataDefinition.ParameterFields(0)

        End Get

    End Property

End Class

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedFichas
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' The key is Nothing for every request, and the request is never read.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        Dim key As System.String = Nothing

        Return key

    End Function


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        ' A separate report is built on each call, so each caller sets parameters on its own
        ' instance.
        Dim rpt As New GestServicios.Fichas()

        ' Passes on this component's Site, which is Nothing when the component is not sited.
        rpt.Site = Me.Site

        Return rpt

    End Function


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable

        Get

            Return True

        End Get

        Set(ByVal Value As System.Boolean)


        End Set

    End Property

    Public Overridable Property ShareDBLogonInfo() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo

        Get

            ' Fixed at False, and the empty setter prevents it from being changed.
            Return False

        End Get

        Set(ByVal Value As System.Boolean)


        End Set

    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut

        Get

            ' Takes the library's default timeout constant.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT

        End Get

        Set(ByVal Value As System.TimeSpan)


        End Set

    End Property

End Class
