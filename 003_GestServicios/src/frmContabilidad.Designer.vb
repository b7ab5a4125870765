Partial Class frmContabilidad
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tabla2 As System.Windows.Forms.ListView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chFecha3 As System.Windows.Forms.CheckBox
    Friend WithEvents dtDesde3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHasta3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tabla3 As System.Windows.Forms.ListView
    Friend WithEvents sdGuardarFichero3 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSeleccionarTodo1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnDeseleccionarTodo1 As System.Windows.Forms.Button
    Friend WithEvents btnDeseleccionarTodo2 As System.Windows.Forms.Button
    Friend WithEvents btnSeleccionarTodo2 As System.Windows.Forms.Button
    Friend WithEvents btnDeseleccionarTodo3 As System.Windows.Forms.Button
    Friend WithEvents btnSeleccionarTodo3 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chFecha4 As System.Windows.Forms.CheckBox
    Friend WithEvents dtDesde4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHasta4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Tabla4 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDeseleccionarTodo4 As System.Windows.Forms.Button
    Friend WithEvents btnSeleccionarTodo4 As System.Windows.Forms.Button
    Friend WithEvents txtFoco As System.Windows.Forms.TextBox

End Class
