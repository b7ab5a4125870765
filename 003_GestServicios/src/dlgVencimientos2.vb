' Declares the fields and controls of a Windows Forms dialog: a private filter string, two public
' fields a caller may set or read, a lock flag, a list view column sorter, and WithEvents controls
' for filtering, totals, printing, saving and timing. The constructor only runs
' InitializeComponent, and Dispose releases the components container before handing off to the
' base form. WithEvents fields start as Nothing, so any use of them before InitializeComponent
' finishes would throw.
#Region "Imports"

Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports Utilidades.Conversores

#End Region

Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

    ''' <summary>
    ''' Private, so only members of this partial class can read or set it, and it is Nothing until
    ''' one of them assigns it.
    ''' </summary>
    Private Filtro As String

    ''' <summary>
    ''' Public fields, so any code holding the form may write them before or after showing it; they
    ''' start as 0 and Nothing.
    ''' </summary>
    Public Nota As Integer
    Public NFactura As String
    ''' <summary>
    ''' A class-level Dim is Private, and this initializer runs before the constructor body, so the
    ''' flag is already True when InitializeComponent is called.
    ''' </summary>
    Dim Bloquear As Boolean = True

    ''' <summary>
    ''' Declared WithEvents, so assigning a control to one of these fields attaches any handler that
    ''' names the field in a Handles clause and detaches it from the previous control.
    ''' </summary>
    Friend WithEvents cNRemesa As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDev As System.Windows.Forms.ColumnHeader
    Friend WithEvents tComp As System.Windows.Forms.Timer
    Friend WithEvents btnDevoluciones As System.Windows.Forms.ToolBarButton
    Friend WithEvents lbAsuntoOrden As System.Windows.Forms.Label
    Friend WithEvents btnBuscarOrden As System.Windows.Forms.Button
    Friend WithEvents txtNOrden As System.Windows.Forms.TextBox
    Friend WithEvents chOrden As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Created once per form instance by the field initializer, before InitializeComponent runs, so
    ''' each open dialog gets its own sorter.
    ''' </summary>
    Private OrdenarFilas As ListViewColumnSorter = New ListViewColumnSorter()

    ''' <summary>
    ''' Holds the container that Dispose releases; it stays Nothing unless something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Barra As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnImprimirRecibo As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblTotalCobrado As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTotalNoCobrado As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnContabilizado As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCobrado As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtInicioFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtInicioDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents txtNFactura As System.Windows.Forms.TextBox
    Friend WithEvents chNFactura As System.Windows.Forms.CheckBox
    Friend WithEvents chFecha As System.Windows.Forms.CheckBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTipo As System.Windows.Forms.CheckBox
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnRemesar As System.Windows.Forms.ToolBarButton
    Friend WithEvents sdGuardarFichero As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnSeleccionarTodo As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chCobrados As System.Windows.Forms.CheckBox
    Friend WithEvents opCobrados As System.Windows.Forms.RadioButton
    Friend WithEvents opNoCobrados As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
#End Region

#Region " Código generado por el Diseñador de Windows Forms "

    ''' <summary>
    ''' The constructor adds nothing beyond InitializeComponent, so all control setup depends on
    ''' that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Overrides the form's dispose path; disposing is True for an explicit Dispose call and False
    ''' when the object is finalized.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed objects are released only on the explicit path, because during finalization they
        ' may already have been collected.
        If disposing Then
            ' The check avoids a NullReferenceException when no container was ever assigned.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths, so the base form's cleanup happens whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Código agregado manualmente "

#End Region
End Class
