' Holds the state and controls of a Windows Forms window: string filter fields, two event flags, a
' SQL Server connection, ListView column sorters, and WithEvents labels, toolbar buttons, an image
' list and a list view. The constructor builds the controls through InitializeComponent, and
' Dispose frees the designer's component container before the base form cleans up.
Imports System.Data.SqlClient

Partial Public Class frmTicketsControl
    Inherits System.Windows.Forms.Form

    Dim Evento As Boolean = False
    Dim Filtro As String
    Dim FiltroSerie As String
    Dim NTicket As String
    ''' <summary>
    ''' Starts as an empty string, while the other string fields start as Nothing until assigned.
    ''' </summary>
    Dim TotalTicket As String = ""
    Dim EventoCombo As Boolean = False
    Dim FiltroVendedor As String
    Dim FiltroVendedor3 As String
    Dim FiltroTerminal As String
    Dim FiltroTerminal2 As String
    Dim FiltroTerminal3 As String
    ''' <summary>
    ''' Built from CadenaConexion when the form is constructed; creating a SqlConnection does not
    ''' open it.
    ''' </summary>
    Dim Conexion2 As New SqlConnection(CadenaConexion)
    ''' <summary>
    ''' Each list gets its own sorter instance, so each keeps its own sort column and direction.
    ''' </summary>
    Private OrdenarTickets As New ListViewColumnSorter()
    Private OrdenarCierres As New ListViewColumnSorter()

    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCob As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lbTotalDesc As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lbTotalPend As System.Windows.Forms.Label
    Friend WithEvents cTotalDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnContabilizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton

    Dim OrdenarMovimientos As New ListViewColumnSorter()

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents controls stay Nothing until InitializeComponent assigns them, so it must run
    ''' before any control is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The container is freed only when disposing is True, and only if it was created; the base
    ''' Dispose runs in every case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents cContabilizado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Total As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

End Class
