' Stand-in for CrystalDecisions.Shared (Crystal Reports): the enums and types that the reports and
' their callers name. No renderer behind them.

Namespace CrystalDecisions.[Shared]

    Public Enum ExportFormatType
        PortableDocFormat = 5
    End Enum

    Public Enum OpenReportMethod
        OpenReportByTempCopy = 1
    End Enum

    ' Named only as the toolbox bitmap of the Cached* report classes.
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

    Public Interface IParameterField
        ReadOnly Property Name() As String
    End Interface

End Namespace
