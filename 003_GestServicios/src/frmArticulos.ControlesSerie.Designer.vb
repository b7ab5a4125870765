Partial Class frmArticulos
    Inherits System.Windows.Forms.Form

    Friend WithEvents tmrEscaner As System.Windows.Forms.Timer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tTasas As TabPage
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents dgConceptos As DataGridViewIntro
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents cNombre As DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTasa As DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents btnDuplicar As ToolStripButton
    Friend WithEvents Panel8 As Panel
    Friend WithEvents btnAñadirAdjunto As Button
    Friend WithEvents tNumsSerie As TabPage
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents dgNumsSerie As DataGridViewIntro
    Friend WithEvents cNumSerie As DataGridViewTextBoxColumn
    Friend WithEvents cGarantia As DataGridViewTextBoxColumn
    Friend WithEvents cComentario As DataGridViewTextBoxColumn
    Friend WithEvents cNAlbaranS As DataGridViewTextBoxColumn
    Friend WithEvents cNAlbaranE As DataGridViewTextBoxColumn
    Friend WithEvents cNFacturaS As DataGridViewTextBoxColumn
    Friend WithEvents cNFacturaE As DataGridViewTextBoxColumn
    Friend WithEvents cTicket As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents txtNumSerie As TextBox
    Friend WithEvents chNumSerie As CheckBox
    Friend WithEvents chStock As CheckBox
    Friend WithEvents btnFiltrar As Button
    Friend WithEvents cmAbrir As ContextMenuStrip
    Friend WithEvents VerAlbaranToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VerFacturaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TicketToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VerFacturaEntradaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VerTicketToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cMarca As ColumnHeader
    Friend WithEvents tmrImg As Timer
    Friend WithEvents pNumSerie As System.Windows.Forms.GroupBox
    Friend WithEvents chObligar As System.Windows.Forms.CheckBox
    Friend WithEvents pSubcuentaVentas As System.Windows.Forms.Panel
    Friend WithEvents cbSubcuentaVentas As System.Windows.Forms.ComboBox
    Friend WithEvents btnTiposGastos As System.Windows.Forms.Button
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents chAExtinguir As System.Windows.Forms.CheckBox
End Class
