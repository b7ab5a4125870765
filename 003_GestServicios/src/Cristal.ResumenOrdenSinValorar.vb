''' <summary>
''' Binds the embedded report ResumenOrdenSinValorar.rpt to a typed class and supplies a cache
''' component that builds it when asked. ResumenOrdenSinValorar takes its layout from that resource
''' and offers the first five sections by position. CachedResumenOrdenSinValorar constructs a new
''' report for each CreateReport call, hands it its own Site, and answers every cache setting with a
''' constant. Because all setters are empty, the only way to change any of those values is to
''' override the property.
''' </summary>
Public Class ResumenOrdenSinValorar
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Assigning this property has no effect; ResumenOrdenSinValorar.rpt is always the resource
    ''' that gets loaded.
    ''' </summary>
    Public Overrides Property ResourceName() As System.String

        Get

            Return "ResumenOrdenSinValorar.rpt"

        End Get

        Set(ByVal Value As System.String)


        End Set

    End Property

    ''' <summary>
    ''' Kept out of the property grid and excluded from designer serialization by the two
    ''' attributes.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section

        Get

            ' Position 0 is the first section, and each later property reads one position higher,
            ' so the properties follow the section order in the layout.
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

End Class

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedResumenOrdenSinValorar
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' The request is ignored, and the key is Nothing every time.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        Dim key As System.String = Nothing

        Return key

    End Function


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        ' Each call builds its own report instance rather than reusing one.
        Dim rpt As New GestServicios.ResumenOrdenSinValorar()

        ' Sharing Site links the report to this component's container, if there is one.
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

            ' Hard-wired to False, with an empty setter that drops any attempt to change it.
            Return False

        End Get

        Set(ByVal Value As System.Boolean)


        End Set

    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut

        Get

            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT

        End Get

        Set(ByVal Value As System.TimeSpan)


        End Set

    End Property

End Class
