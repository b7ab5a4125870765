' Loads a budget's work items and their material and labour lines from the database into the
' dsPartidas dataset, and shows one item at a time in the grids. CargaDatosPartidas must run
' before MuestraDatosPartida, which reads only from dsPartidas and queries the database just for
' the item's order. The file also loads attached documents and the IVA combo, and prepares the
' form for a new budget. Habilitar and Bloquear switch the form between editing and browsing.
Imports System.Math

Partial Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each of the three tables is cleared just before it is refilled, so reloading another budget
    ''' does not mix in earlier rows. Every field is read through ExtraeCampo, with an empty-text or
    ''' zero default passed for it.
    ''' </summary>
    Private Sub CargaDatosPartidas(ByVal NPresupuesto As String)
        Dim dr As DataRow
        Dim ds As New DataSet

        ' Single quotes in the budget number are doubled so the value stays inside the SQL
        ' literal. Ordering by NConcepto sets the row order that the unsorted DataViews in
        ' MuestraDatosPartida later show.
        ConsultaSQL("Select * from DetallePartidaPresupuesto Where NPresupuesto='" & Replace(NPresupuesto, "'", "''") & "' order By NConcepto", ds)
        dsPartidas.MaterialesPartida.Rows.Clear()
        For Each dr In ds.Tables(0).Rows
            dsPartidas.MaterialesPartida.AddMaterialesPartidaRow(ExtraeCampo(dr("NPartida"), ""), ExtraeCampo(dr("Cantidad"), 0), ExtraeCampo(dr("Abono"), 0), ExtraeCampo(dr("Referencia"), ""), ExtraeCampo(dr("Concepto"), ""), ExtraeCampo(dr("Dto"), 0), ExtraeCampo(dr("PRecio"), 0), ExtraeCampo(dr("Importe"), 0), ExtraeCampo(dr("Neto"), 0), ExtraeCampo(dr("ImporteNeto"), 0), ExtraeCampo(dr("NArticulo"), ""), ExtraeCampo(dr("Descripcion"), ""))
        Next

        ConsultaSQL("Select * from DetallePartidaPresupuesto2 Where NPresupuesto='" & Replace(NPresupuesto, "'", "''") & "' Order By NConcepto", ds)
        dsPartidas.TrabajadoresPartida.Rows.Clear()
        For Each dr In ds.Tables(0).Rows
            dsPartidas.TrabajadoresPartida.AddTrabajadoresPartidaRow(ExtraeCampo(dr("NPartida"), ""), ExtraeCampo(dr("Cantidad"), 0), ExtraeCampo(dr("Referencia"), ""), ExtraeCampo(dr("Operario"), ""), ExtraeCampo(dr("Precio"), 0), ExtraeCampo(dr("Importe"), 0), ExtraeCampo(dr("Neto"), 0), ExtraeCampo(dr("ImporteNeto"), 0))
        Next

        ConsultaSQL("SELECT * FROM PartidasPresupuesto Where NPresupuesto='" & Replace(NPresupuesto, "'", "''") & "' order By NPArtida", ds)
        dsPartidas.Partidas.Rows.Clear()
        For Each dr In ds.Tables(0).Rows
            dsPartidas.Partidas.AddPartidasRow(ExtraeCampo(dr("NPartida"), ""), ExtraeCampo(dr("Titulo"), ""), ExtraeCampo(dr("Descripcion"), ""), ExtraeCampo(dr("Observaciones"), ""), ExtraeCampo(dr("NOrden"), ""))
        Next
    End Sub
    ''' <summary>
    ''' Filters the in-memory material, labour and item tables by NPartida and rebuilds both detail
    ''' grids from the matching rows, so edits already held in dsPartidas are shown.
    ''' </summary>
    Private Sub MuestraDatosPartida(ByVal NPartida As String)
        Dim ds As DataSet
        ' The filter uses the same quote doubling as the SQL. CurrentRows leaves out rows deleted
        ' from the dataset.
        Dim dv As New DataView(dsPartidas.MaterialesPartida, "NPartida='" & Replace(NPartida, "'", "''") & "'", "", DataViewRowState.CurrentRows)
        Dim dv2 As DataView
        Dim dt, dt2 As DataTable
        Dim dr As DataRow
        Dim i As Integer
        Dim Concepto, Referencia, ToolT As String
        Dim PVP As Double


        dt = dv.ToTable
        dgMateriales2.Rows.Clear()
        For Each dr In dt.Rows
            i = dgMateriales2.Rows.Add()
            dgMateriales2.Rows(i).Cells(cCantidadMaterial2.Name).Value = ExtraeCampo(dr("Cantidad"), "")
            dgMateriales2.Rows(i).Cells(cAbonoMaterial2.Name).Value = ExtraeCampo(dr("Abono"), "")
            dgMateriales2.Rows(i).Cells(cReferenciaMaterial2.Name).Value = ExtraeCampo(dr("Referencia"), "")
            dgMateriales2.Rows(i).Cells(cNArticulo2.Name).Value = ExtraeCampo(dr("NArticulo"), "")
            dgMateriales2.Rows(i).Cells(cConceptoMaterial2.Name).Value = ExtraeCampo(dr("Concepto"), "")
            dgMateriales2.Rows(i).Cells(cDtoMaterial2.Name).Value = ExtraeCampo(dr("Dto"), "")
            ' Unit prices are shown with four decimals and amounts with two. Here the net amount
            ' keeps four decimals, while the labour grid shows two.
            dgMateriales2.Rows(i).Cells(cPrecioMaterial2.Name).Value = Format(ExtraeCampo(dr("Precio"), 0), "0.0000")
            dgMateriales2.Rows(i).Cells(cImporteMaterial2.Name).Value = Format(ExtraeCampo(dr("Importe"), 0), "0.00")
            dgMateriales2.Rows(i).Cells(cPrecioNetoMaterial2.Name).Value = Format(ExtraeCampo(dr("Neto"), 0), "0.0000")
            dgMateriales2.Rows(i).Cells(cImporteNetoMaterial2.Name).Value = Format(ExtraeCampo(dr("ImporteNeto"), 0), "0.0000")
            dgMateriales2.Rows(i).Cells(cDescripcionMaterial2.Name).Value = ExtraeCampo(dr("Descripcion"), "")
            Concepto = ExtraeCampo(dr("Descripcion"), "")
            Referencia = ExtraeCampo(dr("Referencia"), "")
            ' Assigning the formatted text to a Double rounds the price to four decimals. For
            ' example, 12.345678 becomes "12.3457" and then 12.3457. The conversion follows the
            ' current culture's decimal separator.
            PVP = Format(ExtraeCampo(dr("Precio"), 0), "0.0000")
            ' The tooltip lists the commercial code, the description and the price with thousands
            ' separators. It is attached to both the reference cell and the concept cell of the
            ' row.
            ToolT = "Cod. Comercial:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Descripcion:" & vbCrLf & Concepto & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000")
            dgMateriales2.Item(cReferenciaMaterial2.Name, i).ToolTipText = ToolT
            dgMateriales2.Item(cConceptoMaterial2.Name, i).ToolTipText = ToolT
        Next

        dgTrabajos2.Rows.Clear()
        dv = New DataView(dsPartidas.TrabajadoresPartida, "NPartida='" & Replace(NPartida, "'", "''") & "'", "", DataViewRowState.CurrentRows)
        dt = dv.ToTable
        For Each dr In dt.Rows
            i = dgTrabajos2.Rows.Add()
            dgTrabajos2.Rows(i).Cells(cCantidadTrabajo2.Name).Value = ExtraeCampo(dr("Cantidad"), "")
            dgTrabajos2.Rows(i).Cells(CRefTrabajo2.Name).Value = ExtraeCampo(dr("Referencia"), "")
            dgTrabajos2.Rows(i).Cells(cConceptoTrabajo2.Name).Value = ExtraeCampo(dr("Operario"), "")
            dgTrabajos2.Rows(i).Cells(cPrecioTrabajo2.Name).Value = Format(ExtraeCampo(dr("Precio"), 0), "0.0000")
            dgTrabajos2.Rows(i).Cells(cPrecioNetoTrabajo2.Name).Value = Format(ExtraeCampo(dr("Neto"), 0), "0.0000")
            dgTrabajos2.Rows(i).Cells(cImporteTrabajo2.Name).Value = Format(ExtraeCampo(dr("Importe"), 0), "0.00")
            dgTrabajos2.Rows(i).Cells(cImpNetoTrabajo2.Name).Value = Format(ExtraeCampo(dr("ImporteNeto"), 0), "0.00")
        Next


        dv = New DataView(dsPartidas.Partidas, "NPartida='" & Replace(NPartida, "'", "''") & "'", "", DataViewRowState.CurrentRows)
        dt2 = dv.ToTable

        ' The order labels are filled only when the item exists and its order is found. In every
        ' other case they are blanked, so the previous item's order never stays on screen.
        If dt2.Rows.Count > 0 Then
            ConsultaSQL("Select NOrden,Asunto from Ordenes Where NOrden='" & Replace(CStr(ExtraeCampo(dt2.Rows(0)("NOrden"), "")), "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                lbNOrdenPartida.Text = ExtraeCampo(ds.Tables(0).Rows(0)("NOrden"), "")
                lbOrdenPartida.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Asunto"), "")
            Else
                lbNOrdenPartida.Text = ""
                lbOrdenPartida.Text = ""
            End If
        Else
            lbNOrdenPartida.Text = ""
            lbOrdenPartida.Text = ""
        End If
        ' Both totals are recalculated only after the two grids have been refilled for the
        ' selected item.
        CalcularTotalMaterialesPartida()
        CalcularTotalOperariosPartida()
    End Sub
    ''' <summary>
    ''' Fills the documents grid in Indice order. The stored document content is not displayed. It
    ''' is kept in each row's Tag, and a missing value becomes Nothing.
    ''' </summary>
    Private Sub CargarDocumentos(ByVal NPres As String)
        Dim ds As New DataSet
        Dim i As Integer
        Dim dr As DataRow

        ConsultaSQL("SELECT * FROM DocumentosPresupuesto WHERE NPresupuesto='" & Replace(NPres, "'", "''") & "' ORDER BY Indice", ds)
        dgDocumentos.Rows.Clear()
        If ds.Tables(0).Rows.Count > 0 Then
            For Each dr In ds.Tables(0).Rows
                i = dgDocumentos.Rows.Add
                dgDocumentos.Rows(i).Cells(cConcepto.Name).Value = ExtraeCampo(dr("Concepto"), "")
                dgDocumentos.Rows(i).Cells(cNombre.Name).Value = ExtraeCampo(dr("Nombre"), "")
                dgDocumentos.Rows(i).Cells(cIndice.Name).Value = ExtraeCampo(dr("Indice"), "")
                dgDocumentos.Rows(i).Tag = ExtraeCampo(dr("Documento"), Nothing)
                i = i + 1
            Next
        End If
    End Sub
    ''' <summary>
    ''' The "&lt;NINGUNO&gt;" entry is added before the IVA types, so index 0 means no IVA. Each
    ''' type from the query therefore sits one position after its row number.
    ''' </summary>
    Private Sub CargarCombos()
        Dim ds As New DataSet
        Dim dr As DataRow

        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY NIVA", ds)

        cbTipoIVA.Items.Add("<NINGUNO>")
        For Each dr In ds.Tables(0).Rows

            cbTipoIVA.Items.Add(dr("Nombre"))
        Next

        If cbTipoIVA.Items.Count > 0 Then
            cbTipoIVA.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' In the demo version, creation stops once one or more budgets exist. Lock stays True while
    ''' the fields are reset.
    ''' </summary>
    Private Sub Nuevo(ByVal sender As Object, ByVal e As System.EventArgs)

        If VersionDemostrativa Then
            Dim ds As New DataSet
            ConsultaSQL("Select Count(*) From Presupuestos", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(ds.Tables(0).Rows(0).Item(0), 0) >= 1 Then
                    MsgBox("En la versión demo no es posible crear mas un presupuesto.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Editar = False
        Lock = True
        Habilitar(True)
        Bloquear(True)
        NuevoAlbaran = True
        dpFecha.Value = Now.Date
        lbTotalMateriales.Text = "0,00"
        lbBaseImponible.Text = "0,00"
        NPresupuesto = ""
        ' Limpiar clears lbCodigo and unchecks chValorado. That is why the code is assigned and
        ' Valorado is checked only after this call.
        Limpiar(sender, e)
        chValorado.Checked = True
        lbCodigo.Text = AsignarCodigoPresupuesto()

        txtNCliente.Focus()
        dgMateriales.Rows.Clear()
        Lock = False
        ' For cash sales, the customer fields are prefilled from NCliente and Cliente, and the
        ' customer's data is loaded.
        If VentasContado Or VtasCto Then
            txtNCliente.Text = NCliente
            CargarDatosCliente()
            txtCliente.Text = Cliente
        End If

    End Sub
    ''' <summary>
    ''' EndEdit commits any cell still being edited before dsPartidas is cleared. The status button
    ''' returns to PENDIENTE with its yellow colour, and CargarPresupuesto runs last.
    ''' </summary>
    Private Sub Limpiar(ByVal sender As Object, ByVal e As System.EventArgs)
        dgMateriales.EndEdit()
        dgTrabajos.EndEdit()
        dsPartidas.Clear()
        txtNCliente.Text = ""
        lbNOrden.Text = ""
        lbAsuntoOrden.Text = ""
        dgClausulas.Rows.Clear()
        chImprimirValorados.Checked = False
        txtCliente.Text = ""
        lbCodigo.Text = ""
        dpFecha.Value = Now.Date
        txtFormaPago.Text = ""
        txtObservaciones.Text = ""
        chObservaciones.Checked = False
        chValorado.Checked = False
        btnEstado.Text = "PENDIENTE"
        btnEstado.BackColor = Color.FromArgb(252, 250, 148)
        chIvaIncluido.Checked = False
        CargarPresupuesto()

    End Sub
    ''' <summary>
    ''' The code is the last two digits of the current year followed by a four-digit sequence, so
    ''' numbering restarts each year. Mid(year, 3, 4) returns only the two remaining characters.
    ''' With no budget yet this year the result is YY0001. A maximum of YY0057 yields sequence 57 +
    ''' 1, which gives YY0058.
    ''' </summary>
    Private Function AsignarCodigoPresupuesto() As String
        Dim ds As DataSet

        ConsultaSQL("SELECT MAX(NPresupuesto) as Maximo FROM Presupuestos WHERE NPresupuesto LIKE " & "'" & Mid(Year(Date.Now), 3, 4) & "%'", ds)
        If ExtraeCampo(ds.Tables(0).Rows(0).Item(0), "") = "" Then
            Return Mid(Year(Date.Now), 3, 4) & "0001"
        Else
            Return Mid(Year(Date.Now), 3, 4) & Format(CDbl(Mid(ExtraeCampo(ds.Tables(0).Rows(0).Item(0), ""), 3, 4)) + 1, "0000")
        End If
    End Function
    ''' <summary>
    ''' GroupBox2 stays enabled in both modes. The status frame works the opposite way to the
    ''' editing controls, so the status can change only while the form is not being edited. The
    ''' grids become read-only when editing is off.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        GroupBox1.Enabled = activo
        GroupBox2.Enabled = True
        GroupBox3.Enabled = activo
        GroupBox4.Enabled = activo
        Panel3.Enabled = activo
        pPartidas.Enabled = activo

        Panel11.Enabled = activo
        gbResumen.Enabled = activo
        Panel10.Enabled = activo

        frOrden.Enabled = activo
        frEstado.Enabled = Not activo
        btnBuscarArticulos1.Enabled = activo
        btnAñadirLinea1.Enabled = activo
        btnEliminarLinea1.Enabled = activo

        dgMateriales.ReadOnly = Not activo
        dgTrabajos.ReadOnly = Not activo
        dgDocumentos.ReadOnly = Not activo
        dgClausulas.ReadOnly = Not activo
    End Sub
    ''' <summary>
    ''' While a budget is being edited, only Save and Cancel are available. New, Modify, Duplicate,
    ''' Close and ulos stay disabled until the edit ends.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnDuplicar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        ulos.Enabled = Not activo
    End Sub

End Class
