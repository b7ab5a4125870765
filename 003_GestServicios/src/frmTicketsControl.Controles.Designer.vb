Partial Class frmTicketsControl
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dpDesdeEntSal As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpHastaEntSal As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbTermEntSal As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVendEntSal As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSerieEntSal As System.Windows.Forms.ComboBox
    Friend WithEvents lstEntSal As System.Windows.Forms.ListView
    Friend WithEvents c3Concepto As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDescuento As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCobrado As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPendiente As System.Windows.Forms.ColumnHeader
    Friend WithEvents c3Tipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCajonCierre As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCodCajon As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnFiltrarCierres As System.Windows.Forms.Button
    Friend WithEvents btnFiltrarMovimientos As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cNumCierre As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbCajon As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbTotEnt As System.Windows.Forms.Label
    Friend WithEvents lbTotSal As System.Windows.Forms.Label
    Friend WithEvents lbSaldo As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtConcepto As System.Windows.Forms.TextBox
End Class
