''' <summary>
''' Associates the embedded report TotalesOrden.rpt with a typed report class and supplies a
''' component that creates it for the report cache. TotalesOrden loads its layout from that resource
''' and makes five sections available by index. CachedTotalesOrden returns a freshly built
''' TotalesOrden, carrying its own Site, from every CreateReport call, and it reports constant
''' values for the cache key, cacheability, logon sharing and timeout. None of the setters store
''' their value, so changing any of these requires a subclass.
''' </summary>
Public Class TotalesOrden
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The setter ignores its argument, so TotalesOrden.rpt is always the resource the engine
    ''' loads.
    ''' </summary>
    Public Overrides Property ResourceName() As System.String

        Get

            Return "TotalesOrden.rpt"

        End Get

        Set(ByVal Value As System.String)


        End Set

    End Property

    ''' <summary>
    ''' Hidden from the property grid, and left out of designer-generated code, by these attributes.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section

        Get

            ' Sections are fetched by index, so the properties depend on the section order in the
            ' report layout.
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

            ' Index 4 is the largest one read here, so the layout needs at least five sections.
            Return Me.ReportDefinition.Sections(4)

        End Get

    End Property

End Class

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedTotalesOrden
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Always Nothing, with no part of the request used.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        Dim key As System.String = Nothing

        Return key

    End Function


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim rpt As New GestServicios.TotalesOrden()

        ' The report inherits this component's Site, or receives Nothing if the component was
        ' never sited.
        rpt.Site = Me.Site

        Return rpt

    End Function


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable

        Get

            ' Always True, since the empty setter cannot store a different value.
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

            ' Uses the library's default timeout constant.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT

        End Get

        Set(ByVal Value As System.TimeSpan)


        End Set

    End Property

End Class
