Partial Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
            Dim DataGridViewCellStyle206 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle207 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle208 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle209 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle210 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle211 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle212 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle213 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle214 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle215 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle216 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle217 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle218 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle219 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle220 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle221 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle222 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle223 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle170 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle171 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle172 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle173 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle136 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            DataGridViewCellStyle206.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle206
            Me.DataGridViewTextBoxColumn14.HeaderText = "Imp. Neto"
            Me.DataGridViewTextBoxColumn14.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
            Me.DataGridViewTextBoxColumn14.Width = 70
            DataGridViewCellStyle207.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle207
            Me.DataGridViewTextBoxColumn15.HeaderText = "Dto. Ex."
            Me.DataGridViewTextBoxColumn15.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
            Me.DataGridViewTextBoxColumn15.Width = 40
            DataGridViewCellStyle208.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle208
            Me.DataGridViewTextBoxColumn16.HeaderText = "Precio Exc."
            Me.DataGridViewTextBoxColumn16.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
            Me.DataGridViewTextBoxColumn16.Width = 70
            DataGridViewCellStyle209.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle209
            Me.DataGridViewTextBoxColumn17.HeaderText = "Imp. Excep."
            Me.DataGridViewTextBoxColumn17.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
            Me.DataGridViewTextBoxColumn17.Width = 70
            DataGridViewCellStyle210.BackColor = System.Drawing.Color.LightGreen
            DataGridViewCellStyle210.NullValue = "Sí"
            Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle210
            Me.DataGridViewTextBoxColumn18.HeaderText = "Fact."
            Me.DataGridViewTextBoxColumn18.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
            Me.DataGridViewTextBoxColumn18.ReadOnly = True
            Me.DataGridViewTextBoxColumn18.Width = 40
            DataGridViewCellStyle211.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle211
            Me.DataGridViewTextBoxColumn19.HeaderText = "Cantidad"
            Me.DataGridViewTextBoxColumn19.MaxInputLength = 10
            Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
            Me.DataGridViewTextBoxColumn19.ReadOnly = True
            Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn19.Visible = False
            Me.DataGridViewTextBoxColumn19.Width = 70
            DataGridViewCellStyle212.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle212
            Me.DataGridViewTextBoxColumn20.HeaderText = "Operario"
            Me.DataGridViewTextBoxColumn20.MaxInputLength = 20
            Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
            Me.DataGridViewTextBoxColumn20.Width = 70
            DataGridViewCellStyle213.BackColor = System.Drawing.Color.LightGreen
            DataGridViewCellStyle213.NullValue = "Sí"
            Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle213
            Me.DataGridViewTextBoxColumn21.HeaderText = "Concepto"
            Me.DataGridViewTextBoxColumn21.MaxInputLength = 150
            Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
            Me.DataGridViewTextBoxColumn21.ReadOnly = True
            Me.DataGridViewTextBoxColumn21.Visible = False
            Me.DataGridViewTextBoxColumn21.Width = 400
            DataGridViewCellStyle214.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle214
            Me.DataGridViewTextBoxColumn22.HeaderText = "Dto."
            Me.DataGridViewTextBoxColumn22.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
            Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn22.Width = 70
            DataGridViewCellStyle215.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle215
            Me.DataGridViewTextBoxColumn23.HeaderText = "Precio"
            Me.DataGridViewTextBoxColumn23.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
            Me.DataGridViewTextBoxColumn23.Visible = False
            Me.DataGridViewTextBoxColumn23.Width = 90
            DataGridViewCellStyle216.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle216
            Me.DataGridViewTextBoxColumn24.HeaderText = "Importe"
            Me.DataGridViewTextBoxColumn24.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
            Me.DataGridViewTextBoxColumn24.Width = 90
            DataGridViewCellStyle217.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle217
            Me.DataGridViewTextBoxColumn25.HeaderText = "Dto. Neto"
            Me.DataGridViewTextBoxColumn25.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
            Me.DataGridViewTextBoxColumn25.Width = 70
            DataGridViewCellStyle218.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle218
            Me.DataGridViewTextBoxColumn26.HeaderText = "Precio Neto"
            Me.DataGridViewTextBoxColumn26.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
            Me.DataGridViewTextBoxColumn26.Width = 90
            DataGridViewCellStyle219.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle219
            Me.DataGridViewTextBoxColumn27.HeaderText = "Imp. Neto"
            Me.DataGridViewTextBoxColumn27.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
            Me.DataGridViewTextBoxColumn27.Width = 90
            DataGridViewCellStyle220.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle220
            Me.DataGridViewTextBoxColumn28.HeaderText = "Dto. Exc."
            Me.DataGridViewTextBoxColumn28.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
            Me.DataGridViewTextBoxColumn28.Width = 70
            DataGridViewCellStyle221.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle221
            Me.DataGridViewTextBoxColumn29.HeaderText = "Precio Exc."
            Me.DataGridViewTextBoxColumn29.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
            Me.DataGridViewTextBoxColumn29.ReadOnly = True
            Me.DataGridViewTextBoxColumn29.Visible = False
            Me.DataGridViewTextBoxColumn29.Width = 90
            DataGridViewCellStyle222.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle222
            Me.DataGridViewTextBoxColumn30.HeaderText = "Imp. Excep."
            Me.DataGridViewTextBoxColumn30.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
            Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn30.Width = 90
            DataGridViewCellStyle223.BackColor = System.Drawing.Color.LightGreen
            DataGridViewCellStyle223.NullValue = "Sí"
            Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle223
            Me.DataGridViewTextBoxColumn31.HeaderText = "Fact."
            Me.DataGridViewTextBoxColumn31.MaxInputLength = 20
            Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
            Me.DataGridViewTextBoxColumn31.ReadOnly = True
            Me.DataGridViewTextBoxColumn31.Width = 50
            Me.DataGridViewTextBoxColumn32.HeaderText = "NArticulo"
            Me.DataGridViewTextBoxColumn32.MaxInputLength = 150
            Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
            Me.DataGridViewTextBoxColumn32.ReadOnly = True
            Me.DataGridViewTextBoxColumn32.Visible = False
            Me.DataGridViewTextBoxColumn32.Width = 400
            DataGridViewCellStyle170.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle170
            Me.DataGridViewTextBoxColumn33.HeaderText = "Referencia"
            Me.DataGridViewTextBoxColumn33.MaxInputLength = 20
            Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
            Me.DataGridViewTextBoxColumn33.Width = 120
            DataGridViewCellStyle171.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle171
            Me.DataGridViewTextBoxColumn34.HeaderText = "Concepto"
            Me.DataGridViewTextBoxColumn34.MaxInputLength = 150
            Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
            Me.DataGridViewTextBoxColumn34.Width = 400
            DataGridViewCellStyle172.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle172
            Me.DataGridViewTextBoxColumn35.HeaderText = "Cantidad"
            Me.DataGridViewTextBoxColumn35.MaxInputLength = 10
            Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
            Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn35.Width = 70
            DataGridViewCellStyle173.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle173
            Me.DataGridViewTextBoxColumn36.HeaderText = "Abono"
            Me.DataGridViewTextBoxColumn36.MaxInputLength = 10
            Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
            Me.DataGridViewTextBoxColumn36.Width = 70
            Me.DataGridViewTextBoxColumn37.ContextMenuStrip = Me.mClausulas
            DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle61
            Me.DataGridViewTextBoxColumn37.HeaderText = "Dto."
            Me.DataGridViewTextBoxColumn37.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
            Me.DataGridViewTextBoxColumn37.Width = 70
            DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle101
            Me.DataGridViewTextBoxColumn38.HeaderText = "Precio"
            Me.DataGridViewTextBoxColumn38.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
            Me.DataGridViewTextBoxColumn38.Width = 90
            DataGridViewCellStyle136.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle136
            Me.DataGridViewTextBoxColumn39.HeaderText = "Importe"
            Me.DataGridViewTextBoxColumn39.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
            Me.DataGridViewTextBoxColumn39.ReadOnly = True
            Me.DataGridViewTextBoxColumn39.Visible = False
            Me.DataGridViewTextBoxColumn39.Width = 90
            DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle43
            Me.DataGridViewTextBoxColumn40.HeaderText = "Precio Neto"
            Me.DataGridViewTextBoxColumn40.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
            Me.DataGridViewTextBoxColumn40.ReadOnly = True
            Me.DataGridViewTextBoxColumn40.Visible = False
            Me.DataGridViewTextBoxColumn40.Width = 90
            '
            'cNArticulo
            '
            Me.cNArticulo.HeaderText = "NArticulo"
            Me.cNArticulo.Name = "cNArticulo"
            Me.cNArticulo.ReadOnly = True
            Me.cNArticulo.Visible = False
            '
            'cReferenciaMaterial
            '
            Me.cReferenciaMaterial.HeaderText = "Referencia"
            Me.cReferenciaMaterial.MaxInputLength = 20
            Me.cReferenciaMaterial.Name = "cReferenciaMaterial"
            Me.cReferenciaMaterial.Width = 120
            '
            'cConceptoMaterial
            '
            Me.cConceptoMaterial.HeaderText = "Concepto"
            Me.cConceptoMaterial.MaxInputLength = 150
            Me.cConceptoMaterial.Name = "cConceptoMaterial"
            Me.cConceptoMaterial.Width = 400
            '
            'cCantidadMaterial
            '
            DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cCantidadMaterial.DefaultCellStyle = DataGridViewCellStyle44
            Me.cCantidadMaterial.HeaderText = "Cant."
            Me.cCantidadMaterial.MaxInputLength = 10
            Me.cCantidadMaterial.Name = "cCantidadMaterial"
            Me.cCantidadMaterial.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.cCantidadMaterial.Width = 70
            '
            'cAbonoMaterial
            '
            DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cAbonoMaterial.DefaultCellStyle = DataGridViewCellStyle51
            Me.cAbonoMaterial.HeaderText = "Abono"
            Me.cAbonoMaterial.MaxInputLength = 10
            Me.cAbonoMaterial.Name = "cAbonoMaterial"
            Me.cAbonoMaterial.Visible = False
            Me.cAbonoMaterial.Width = 70
            '
            'cDtoMaterial
            '
            DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cDtoMaterial.DefaultCellStyle = DataGridViewCellStyle42
            Me.cDtoMaterial.HeaderText = "Dto."
            Me.cDtoMaterial.MaxInputLength = 12
            Me.cDtoMaterial.Name = "cDtoMaterial"
            Me.cDtoMaterial.Width = 70
            '
            'cPrecioMaterial
            '
            DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cPrecioMaterial.DefaultCellStyle = DataGridViewCellStyle52
            Me.cPrecioMaterial.HeaderText = "Precio"
            Me.cPrecioMaterial.MaxInputLength = 12
            Me.cPrecioMaterial.Name = "cPrecioMaterial"
            Me.cPrecioMaterial.Width = 90
            '
            'cImporteMaterial
            '
            DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cImporteMaterial.DefaultCellStyle = DataGridViewCellStyle53
            Me.cImporteMaterial.HeaderText = "Importe"
            Me.cImporteMaterial.MaxInputLength = 12
            Me.cImporteMaterial.Name = "cImporteMaterial"
            Me.cImporteMaterial.Width = 90
            '
            'cPrecioNetoMaterial
            '
            DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cPrecioNetoMaterial.DefaultCellStyle = DataGridViewCellStyle54
            Me.cPrecioNetoMaterial.HeaderText = "Precio Neto"
            Me.cPrecioNetoMaterial.MaxInputLength = 12
            Me.cPrecioNetoMaterial.Name = "cPrecioNetoMaterial"
            Me.cPrecioNetoMaterial.Width = 90
            '
            'cImporteNetoMaterial
            '
            DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cImporteNetoMaterial.DefaultCellStyle = DataGridViewCellStyle55
            Me.cImporteNetoMaterial.HeaderText = "Imp. Neto"
            Me.cImporteNetoMaterial.MaxInputLength = 12
            Me.cImporteNetoMaterial.Name = "cImporteNetoMaterial"
            Me.cImporteNetoMaterial.Width = 90
            '
            'cDescripcionMaterial
            '
            Me.cDescripcionMaterial.HeaderText = "Descripcion"
            Me.cDescripcionMaterial.Name = "cDescripcionMaterial"
            Me.cDescripcionMaterial.ReadOnly = True
            Me.cDescripcionMaterial.Visible = False
            '
            'cCantidadTrabajo
            '
            DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cCantidadTrabajo.DefaultCellStyle = DataGridViewCellStyle56
            Me.cCantidadTrabajo.HeaderText = "Cant."
            Me.cCantidadTrabajo.MaxInputLength = 10
            Me.cCantidadTrabajo.Name = "cCantidadTrabajo"
            Me.cCantidadTrabajo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.cCantidadTrabajo.Width = 70
            '
            'cRefTrabajo
            '
            Me.cRefTrabajo.HeaderText = "Operario"
            Me.cRefTrabajo.MaxInputLength = 20
            Me.cRefTrabajo.Name = "cRefTrabajo"
            Me.cRefTrabajo.Width = 70
            '
            'cConceptoTrabajo
            '
            Me.cConceptoTrabajo.HeaderText = "Concepto"
            Me.cConceptoTrabajo.MaxInputLength = 150
            Me.cConceptoTrabajo.Name = "cConceptoTrabajo"
            Me.cConceptoTrabajo.Width = 400
            '
            'cPrecioTrabajo
            '
            DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cPrecioTrabajo.DefaultCellStyle = DataGridViewCellStyle57
            Me.cPrecioTrabajo.HeaderText = "Precio"
            Me.cPrecioTrabajo.MaxInputLength = 12
            Me.cPrecioTrabajo.Name = "cPrecioTrabajo"
            Me.cPrecioTrabajo.Width = 90
            '
            'cPrecioNetoTrabajo
            '
            DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cPrecioNetoTrabajo.DefaultCellStyle = DataGridViewCellStyle58
            Me.cPrecioNetoTrabajo.HeaderText = "Precio Neto"
            Me.cPrecioNetoTrabajo.MaxInputLength = 12
            Me.cPrecioNetoTrabajo.Name = "cPrecioNetoTrabajo"
            Me.cPrecioNetoTrabajo.Width = 90
            '
            'cImporteTrabajo
            '
            DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cImporteTrabajo.DefaultCellStyle = DataGridViewCellStyle59
            Me.cImporteTrabajo.HeaderText = "Importe"
            Me.cImporteTrabajo.MaxInputLength = 12
            Me.cImporteTrabajo.Name = "cImporteTrabajo"
            Me.cImporteTrabajo.Width = 90
            '
            'cImpNetoTrabajo
            '
            DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cImpNetoTrabajo.DefaultCellStyle = DataGridViewCellStyle60
            Me.cImpNetoTrabajo.HeaderText = "Imp. Neto"
            Me.cImpNetoTrabajo.MaxInputLength = 12
            Me.cImpNetoTrabajo.Name = "cImpNetoTrabajo"
            Me.cImpNetoTrabajo.Width = 90
            '
            'cNArticulo2
            '
            Me.cNArticulo2.HeaderText = "NArticulo"
            Me.cNArticulo2.Name = "cNArticulo2"
            Me.cNArticulo2.ReadOnly = True
            Me.cNArticulo2.Visible = False
            '
            'cReferenciaMaterial2
            '
            Me.cReferenciaMaterial2.HeaderText = "Referencia"
            Me.cReferenciaMaterial2.MaxInputLength = 20
            Me.cReferenciaMaterial2.Name = "cReferenciaMaterial2"
            Me.cReferenciaMaterial2.Width = 90
            '
            'cConceptoMaterial2
            '
            Me.cConceptoMaterial2.HeaderText = "Concepto"
            Me.cConceptoMaterial2.MaxInputLength = 150
            Me.cConceptoMaterial2.Name = "cConceptoMaterial2"
            Me.cConceptoMaterial2.Width = 300
            '
            'cCantidadMaterial2
            '
            DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cCantidadMaterial2.DefaultCellStyle = DataGridViewCellStyle62
            Me.cCantidadMaterial2.HeaderText = "Cant."
            Me.cCantidadMaterial2.MaxInputLength = 10
            Me.cCantidadMaterial2.Name = "cCantidadMaterial2"
            Me.cCantidadMaterial2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.cCantidadMaterial2.Width = 70
            '
            'cAbonoMaterial2
            '
            DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cAbonoMaterial2.DefaultCellStyle = DataGridViewCellStyle63
            Me.cAbonoMaterial2.HeaderText = "Abono"
            Me.cAbonoMaterial2.MaxInputLength = 10
            Me.cAbonoMaterial2.Name = "cAbonoMaterial2"
            Me.cAbonoMaterial2.Visible = False
            Me.cAbonoMaterial2.Width = 70
            '
            'cDtoMaterial2
            '
            DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cDtoMaterial2.DefaultCellStyle = DataGridViewCellStyle64
            Me.cDtoMaterial2.HeaderText = "Dto."
            Me.cDtoMaterial2.MaxInputLength = 12
            Me.cDtoMaterial2.Name = "cDtoMaterial2"
            Me.cDtoMaterial2.Width = 70
            '
            'cPrecioMaterial2
            '
            DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cPrecioMaterial2.DefaultCellStyle = DataGridViewCellStyle65
            Me.cPrecioMaterial2.HeaderText = "Precio"
            Me.cPrecioMaterial2.MaxInputLength = 12
            Me.cPrecioMaterial2.Name = "cPrecioMaterial2"
            Me.cPrecioMaterial2.Width = 90
            '
            'cImporteMaterial2
            '
            DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cImporteMaterial2.DefaultCellStyle = DataGridViewCellStyle66
            Me.cImporteMaterial2.HeaderText = "Importe"
            Me.cImporteMaterial2.MaxInputLength = 12
            Me.cImporteMaterial2.Name = "cImporteMaterial2"
            Me.cImporteMaterial2.Width = 90
            '
            'cPrecioNetoMaterial2
            '
            DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cPrecioNetoMaterial2.DefaultCellStyle = DataGridViewCellStyle67
            Me.cPrecioNetoMaterial2.HeaderText = "Precio Neto"
            Me.cPrecioNetoMaterial2.MaxInputLength = 12
            Me.cPrecioNetoMaterial2.Name = "cPrecioNetoMaterial2"
            Me.cPrecioNetoMaterial2.Width = 90
            '
            'cImporteNetoMaterial2
            '
            DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cImporteNetoMaterial2.DefaultCellStyle = DataGridViewCellStyle68
            Me.cImporteNetoMaterial2.HeaderText = "Imp. Neto"
            Me.cImporteNetoMaterial2.MaxInputLength = 12
            Me.cImporteNetoMaterial2.Name = "cImporteNetoMaterial2"
            Me.cImporteNetoMaterial2.Width = 90
            '
            'cDescripcionMaterial2
            '
            Me.cDescripcionMaterial2.HeaderText = "Descripcion"
            Me.cDescripcionMaterial2.Name = "cDescripcionMaterial2"
            Me.cDescripcionMaterial2.ReadOnly = True
            Me.cDescripcionMaterial2.Visible = False
            '
            'cCantidadTrabajo2
            '
            DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cCantidadTrabajo2.DefaultCellStyle = DataGridViewCellStyle69
            Me.cCantidadTrabajo2.HeaderText = "Cant."
            Me.cCantidadTrabajo2.MaxInputLength = 10
            Me.cCantidadTrabajo2.Name = "cCantidadTrabajo2"
            Me.cCantidadTrabajo2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.cCantidadTrabajo2.Width = 70
            '
            'CRefTrabajo2
            '
            Me.CRefTrabajo2.HeaderText = "Operario"
            Me.CRefTrabajo2.MaxInputLength = 20
            Me.CRefTrabajo2.Name = "CRefTrabajo2"
            Me.CRefTrabajo2.Width = 70
            '
            'cConceptoTrabajo2
            '
            Me.cConceptoTrabajo2.HeaderText = "Concepto"
            Me.cConceptoTrabajo2.MaxInputLength = 150
            Me.cConceptoTrabajo2.Name = "cConceptoTrabajo2"
            Me.cConceptoTrabajo2.Width = 400
            '
            'cPrecioTrabajo2
            '
            DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cPrecioTrabajo2.DefaultCellStyle = DataGridViewCellStyle70
            Me.cPrecioTrabajo2.HeaderText = "Precio"
            Me.cPrecioTrabajo2.MaxInputLength = 12
            Me.cPrecioTrabajo2.Name = "cPrecioTrabajo2"
            Me.cPrecioTrabajo2.Width = 90
            '
            'cPrecioNetoTrabajo2
            '
            DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cPrecioNetoTrabajo2.DefaultCellStyle = DataGridViewCellStyle71
            Me.cPrecioNetoTrabajo2.HeaderText = "Precio Neto"
            Me.cPrecioNetoTrabajo2.MaxInputLength = 12
            Me.cPrecioNetoTrabajo2.Name = "cPrecioNetoTrabajo2"
            Me.cPrecioNetoTrabajo2.Width = 90
            '
            'cImporteTrabajo2
            '
            DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cImporteTrabajo2.DefaultCellStyle = DataGridViewCellStyle72
            Me.cImporteTrabajo2.HeaderText = "Importe"
            Me.cImporteTrabajo2.MaxInputLength = 12
            Me.cImporteTrabajo2.Name = "cImporteTrabajo2"
            Me.cImporteTrabajo2.Width = 90
            '
            'cImpNetoTrabajo2
            '
            DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.cImpNetoTrabajo2.DefaultCellStyle = DataGridViewCellStyle73
            Me.cImpNetoTrabajo2.HeaderText = "Imp. Neto"
            Me.cImpNetoTrabajo2.MaxInputLength = 12
            Me.cImpNetoTrabajo2.Name = "cImpNetoTrabajo2"
            Me.cImpNetoTrabajo2.Width = 90
            '
            'cClausulas
            '
            Me.cClausulas.ContextMenuStrip = Me.mClausulas
            Me.cClausulas.HeaderText = "Clausulas"
            Me.cClausulas.MaxInputLength = 0
            Me.cClausulas.Name = "cClausulas"
            Me.cClausulas.Width = 800
            '
            'cConcepto
            '
            Me.cConcepto.HeaderText = "Descripción"
            Me.cConcepto.MaxInputLength = 150
            Me.cConcepto.Name = "cConcepto"
            Me.cConcepto.Width = 400
            '
            'cNombre
            '
            Me.cNombre.HeaderText = "Nombre del Archivo"
            Me.cNombre.MaxInputLength = 20
            Me.cNombre.Name = "cNombre"
            Me.cNombre.Width = 400
            '
            'cIndice
            '
            Me.cIndice.HeaderText = "Indice"
            Me.cIndice.Name = "cIndice"
            Me.cIndice.ReadOnly = True
            Me.cIndice.Visible = False
            '
            'DataGridViewTextBoxColumn41
            '
            Me.DataGridViewTextBoxColumn41.ContextMenuStrip = Me.mClausulas
            DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle74
            Me.DataGridViewTextBoxColumn41.HeaderText = "Imp. Neto"
            Me.DataGridViewTextBoxColumn41.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
            Me.DataGridViewTextBoxColumn41.ReadOnly = True
            Me.DataGridViewTextBoxColumn41.Visible = False
            Me.DataGridViewTextBoxColumn41.Width = 90
            '
            'DataGridViewTextBoxColumn42
            '
            DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle75
            Me.DataGridViewTextBoxColumn42.HeaderText = "Descripcion"
            Me.DataGridViewTextBoxColumn42.MaxInputLength = 150
            Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
            Me.DataGridViewTextBoxColumn42.ReadOnly = True
            Me.DataGridViewTextBoxColumn42.Visible = False
            Me.DataGridViewTextBoxColumn42.Width = 400
            '
            'DataGridViewTextBoxColumn43
            '
            DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle76
            Me.DataGridViewTextBoxColumn43.HeaderText = "Cantidad"
            Me.DataGridViewTextBoxColumn43.MaxInputLength = 10
            Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
            Me.DataGridViewTextBoxColumn43.ReadOnly = True
            Me.DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn43.Visible = False
            Me.DataGridViewTextBoxColumn43.Width = 70
            '
            'DataGridViewTextBoxColumn44
            '
            Me.DataGridViewTextBoxColumn44.ContextMenuStrip = Me.mClausulas
            DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle77
            Me.DataGridViewTextBoxColumn44.HeaderText = "Operario"
            Me.DataGridViewTextBoxColumn44.MaxInputLength = 20
            Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
            Me.DataGridViewTextBoxColumn44.ReadOnly = True
            Me.DataGridViewTextBoxColumn44.Visible = False
            Me.DataGridViewTextBoxColumn44.Width = 70
            '
            'DataGridViewTextBoxColumn45
            '
            DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle78
            Me.DataGridViewTextBoxColumn45.HeaderText = "Concepto"
            Me.DataGridViewTextBoxColumn45.MaxInputLength = 150
            Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
            Me.DataGridViewTextBoxColumn45.ReadOnly = True
            Me.DataGridViewTextBoxColumn45.Visible = False
            Me.DataGridViewTextBoxColumn45.Width = 400
            '
            'DataGridViewTextBoxColumn46
            '
            DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle79
            Me.DataGridViewTextBoxColumn46.HeaderText = "Precio"
            Me.DataGridViewTextBoxColumn46.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
            Me.DataGridViewTextBoxColumn46.ReadOnly = True
            Me.DataGridViewTextBoxColumn46.Visible = False
            Me.DataGridViewTextBoxColumn46.Width = 90
            '
            'DataGridViewTextBoxColumn47
            '
            DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle80
            Me.DataGridViewTextBoxColumn47.HeaderText = "Precio Neto"
            Me.DataGridViewTextBoxColumn47.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
            Me.DataGridViewTextBoxColumn47.ReadOnly = True
            Me.DataGridViewTextBoxColumn47.Visible = False
            Me.DataGridViewTextBoxColumn47.Width = 90
            '
            'DataGridViewTextBoxColumn48
            '
            DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle81
            Me.DataGridViewTextBoxColumn48.HeaderText = "Importe"
            Me.DataGridViewTextBoxColumn48.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
            Me.DataGridViewTextBoxColumn48.Width = 90
            '
            'DataGridViewTextBoxColumn49
            '
            DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle82
            Me.DataGridViewTextBoxColumn49.HeaderText = "Imp. Neto"
            Me.DataGridViewTextBoxColumn49.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
            Me.DataGridViewTextBoxColumn49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn49.Width = 90
            '
            'DataGridViewTextBoxColumn50
            '
            DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle83
            Me.DataGridViewTextBoxColumn50.HeaderText = "Abono"
            Me.DataGridViewTextBoxColumn50.MaxInputLength = 10
            Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
            Me.DataGridViewTextBoxColumn50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn50.Width = 70
            '
            'DataGridViewTextBoxColumn51
            '
            DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle84
            Me.DataGridViewTextBoxColumn51.HeaderText = "Cantidad"
            Me.DataGridViewTextBoxColumn51.MaxInputLength = 10
            Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
            Me.DataGridViewTextBoxColumn51.ReadOnly = True
            Me.DataGridViewTextBoxColumn51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn51.Visible = False
            Me.DataGridViewTextBoxColumn51.Width = 70
            '
            'DataGridViewTextBoxColumn52
            '
            DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle85
            Me.DataGridViewTextBoxColumn52.HeaderText = "Operario"
            Me.DataGridViewTextBoxColumn52.MaxInputLength = 20
            Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
            Me.DataGridViewTextBoxColumn52.ReadOnly = True
            Me.DataGridViewTextBoxColumn52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn52.Visible = False
            Me.DataGridViewTextBoxColumn52.Width = 70
            '
            'DataGridViewTextBoxColumn53
            '
            Me.DataGridViewTextBoxColumn53.ContextMenuStrip = Me.mClausulas
            DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle86
            Me.DataGridViewTextBoxColumn53.HeaderText = "Concepto"
            Me.DataGridViewTextBoxColumn53.MaxInputLength = 150
            Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
            Me.DataGridViewTextBoxColumn53.ReadOnly = True
            Me.DataGridViewTextBoxColumn53.Visible = False
            Me.DataGridViewTextBoxColumn53.Width = 400
            '
            'DataGridViewTextBoxColumn54
            '
            DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle87
            Me.DataGridViewTextBoxColumn54.HeaderText = "Precio"
            Me.DataGridViewTextBoxColumn54.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
            Me.DataGridViewTextBoxColumn54.ReadOnly = True
            Me.DataGridViewTextBoxColumn54.Visible = False
            Me.DataGridViewTextBoxColumn54.Width = 90
            '
            'DataGridViewTextBoxColumn55
            '
            DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle88
            Me.DataGridViewTextBoxColumn55.HeaderText = "Precio Neto"
            Me.DataGridViewTextBoxColumn55.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
            Me.DataGridViewTextBoxColumn55.ReadOnly = True
            Me.DataGridViewTextBoxColumn55.Visible = False
            Me.DataGridViewTextBoxColumn55.Width = 90
            '
            'DataGridViewTextBoxColumn56
            '
            DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle89
            Me.DataGridViewTextBoxColumn56.HeaderText = "Importe"
            Me.DataGridViewTextBoxColumn56.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
            Me.DataGridViewTextBoxColumn56.ReadOnly = True
            Me.DataGridViewTextBoxColumn56.Visible = False
            Me.DataGridViewTextBoxColumn56.Width = 90
            '
            'DataGridViewTextBoxColumn57
            '
            DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle90
            Me.DataGridViewTextBoxColumn57.HeaderText = "Imp. Neto"
            Me.DataGridViewTextBoxColumn57.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
            Me.DataGridViewTextBoxColumn57.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn57.Width = 90
            '
            'DataGridViewTextBoxColumn58
            '
            DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle91
            Me.DataGridViewTextBoxColumn58.HeaderText = "Imp. Neto"
            Me.DataGridViewTextBoxColumn58.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
            Me.DataGridViewTextBoxColumn58.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn58.Width = 90
            '
            'DataGridViewTextBoxColumn68
            '
            Me.DataGridViewTextBoxColumn68.HeaderText = "Descripcion"
            Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
            Me.DataGridViewTextBoxColumn68.ReadOnly = True
            Me.DataGridViewTextBoxColumn68.Visible = False
            '
            'DataGridViewTextBoxColumn69
            '
            DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn69.DefaultCellStyle = DataGridViewCellStyle92
            Me.DataGridViewTextBoxColumn69.HeaderText = "Cantidad"
            Me.DataGridViewTextBoxColumn69.MaxInputLength = 10
            Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
            Me.DataGridViewTextBoxColumn69.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn69.Width = 70
            '
            'DataGridViewTextBoxColumn70
            '
            Me.DataGridViewTextBoxColumn70.HeaderText = "Operario"
            Me.DataGridViewTextBoxColumn70.MaxInputLength = 20
            Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
            Me.DataGridViewTextBoxColumn70.Width = 70
            '
            'DataGridViewTextBoxColumn71
            '
            Me.DataGridViewTextBoxColumn71.HeaderText = "Concepto"
            Me.DataGridViewTextBoxColumn71.MaxInputLength = 150
            Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
            Me.DataGridViewTextBoxColumn71.Width = 400
            '
            'DataGridViewTextBoxColumn72
            '
            DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn72.DefaultCellStyle = DataGridViewCellStyle93
            Me.DataGridViewTextBoxColumn72.HeaderText = "Precio"
            Me.DataGridViewTextBoxColumn72.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
            Me.DataGridViewTextBoxColumn72.Width = 90
            '
            'DataGridViewTextBoxColumn73
            '
            DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn73.DefaultCellStyle = DataGridViewCellStyle94
            Me.DataGridViewTextBoxColumn73.HeaderText = "Precio Neto"
            Me.DataGridViewTextBoxColumn73.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
            Me.DataGridViewTextBoxColumn73.Width = 90
            '
            'DataGridViewTextBoxColumn74
            '
            DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn74.DefaultCellStyle = DataGridViewCellStyle95
            Me.DataGridViewTextBoxColumn74.HeaderText = "Importe"
            Me.DataGridViewTextBoxColumn74.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
            Me.DataGridViewTextBoxColumn74.Width = 90
            '
            'DataGridViewTextBoxColumn75
            '
            DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
            Me.DataGridViewTextBoxColumn75.DefaultCellStyle = DataGridViewCellStyle96
            Me.DataGridViewTextBoxColumn75.HeaderText = "Imp. Neto"
            Me.DataGridViewTextBoxColumn75.MaxInputLength = 12
            Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
            Me.DataGridViewTextBoxColumn75.Width = 90
            '
            'frmDetallePresupuesto
            '
            Me.ClientSize = New System.Drawing.Size(1016, 678)
            Me.ControlBox = False
            Me.Controls.Add(Me.GroupBox2)
            Me.Controls.Add(Me.frOrden)
            Me.Controls.Add(Me.Panel3)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.GroupBox3)
            Me.Controls.Add(Me.ToolStrip1)
            Me.Controls.Add(Me.txtFoco)
            Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.KeyPreview = True
            Me.Name = "frmDetallePresupuesto"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Detalle del Presupuesto"
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Me.GroupBox1.ResumeLayout(False)
            Me.GroupBox1.PerformLayout()
            Me.GroupBox3.ResumeLayout(False)
            Me.GroupBox3.PerformLayout()
            Me.frEstado.ResumeLayout(False)
            Me.GroupBox2.ResumeLayout(False)
            Me.Panel4.ResumeLayout(False)
            Me.TabControl1.ResumeLayout(False)
            Me.TabPage2.ResumeLayout(False)
            Me.gbResumen.ResumeLayout(False)
            Me.gbResumen.PerformLayout()
            Me.TabPage1.ResumeLayout(False)
            Me.Panel6.ResumeLayout(False)
            CType(Me.dgMateriales, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel7.ResumeLayout(False)
            Me.Panel5.ResumeLayout(False)
            Me.Panel9.ResumeLayout(False)
            CType(Me.dgTrabajos, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel10.ResumeLayout(False)
            Me.Panel8.ResumeLayout(False)
            Me.Panel8.PerformLayout()
            Me.TabPage4.ResumeLayout(False)
            Me.Panel12.ResumeLayout(False)
            Me.pDatosPartida.ResumeLayout(False)
            Me.Panel20.ResumeLayout(False)
            CType(Me.dgMateriales2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel21.ResumeLayout(False)
            Me.Panel19.ResumeLayout(False)
            Me.Panel22.ResumeLayout(False)
            CType(Me.dgTrabajos2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel23.ResumeLayout(False)
            Me.Panel24.ResumeLayout(False)
            Me.Panel24.PerformLayout()
            Me.pPartidas.ResumeLayout(False)
            Me.pPartidas.PerformLayout()
            Me.TabPage5.ResumeLayout(False)
            Me.TabPage5.PerformLayout()
            CType(Me.dgClausulas, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ToolStrip2.ResumeLayout(False)
            Me.ToolStrip2.PerformLayout()
            Me.TabPage3.ResumeLayout(False)
            CType(Me.dgDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel11.ResumeLayout(False)
            Me.GroupBox4.ResumeLayout(False)
            Me.GroupBox4.PerformLayout()
            Me.ToolStrip1.ResumeLayout(False)
            Me.ToolStrip1.PerformLayout()
            Me.Panel1.ResumeLayout(False)
            Me.Panel2.ResumeLayout(False)
            Me.GroupBox6.ResumeLayout(False)
            Me.GroupBox6.PerformLayout()
            Me.Panel3.ResumeLayout(False)
            Me.Panel3.PerformLayout()
            Me.frOrden.ResumeLayout(False)
            Me.frOrden.PerformLayout()
            Me.Panel13.ResumeLayout(False)
            Me.Panel14.ResumeLayout(False)
            CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel15.ResumeLayout(False)
            Me.Panel16.ResumeLayout(False)
            CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel17.ResumeLayout(False)
            Me.Panel18.ResumeLayout(False)
            Me.Panel18.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

    End Sub

#End Region

End Class
