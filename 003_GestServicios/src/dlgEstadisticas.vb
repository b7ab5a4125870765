' Declares the designer half of a Windows Forms dialog: a toolbar with two buttons split by a
' separator, and a tab control with three tab pages. The pages hold list views with their column
' headers, date pickers, numeric up-downs, check boxes, text boxes, labels and panels. A private
' integer field is declared alongside them. The constructor runs InitializeComponent, and Dispose
' releases the designer's component container before handing off to the base form.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run before anything touches the controls: until the fields are
    ''' assigned, each WithEvents field below is Nothing and no Handles-bound handler is attached.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer, so managed
        ' components are released only then; components stays Nothing when no designer component
        ' needed a container, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the Form still frees its window handle and child
        ' controls even when nothing is disposed here.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents lets other code in the assembly reach each control and lets Handles
    ''' clauses subscribe to it; assigning a new control to one of these fields moves those handlers
    ''' to the new instance.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TablaArt As System.Windows.Forms.ListView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chFecha As System.Windows.Forms.CheckBox
    Friend WithEvents btnVerPedido As System.Windows.Forms.Button
    ''' <summary>
    ''' A ColumnHeader shows in a ListView only once added to its Columns collection, and its
    ''' position there sets the subitem index used for that column.
    ''' </summary>
    Friend WithEvents cNArticulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cRef As System.Windows.Forms.ColumnHeader
    Friend WithEvents cArticulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbTotalImp As System.Windows.Forms.Label
    Friend WithEvents lbTotalCant As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' DateTimePicker.Value carries a time of day as well as the date, so whether a range taken
    ''' from dtDesde and dtHasta includes its boundary days depends on how that time part is
    ''' handled.
    ''' </summary>
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents txtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents chNombre As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Tabla2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lbTotalImp2 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCant2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnBuscar2 As System.Windows.Forms.Button
    Friend WithEvents txtArticulo2 As System.Windows.Forms.TextBox
    Friend WithEvents chNombre2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnFiltrar2 As System.Windows.Forms.Button
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so reading a month or year from udMes or udAño as an
    ''' Integer needs a conversion such as CInt.
    ''' </summary>
    Friend WithEvents udMes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents udAño As System.Windows.Forms.NumericUpDown
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lstResumenMeses As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lbTotalImp3 As System.Windows.Forms.Label
    Friend WithEvents lbCant3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lbAño As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lstConsumos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents chProvincia2 As System.Windows.Forms.CheckBox
    Friend WithEvents chPoblacion2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtPais2 As System.Windows.Forms.TextBox
    Friend WithEvents txtProvincia2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPoblacion2 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Dim at class level makes tipo a Private field visible to every member of the partial class;
    ''' it holds 0 until some code assigns it.
    ''' </summary>
    Dim tipo As Integer

End Class
