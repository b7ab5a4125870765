' Stand-in for CrystalDecisions.Windows.Forms.CrystalReportViewer (Crystal Reports): no renderer; the
' viewer shows the report it is given (a ReportDocument, or an ICachedReport that makes one) as the
' report's plain text, one block per table.

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox

        Private Informe As Object

        Public Sub New()
            Me.Multiline = True
            Me.ReadOnly = True
            Me.ScrollBars = System.Windows.Forms.ScrollBars.Both
            Me.WordWrap = False
            Me.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9)
        End Sub

        Public Property ReportSource() As Object
            Get
                Return Informe
            End Get
            Set(ByVal value As Object)
                Informe = value
                Dim Documento As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                If TypeOf value Is CrystalDecisions.ReportSource.ICachedReport Then Documento = CType(value, CrystalDecisions.ReportSource.ICachedReport).CreateReport()
                Me.Text = If(Documento Is Nothing, "", Documento.Texto().Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
            End Set
        End Property

        Public Property ActiveViewIndex() As Integer
        Public Property DisplayGroupTree() As Boolean
        Public Property SelectionFormula() As String
        Public Property ViewTimeSelectionFormula() As String

    End Class

End Namespace
