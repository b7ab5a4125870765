Imports System.Data.SqlClient
Imports System.Data.OleDb

Imports TextBoxConFormatoVB

Partial Public Class frmDetalleAlbaranEntrada

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each form instance creates its own empty serial-number table, so serial numbers entered in
    ''' one receipt window are never seen by another.
    ''' </summary>
    Private numerosSerie As New dsNumSerie.NumSerieDataTable


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The WithEvents controls declared here stay Nothing until InitializeComponent assigns them,
    ''' so any setup code that touches them has to come after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose; when called from the
        ' finalizer, other managed objects must not be touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the form's own window resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

#End Region

End Class
