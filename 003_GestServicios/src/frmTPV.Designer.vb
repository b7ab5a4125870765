Partial Class frmTPV
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PanelTalla As System.Windows.Forms.Panel
    Friend WithEvents lblDiferencia As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblMinimo As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblCantidad As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents tmrEscaner As System.Windows.Forms.Timer
    Friend WithEvents cCantidad1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConcepto1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPVP1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodArticulo1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodAlmacen1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodPrecio1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValorIVA1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValorRecargo1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNumsSerie As System.Windows.Forms.DataGridViewButtonColumn

    Public Sub New()
        CantidadInd = False
        Vendedor = New ComunTPV.ent(99, 99) {}
        CodTicket = New String(99) {}
        Evento = False
        EventoBuscar = False
        IndicePubliVisor = 1
        BloqProductos = False
        Ent2 = ""
        numerosSerie = New dsNumSerie.NumSerieDataTable()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnVendedor As System.Windows.Forms.Button
    Friend WithEvents grOperaciones As System.Windows.Forms.GroupBox
    Friend WithEvents ImgFamilias As System.Windows.Forms.ImageList
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbDescripcion As System.Windows.Forms.Label
    Friend WithEvents btnVenta As System.Windows.Forms.Button
    Friend WithEvents btnCanVenta As System.Windows.Forms.Button
    Friend WithEvents btnQuitar As System.Windows.Forms.Button
    Friend WithEvents ActCambios As System.Windows.Forms.Timer
    Friend WithEvents lbNTicket As System.Windows.Forms.Label
    Friend WithEvents lbFechaHora As System.Windows.Forms.Label
    Friend WithEvents btnCierre As System.Windows.Forms.Button
    Friend WithEvents btnConManual As System.Windows.Forms.Button
    Friend WithEvents btnDevolucion As System.Windows.Forms.Button
    Friend WithEvents btnFactura As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btnSup As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btnComa As System.Windows.Forms.Button
    Friend WithEvents btnMovimientos As System.Windows.Forms.Button
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblCdArticulo As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbCodBarras As System.Windows.Forms.Label
    Friend WithEvents lbRefFab As System.Windows.Forms.Label
    Friend WithEvents txtCantidad As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFac As System.Windows.Forms.Button
End Class
