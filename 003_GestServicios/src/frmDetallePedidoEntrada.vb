' Declares the state and controls of a partial Windows Forms form class, so other partial
' declarations of the same class can use them. The plain fields hold an order number, a supplier,
' a reference and several flags. The controls are panels, a toolbar of buttons, a grid with twelve
' text columns, a series combo box and a print dialog.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports GarreTo
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Net.Mime.MediaTypeNames
Partial Public Class frmDetallePedidoEntrada
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' NPedido, NProveedor, Archivado and Referencia are Public, so any code holding a form
    ''' instance can set or read them directly. The other plain fields are Private to this class.
    ''' </summary>
    Public NPedido As String
    ''' <summary>
    ''' NuevoPedido and PedidoNuevo are two separate Boolean fields, each False until assigned, so
    ''' setting one does not change the other.
    ''' </summary>
    Private NuevoPedido As Boolean
    Private Contador As Integer
    Private Total As Double
    Private Estado As Integer
    Public NProveedor As String
    ''' <summary>
    ''' Stays Nothing until a DataSet is assigned, so code reading it first must allow for Nothing.
    ''' </summary>
    Private DatosPedido As DataSet
    Private Editar As Boolean
    Public Archivado As Boolean
    Private NAlbaranEntrada As String
    Private PedidoNuevo As Boolean

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and those handlers follow the field when it is reassigned.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents dgConceptos As System.Windows.Forms.DataGridView
    Public Referencia As String
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEnviar As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses cannot bind to its events, and any handler
    ''' must be attached with AddHandler.
    ''' </summary>
    Private TextodgConceptos As System.Windows.Forms.DataGridViewTextBoxEditingControl
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents btnPrevisualizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Impresora As System.Windows.Forms.PrintDialog

    Private components As System.ComponentModel.IContainer

End Class
