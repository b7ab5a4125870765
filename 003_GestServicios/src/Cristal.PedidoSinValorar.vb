''' <summary>
''' Exposes the embedded report PedidoSinValorar.rpt through a typed class, along with a component
''' that creates it for the report cache. PedidoSinValorar loads its layout from the resource and
''' returns sections 0 to 4 through five properties. CachedPedidoSinValorar instantiates a new
''' report per CreateReport call, shares its Site with it, and returns constant answers for key,
''' cacheability, logon sharing and timeout. Assignments to any property here are discarded.
''' </summary>
Public Class PedidoSinValorar
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The getter fixes the resource to PedidoSinValorar.rpt, and the empty setter silently ignores
    ''' any other name.
    ''' </summary>
    Public Overrides Property ResourceName() As System.String

        Get

            Return "PedidoSinValorar.rpt"

        End Get

        Set(ByVal Value As System.String)


        End Set

    End Property

    ''' <summary>
    ''' These attributes keep the section property out of the property grid and out of code that the
    ''' designer serializes.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section

        Get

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

            ' Reads the fifth section by position, so it depends on the layout keeping at least
            ' five sections in a stable order.
            Return Me.ReportDefinition.Sections(4)

        End Get

    End Property

End Class

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedPedidoSinValorar
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' No request data is used: the method returns Nothing in every case.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        Dim key As System.String = Nothing

        Return key

    End Function


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim rpt As New GestServicios.PedidoSinValorar()

        ' The new report shares this component's container when it is sited, and has no site
        ' otherwise.
        rpt.Site = Me.Site

        Return rpt

    End Function


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable

        Get

            ' Caching is always reported as allowed, because the setter has no body.
            Return True

        End Get

        Set(ByVal Value As System.Boolean)


        End Set

    End Property

    Public Overridable Property ShareDBLogonInfo() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo

        Get

            Return False

        End Get

        Set(ByVal Value As System.Boolean)


        End Set

    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut

        Get

            ' Relies on the library's default timeout instead of choosing one here.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT

        End Get

        Set(ByVal Value As System.TimeSpan)


        End Set

    End Property

End Class
