' Declares the controls of a Windows Forms form as Friend WithEvents fields: grids and their text
' columns, group boxes, tab pages, list views with column headers, labels, date pickers, radio
' buttons, toolbar buttons, panels, a splitter, a save dialog and a timer. WithEvents lets any
' method of the class subscribe to these controls' events with a Handles clause. Friend makes each
' field reachable from other code in the same assembly.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form
#Region " Código generado por el Diseñador de Windows Forms "

    ''' <summary>
    ''' Each DataGridViewTextBoxColumn shows its cells as text and edits them through a TextBox; its
    ''' grid is whichever DataGridView's Columns collection it is added to.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbReferencias As System.Windows.Forms.GroupBox
    Friend WithEvents gbCodigos As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These DataGridViews show tabular rows whose cells the user can edit, depending on their
    ''' ReadOnly and AllowUserToAddRows settings.
    ''' </summary>
    Friend WithEvents dgReferencias As System.Windows.Forms.DataGridView
    Friend WithEvents dgCodigosBarras As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A SaveFileDialog only asks for a path: ShowDialog returns DialogResult.OK on confirmation
    ''' and FileName then holds the chosen path, but writing the file is left to the caller.
    ''' </summary>
    Friend WithEvents save As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' RadioButtons that share one parent container exclude each other automatically, so rbNeto and
    ''' rbPvp stay one-of-two only when they are children of the same container.
    ''' </summary>
    Friend WithEvents gbTipoCalculo As System.Windows.Forms.GroupBox
    Friend WithEvents rbNeto As System.Windows.Forms.RadioButton
    Friend WithEvents rbPvp As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' ToolStripButtons raise Click just like ordinary Buttons but live on a ToolStrip instead of
    ''' directly on the form.
    ''' </summary>
    Friend WithEvents btnAgregarArticulos As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnActualizarPrecios As System.Windows.Forms.ToolStripButton
    Friend WithEvents tPresupuestos As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btnVerPresupuesto As System.Windows.Forms.Button
    ''' <summary>
    ''' A ListView shows its ColumnHeader columns only when its View property is Details; in other
    ''' views the subitems stay hidden.
    ''' </summary>
    Friend WithEvents TablaPresupuesto As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbImportePresupuesto As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lbTotalPresupuesto As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is a full DateTime including time of day, so date-only comparisons
    ''' need its Date part.
    ''' </summary>
    Friend WithEvents dtFinPresupuesto As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtInicioPresupuesto As System.Windows.Forms.DateTimePicker
    Friend WithEvents chFechaPresupuesto As System.Windows.Forms.CheckBox
    Friend WithEvents tFicha As System.Windows.Forms.TabPage
    Friend WithEvents pImagen As System.Windows.Forms.Panel
    Friend WithEvents gbRelacionados As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Relacionados As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A Splitter resizes the control docked immediately before it in the docking order, so its
    ''' position among Panel4, Panel5 and the others decides which one it resizes.
    ''' </summary>
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' This is the UI-thread Windows Forms Timer: Tick fires on the form's thread, only while
    ''' Enabled is True, every Interval milliseconds.
    ''' </summary>
    Friend WithEvents tmrRelacionados As System.Windows.Forms.Timer
#End Region

End Class
