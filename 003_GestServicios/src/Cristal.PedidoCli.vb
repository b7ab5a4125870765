''' <summary>
''' Wraps the embedded report PedidoCli.rpt in a typed class and pairs it with a cache component
''' that produces it on request. PedidoCli gets its layout from that resource and gives positional
''' access to five sections. CachedPedidoCli builds a separate PedidoCli each time CreateReport runs
''' and copies its Site onto it. Its remaining members return constants for the cache key,
''' cacheability, logon sharing and timeout. Setters throughout ignore their input, so only a
''' subclass can alter these values.
''' </summary>
Public Class PedidoCli
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Whatever is assigned here is dropped, and the getter always names PedidoCli.rpt as the
    ''' resource to load.
    ''' </summary>
    Public Overrides Property ResourceName() As System.String

        Get

            Return "PedidoCli.rpt"

        End Get

        Set(ByVal Value As System.String)


        End Set

    End Property

    ''' <summary>
    ''' The two attributes hide the property from designers and keep it out of serialized designer
    ''' code.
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

            ' Index 4 is the highest one read here, so the layout is expected to contain at least
            ' five sections, in the order these properties assume.
            Return Me.ReportDefinition.Sections(4)

        End Get

    End Property

End Class

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedPedidoCli
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Every request yields Nothing, so the key does not vary with the request context.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        Dim key As System.String = Nothing

        Return key

    End Function


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim rpt As New GestServicios.PedidoCli()

        ' Copying Site gives the report the same container as this component, or none at all if
        ' this component is unsited.
        rpt.Site = Me.Site

        Return rpt

    End Function


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable

        Get

            ' Fixed at True, and the empty setter below cannot turn caching off.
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

            ' Uses the library's default cache timeout constant.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT

        End Get

        Set(ByVal Value As System.TimeSpan)


        End Set

    End Property

End Class
