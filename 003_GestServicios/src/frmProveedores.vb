' Declares the controls and state fields for one Windows Forms form, in a designer-generated
' partial class that holds no logic of its own. There are two toolbars, each with its own command
' buttons, and a tab control with two pages of text boxes, combo boxes, date pickers, list views
' and plain buttons. Every control is a Friend WithEvents field, so event handlers elsewhere in
' the class bind to it through Handles clauses. Three private Boolean flags and three public
' fields carry the form's state, and the public ones are open to any code that holds the form
' instance.
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a handler attach with a Handles clause instead of AddHandler, and assigning
    ''' a new control to the field moves those handlers to the new object automatically.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbProveedor As System.Windows.Forms.Label
    Friend WithEvents lbNProveedor As System.Windows.Forms.Label
    ''' <summary>
    ''' TabPage1 and TabPage5 are the only pages declared for this tab control, so the numbering in
    ''' the names does not match the page count.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox may hold no selection, which leaves SelectedIndex at -1 and SelectedItem at
    ''' Nothing, so code that reads these boxes has to allow for that case.
    ''' </summary>
    Friend WithEvents cbTipoIVA As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always holds a DateTime in Value and has no empty state, so a blank date
    ''' cannot be represented through this control alone.
    ''' </summary>
    Friend WithEvents dtFechaAlta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtCodContable As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtNIF As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEMail As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtPais As System.Windows.Forms.TextBox
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents txtPoblacion As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtCPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This is a Windows Forms Button, not a ToolStripButton, so its Click event is raised
    ''' separately from the toolbar buttons.
    ''' </summary>
    Friend WithEvents btnCuentas As System.Windows.Forms.Button
    Friend WithEvents cbCuentas As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbFormaPago As System.Windows.Forms.ComboBox
    Friend WithEvents cbMesNoPago As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' The three payment-day fields are plain TextBoxes, so their text is free-form and the control
    ''' type places no numeric limit on what is entered.
    ''' </summary>
    Friend WithEvents txtDiaPago3 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtDiaPago2 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtDiaPago1 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' These menu items and their two separators are declared with WithEvents like the other
    ''' controls, so each can have its own Click handler.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BoldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents btnEnviarCorreo As System.Windows.Forms.Button
    Friend WithEvents btnVerAdjunto As System.Windows.Forms.Button
    Friend WithEvents btnEliminarAdjunto As System.Windows.Forms.Button
    Friend WithEvents btnAñadirAdjunto As System.Windows.Forms.Button
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' TablaAdjuntos declares a single column header (ColumnHeader74), so any extra subitem text
    ''' added to its rows has no column to show it in Details view.
    ''' </summary>
    Friend WithEvents TablaAdjuntos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader74 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtAsunto As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label108 As System.Windows.Forms.Label
    ''' <summary>
    ''' BarraSeguimiento is a second ToolStrip with its own new, modify, save, undo and delete
    ''' buttons, kept apart from ToolStrip1's buttons so the two sets can be handled independently.
    ''' </summary>
    Friend WithEvents BarraSeguimiento As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNuevoRegistro As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificarRegistro As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardarRegistro As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeshacerRegistro As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminarRegistro As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TablaSeguimiento declares two column headers, so in Details view each row shows its item
    ''' text and one subitem.
    ''' </summary>
    Friend WithEvents TablaSeguimiento As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader78 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader79 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The three dialogs are shown modally through ShowDialog, and callers should act on the
    ''' selected file, font or colour only when it returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents cbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level declares a Private field, and a Boolean starts as False until code sets
    ''' it.
    ''' </summary>
    Dim Modificado As Boolean
    Dim ModificadoContacto As Boolean
    ''' <summary>
    ''' These Public fields can be read by the code that opened the form. A form shown with
    ''' ShowDialog is not disposed when it closes, so the values stay readable after ShowDialog
    ''' returns. ok starts as False, and nombre and codigo start as Nothing until assigned.
    ''' </summary>
    Public ok As Boolean
    Public nombre As String
    Public codigo As String
    ''' <summary>
    ''' This flag is a separate private field from Modificado and ModificadoContacto, so each of the
    ''' three can be set or cleared without changing the others.
    ''' </summary>
    Dim ModificarSeguimiento As Boolean

End Class
