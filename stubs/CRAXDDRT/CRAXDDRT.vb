' Stand-in for the Crystal report designer: the designer runtime CRAXDDRT (Application.OpenReport,
' Report) and its ActiveX control AxCRDESIGNERCTRLLib11.AxCRDesignerCtrl11 (ReportObject, SaveReport,
' Changed). No designer is rebuilt: OpenReport reads the report file it is given, the control shows
' its name, and SaveReport writes the report it holds to the file it names.
Imports System.IO

Namespace CRAXDDRT

    Public Enum CROpenReportMethod
        crOpenReportByTempCopy = 1
    End Enum

    Public Class Application
        Public Function OpenReport(ByVal FilePath As String, ByVal OpenMethod As CROpenReportMethod) As Report
            Return New Report(FilePath, File.ReadAllBytes(FilePath))
        End Function
    End Class

    Public Class Report
        Friend ReadOnly Fichero As String
        Friend ReadOnly Contenido As Byte()

        Friend Sub New(ByVal Fichero As String, ByVal Contenido As Byte())
            Me.Fichero = Fichero
            Me.Contenido = Contenido
        End Sub
    End Class

End Namespace

Namespace AxCRDESIGNERCTRLLib11

    Public Class AxCRDesignerCtrl11
        Inherits System.Windows.Forms.Label
        Implements System.ComponentModel.ISupportInitialize

        Private Informe As CRAXDDRT.Report

        ' Raised when the report is edited; the stand-in edits nothing.
        Public Event Changed As EventHandler

        Public Property OcxState() As System.Windows.Forms.AxHost.State

        Public Property ReportObject() As Object
            Get
                Return Informe
            End Get
            Set(ByVal value As Object)
                Informe = value
                Text = If(Informe Is Nothing, "", Informe.Fichero)
            End Set
        End Property

        Public Sub SaveReport(ByVal FileName As String)
            File.WriteAllBytes(FileName, Informe.Contenido)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
