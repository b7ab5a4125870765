' Manages the partidas (sections) of a quote in the detail form. Each partida is a row in
' dsPartidas.Partidas keyed by a two-character NPartida, with its material lines in
' MaterialesPartida and its labour lines in TrabajadoresPartida. Picking a partida in cbPartidas
' loads its lines into dgMateriales2 and dgTrabajos2 through MuestraDatosPartida. Modificar Datos
' unlocks those grids, and Guardar Datos writes them back by deleting and re-adding that partida's
' rows, then recalculates the quote totals. The add, modify and delete buttons edit the Partidas
' table and rebuild the combo, and most handlers read the selected code back from the last two
' characters of the combo text.
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports System.Drawing.Text

Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

    Public Referencia As String

    ''' <summary>
    ''' Totals the labour grid of the current partida into its sale and net labels, then derives the
    ''' margin as an amount and as a percentage of the sale total.
    ''' </summary>
    Private Sub CalcularTotalOperariosPartida()
      Dim mImporte As Double = 0
      ' Every grid row is summed, including the empty new-row placeholder. Each cell goes through
      ' TextoNumerico with "0" as its second argument.
      For Each F As DataGridViewRow In dgTrabajos2.Rows
        mImporte += TextoNumerico(F.Cells(cImporteTrabajo2.Name).Value, "0")
      Next
      Dim mImporteNeto As Double = 0
      For Each F As DataGridViewRow In dgTrabajos2.Rows
        mImporteNeto += TextoNumerico(F.Cells(cImpNetoTrabajo2.Name).Value, "0")
      Next
      lbTotalOperariosP.Text = Format(mImporte, "#,##0.00")
      lbTotalNetoOperariosP.Text = Format(mImporteNeto, "#,##0.00")
      If lbTotalOperariosP.Text = "" Then
        lbTotalOperariosP.Text = "0,00"
      End If
      ' Subtracts the two label texts, not the Double sums. VB converts the formatted strings back
      ' to numbers implicitly, so the margin is taken from the already rounded two-decimal values.
      lbMargenOperarios1P.Text = Format(lbTotalOperariosP.Text - lbTotalNetoOperariosP.Text, "#,##0.00")
      ' Guards the percentage against a zero sale total. With a total of 200 and a net of 150, the
      ' margin is 50 and the percentage is 50 / 200 * 100 = 25.
      If CDbl(lbTotalOperariosP.Text) <> 0 Then
        lbMargenOperariosP.Text = Format(lbMargenOperarios1P.Text / lbTotalOperariosP.Text * 100, "#,##0.00")
      Else
        lbMargenOperariosP.Text = Format(0, "#,##0.00")
      End If
    End Sub

    ''' <summary>
    ''' Recomputes one material row's sale amount from its quantity, credit (abono), discount and
    ''' sale price, and writes the result back into the row as text with two decimals.
    ''' </summary>
    Private Sub CalcularImportePartida(ByVal Fila As Integer)
      Dim mCan, mAbo, mDto, mPre As Double

      mCan = TextoNumerico(dgMateriales2.Rows(Fila).Cells(cCantidadMaterial2.Name).Value, "0")
      mAbo = TextoNumerico(dgMateriales2.Rows(Fila).Cells(cAbonoMaterial2.Name).Value, "0")
      mDto = TextoNumerico(dgMateriales2.Rows(Fila).Cells(cDtoMaterial2.Name).Value, "0")
      mPre = TextoNumerico(dgMateriales2.Rows(Fila).Cells(cPrecioMaterial2.Name).Value, "0")

      Dim importe As Double
      ' The credited units are removed before pricing, and the percentage discount is applied
      ' afterwards. For example, quantity 10, abono 2, price 5 and discount 10 give (10 - 2) * 5 =
      ' 40, then 40 - 4 = 36.
      importe = (mCan - mAbo) * mPre
      importe -= importe * mDto / 100
      dgMateriales2.Rows(Fila).Cells(cImporteMaterial2.Name).Value = Format(importe, "0.00")
    End Sub

    ''' <summary>
    ''' Uses the same formula as CalcularImportePartida, but starts from the net price column and
    ''' fills the net amount column, so both amounts of a row share one quantity, credit and
    ''' discount.
    ''' </summary>
    Private Sub CalcularImporteNetoPartida(ByVal Fila As Integer)
      Dim mCan, mAbo, mDto, mPre As Double

      mCan = TextoNumerico(dgMateriales2.Rows(Fila).Cells(cCantidadMaterial2.Name).Value, "0")
      mAbo = TextoNumerico(dgMateriales2.Rows(Fila).Cells(cAbonoMaterial2.Name).Value, "0")
      mDto = TextoNumerico(dgMateriales2.Rows(Fila).Cells(cDtoMaterial2.Name).Value, "0")
      mPre = TextoNumerico(dgMateriales2.Rows(Fila).Cells(cPrecioNetoMaterial2.Name).Value, "0")

      Dim importe As Double
      importe = (mCan - mAbo) * mPre
      importe -= importe * mDto / 100
      dgMateriales2.Rows(Fila).Cells(cImporteNetoMaterial2.Name).Value = Format(importe, "0.00")
    End Sub

    Private Sub cbPartidas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPartidas.SelectedIndexChanged
      ' Combo items read "Titulo - NPartida"; "<NINGUNA>" matches no lines and leaves the grids empty.
      MuestraDatosPartida(Microsoft.VisualBasic.Right(cbPartidas.Text, 2))
    End Sub

    ''' <summary>
    ''' Adds a new partida to dsPartidas. This only works once the client typed in txtCliente exists
    ''' in the Clientes table by exact name.
    ''' </summary>
    Private Sub btnAgregarPartida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarPartida.Click
      Dim dAdd As dlgAgregarPartida
      Dim ds2 As DataSet
      ' Single quotes in the name are doubled so the name stays one SQL string literal. The same
      ' escaping is used in every filter and query in this file.
      ConsultaSQL("Select Nombre from Clientes Where Nombre='" & Replace(txtCliente.Text, "'", "''") & "'", ds2)
      If ds2.Tables(0).Rows.Count <= 0 Then
        MsgBox("Debe indicar un cliente para poder continuar.")
        Exit Sub
      End If
      dAdd = New dlgAgregarPartida
      dAdd.Owner = Me
      dAdd.CLiente = txtCliente.Text
      ' The code is two characters, as the combo text is read back by its last two.
      dAdd.NPartida = Format(dsPartidas.Partidas.Rows.Count + 1, "00")
      dAdd.ShowDialog()
      If dAdd.ok Then
        ' Rejects a code already present among the current rows of Partidas. In that case nothing
        ' is added and the dialog's data is discarded.
        If New DataView(dsPartidas.Partidas, "NPartida='" & Replace(dAdd.NPartida, "'", "''") & "'", "", DataViewRowState.CurrentRows).Count > 0 Then
          MsgBox("El codigo de partida indicado ya existe elija otro.", MsgBoxStyle.Information)
        Else
          dsPartidas.Partidas.AddPartidasRow(dAdd.NPartida, dAdd.Titulo, dAdd.Descripcion, dAdd.Observaciones, dAdd.NOrden)
          ' The combo is rebuilt before its text is set, so the new "Titulo - NPartida" entry
          ' exists when it is selected.
          CargaComboPartidas(lbCodigo.Text)
          cbPartidas.Text = dAdd.Titulo & " - " & dAdd.NPartida
        End If
      End If
    End Sub

    Private Sub btnEliminarPartida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarPartida.Click
      ' "<NINGUNA>" cannot be removed.
      If cbPartidas.SelectedIndex <= 0 Then Exit Sub
      If MsgBox("¿Desea eliminar la partida " & cbPartidas.Text & " con sus materiales y mano de obra?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
      Dim NPar As String = Microsoft.VisualBasic.Right(cbPartidas.Text, 2)
      ' Removes the partida and every material and labour line with its code from the three
      ' tables. Select returns an array, so removing rows while looping over it does not disturb
      ' the loop.
      For Each Tabla As DataTable In New DataTable() {dsPartidas.Partidas, dsPartidas.MaterialesPartida, dsPartidas.TrabajadoresPartida}
        For Each Fila As DataRow In Tabla.Select("NPartida='" & Replace(NPar, "'", "''") & "'")
          Tabla.Rows.Remove(Fila)
        Next
      Next
      ' After the rows are gone, the combo and all quote totals are rebuilt so that they no longer
      ' include the deleted lines.
      CargaComboPartidas(lbCodigo.Text)
      CalcularTotalMateriales()
      CalcularTotalOperarios()
      CalculaResumen()
    End Sub

    Private Sub btnModificarDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarDatos.Click
      ' Index 0 is "<NINGUNA>", so editing is only unlocked for a real partida.
      If cbPartidas.SelectedIndex <= 0 Then Exit Sub
      HabilitarDatosPartida(True)
    End Sub

    ''' <summary>
    ''' The edited lines replace the partida's lines in dsPartidas; the quote's Guardar writes them to
    ''' the database.
    ''' </summary>
    Private Sub btnGuardarDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarDatos.Click
      ' The partida code is taken from the last two characters of the combo text, like everywhere
      ' else in this file.
      Dim NPar As String = Microsoft.VisualBasic.Right(cbPartidas.Text, 2)
      ' EndEdit commits any cell still being edited, so its typed value is included when the grids
      ' are read below.
      dgMateriales2.EndEdit()
      dgTrabajos2.EndEdit()
      ' All existing lines of this partida are dropped first, and each remaining grid row is then
      ' added back. A row deleted in the grid therefore disappears, and a duplicated row is stored
      ' twice.
      For Each Fila As DataRow In dsPartidas.MaterialesPartida.Select("NPartida='" & Replace(NPar, "'", "''") & "'")
        dsPartidas.MaterialesPartida.Rows.Remove(Fila)
      Next
      For Each Fila As DataRow In dsPartidas.TrabajadoresPartida.Select("NPartida='" & Replace(NPar, "'", "''") & "'")
        dsPartidas.TrabajadoresPartida.Rows.Remove(Fila)
      Next
      For Each Fila As DataGridViewRow In dgMateriales2.Rows
        ' The placeholder row at the bottom of the grid is not a real line and is skipped.
        If Fila.IsNewRow Then Continue For
        dsPartidas.MaterialesPartida.AddMaterialesPartidaRow(NPar, TextoNumerico(Fila.Cells(cCantidadMaterial2.Name).Value, "0"), TextoNumerico(Fila.Cells(cAbonoMaterial2.Name).Value, "0"), _
            ExtraeCampo(Fila.Cells(cReferenciaMaterial2.Name).Value, ""), ExtraeCampo(Fila.Cells(cConceptoMaterial2.Name).Value, ""), TextoNumerico(Fila.Cells(cDtoMaterial2.Name).Value, "0"), _
            TextoNumerico(Fila.Cells(cPrecioMaterial2.Name).Value, "0"), TextoNumerico(Fila.Cells(cImporteMaterial2.Name).Value, "0"), TextoNumerico(Fila.Cells(cPrecioNetoMaterial2.Name).Value, "0"), _
            TextoNumerico(Fila.Cells(cImporteNetoMaterial2.Name).Value, "0"), ExtraeCampo(Fila.Cells(cNArticulo2.Name).Value, ""), ExtraeCampo(Fila.Cells(cDescripcionMaterial2.Name).Value, ""))
      Next
      For Each Fila As DataGridViewRow In dgTrabajos2.Rows
        If Fila.IsNewRow Then Continue For
        dsPartidas.TrabajadoresPartida.AddTrabajadoresPartidaRow(NPar, TextoNumerico(Fila.Cells(cCantidadTrabajo2.Name).Value, "0"), ExtraeCampo(Fila.Cells(CRefTrabajo2.Name).Value, ""), _
            ExtraeCampo(Fila.Cells(cConceptoTrabajo2.Name).Value, ""), TextoNumerico(Fila.Cells(cPrecioTrabajo2.Name).Value, "0"), TextoNumerico(Fila.Cells(cImporteTrabajo2.Name).Value, "0"), _
            TextoNumerico(Fila.Cells(cPrecioNetoTrabajo2.Name).Value, "0"), TextoNumerico(Fila.Cells(cImpNetoTrabajo2.Name).Value, "0"))
      Next
      ' Locks the grids and reloads them from the tables just written. The displayed lines then
      ' show the stored values rather than the raw edited text.
      HabilitarDatosPartida(False)
      MuestraDatosPartida(NPar)
      CalcularTotalMateriales()
      CalcularTotalOperarios()
      CalculaResumen()
    End Sub

    ''' <summary>
    ''' Discards the grid edits by locking the grids and reloading the partida's lines from
    ''' dsPartidas, which the edits never touched.
    ''' </summary>
    Private Sub btnCancelarDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarDatos.Click
      HabilitarDatosPartida(False)
      MuestraDatosPartida(Microsoft.VisualBasic.Right(cbPartidas.Text, 2))
    End Sub

    ''' <summary>
    ''' Edits the header data of the selected partida (code, title, description, observations and
    ''' NOrden) through the same dialog used to add one, prefilled with the current values.
    ''' </summary>
    Private Sub btnModificarPartida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarPartida.Click
      Dim dAdd As dlgAgregarPartida
      Dim mDescripcion As String
      Dim mObservaciones As String
      Dim mCod As String
      Dim NPar As String
      Dim oRow As Datos.PartidasRow
      Dim mTit As String
      Dim dt As DataTable
      Dim dv1 As DataView
      Dim dv As DataView
      Dim ds2 As DataSet
      ConsultaSQL("Select Nombre from Clientes Where Nombre='" & Replace(txtCliente.Text, "'", "''") & "'", ds2)
      If ds2.Tables(0).Rows.Count <= 0 Then
        MsgBox("Debe indicar un cliente para poder continuar.")
      Else
        If cbPartidas.SelectedIndex > 0 Then
          ' Looks the selected code up in the current Partidas rows. If it is not found, the
          ' dialog opens with empty fields.
          dv = New DataView(dsPartidas.Partidas, "NPartida='" & Replace(Microsoft.VisualBasic.Right(cbPartidas.Text, 2), "'", "''") & "'", "", DataViewRowState.CurrentRows)
          If dv.ToTable.Rows.Count > 0 Then
            mDescripcion = ExtraeCampo(dv.ToTable.Rows(0).Item("Descripcion"), "")
            mObservaciones = ExtraeCampo(dv.ToTable.Rows(0).Item("Observaciones"), "")
            mTit = ExtraeCampo(dv.ToTable.Rows(0).Item("Titulo"), "")
            mCod = ExtraeCampo(dv.ToTable.Rows(0).Item("NOrden"), "")
            NPar = ExtraeCampo(dv.ToTable.Rows(0).Item("NPartida"), "")

          End If
          dAdd = New dlgAgregarPartida
          dAdd.Owner = Me
          dAdd.CLiente = txtCliente.Text
          dAdd.Descripcion = mDescripcion
          dAdd.Observaciones = mObservaciones
          dAdd.Titulo = mTit
          dAdd.NOrden = mCod
          dAdd.NPartida = NPar
          dAdd.ShowDialog()
          If dAdd.ok Then
            ' The duplicate test excludes the partida's own code. Keeping the same code is
            ' allowed, and only a change to another partida's code is refused.
            dt = New DataView(dsPartidas.Partidas, "NPartida='" & Replace(dAdd.NPartida, "'", "''") & "'" & " and NPartida<>'" & Replace(NPar, "'", "''") & "'", "", DataViewRowState.CurrentRows).ToTable
            If dt.Rows.Count > 0 Then
              MsgBox("El codigo de partida indicado ya existe elija otro.", MsgBoxStyle.Information)
            Else
              ' The old row is removed and a new one is added with the dialog values, rather than
              ' updated in place. The combo is then rebuilt and reselected by the new text.
              dv1 = New DataView(dsPartidas.Partidas, "NPartida='" & Replace(NPar, "'", "''") & "'", "", DataViewRowState.CurrentRows)
              If dv1.ToTable.Rows.Count > 0 Then
                oRow = dv1(0).Row
                dsPartidas.Partidas.RemovePartidasRow(oRow)

              End If
              dsPartidas.Partidas.AddPartidasRow(dAdd.NPartida, dAdd.Titulo, dAdd.Descripcion, dAdd.Observaciones, dAdd.NOrden)
              CargaComboPartidas(lbCodigo.Text)
              cbPartidas.Text = dAdd.Titulo & " - " & dAdd.NPartida
            End If


          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' Opens the article picker with multiple selection and adds one material line per chosen
    ''' article, filled from the Articulos table.
    ''' </summary>
    Private Sub btnBuscarArticulos3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos3.Click
      Dim d As New dlgBuscarArticulo
      Dim ds As New DataSet
      Dim i As Integer
      Dim campos(12) As Object
      Dim fila As Integer
      dgMateriales2.EndEdit()
      d.Owner = Me
      d.SeleccionMultiple = True
      d.ManoObra = False
      d.ShowDialog()
      If d.Ok Then
        ' Editar is held False while the rows are filled and set back to True once all articles
        ' are added.
        Editar = False
        ' Walks the selection backwards. Because each insert goes at the same index, the inserted
        ' rows end up in selection order above the selected row.
        For i = d.Articulos.Length - 1 To 0 Step -1
          ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(d.Articulos(i), "'", "''") & "'", ds)
          ' Rows.Add and Insert with an object array fill cells by column position. Indexes 0, 1,
          ' 2, 6 and 8 receive the article number, reference, name, price and cost without VAT,
          ' and the rest stay blank.
          campos(1) = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "")
          campos(0) = ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "")
          campos(2) = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "")
          campos(3) = ""
          campos(4) = ""
          campos(5) = ""
          campos(6) = Format(ExtraerPrecio(d.Articulos(i)), "0.0000")

          campos(7) = ""
          campos(8) = Format(ExtraeCampo(ds.Tables(0).Rows(0)("CosteSinIVA"), 0), "0.0000")
          campos(9) = ""
          campos(10) = ""

          ' With several rows selected, each article goes in above the first selected row. With
          ' none or exactly one selected, it is appended at the end.
          If dgMateriales2.SelectedRows.Count <> 1 Then

            If dgMateriales2.SelectedRows.Count = 0 Then
              fila = dgMateriales2.Rows.Add(campos)
            Else
              fila = dgMateriales2.SelectedRows(0).Index
              dgMateriales2.Rows.Insert(fila, campos)
            End If

          Else
            fila = dgMateriales2.Rows.Add(campos)
          End If
          ' Articles flagged AExtinguir get their reference and concept shown in red. Other
          ' articles are reset to black, so a reused cell style does not keep the red.
          If ExtraeCampo(ds.Tables(0).Rows(0)("AExtinguir"), False) Then
            dgMateriales2.Rows(fila).Cells(cReferenciaMaterial2.Name).Style.ForeColor = Color.Red
            dgMateriales2.Rows(fila).Cells(cConceptoMaterial2.Name).Style.ForeColor = Color.Red

          Else
            dgMateriales2.Rows(fila).Cells(cReferenciaMaterial2.Name).Style.ForeColor = Color.Black
            dgMateriales2.Rows(fila).Cells(cConceptoMaterial2.Name).Style.ForeColor = Color.Black
          End If
        Next
        Editar = True
      End If

    End Sub

    ''' <summary>
    ''' Appends a row. If exactly one row is selected, a copy of that row is inserted at the new
    ''' row's index and the blank row, pushed down to fila + 1, is removed, so one row is added in
    ''' either case.
    ''' </summary>
    Private Sub btnAñadirLinea3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirLinea3.Click
      Dim fila As Integer
      fila = dgMateriales2.Rows.Add
      If dgMateriales2.SelectedRows.Count = 1 Then
        dgMateriales2.Rows.InsertCopy(fila, dgMateriales2.SelectedRows(0).Index)
        dgMateriales2.Rows.RemoveAt(fila + 1)
      End If
    End Sub

    Private Sub btnEliminarLinea3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea3.Click
      If dgMateriales2.SelectedRows.Count = 0 Then
        MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
      Else
        ' Removes the first selected row until none remain selected. The placeholder row cannot be
        ' removed, so it is only deselected, which also lets the loop end.
        While dgMateriales2.SelectedRows.Count > 0
          If Not dgMateriales2.SelectedRows(0).IsNewRow Then
            dgMateriales2.Rows.Remove(dgMateriales2.SelectedRows(0))
          Else
            dgMateriales2.SelectedRows(0).Selected = False
          End If
        End While
        Editar = False
        ' Recalculates the materials total once, after all removals.
        CalcularTotalMaterialesPartida()


      End If
    End Sub

    ''' <summary>
    ''' Opens the operario search (TipoBuscador 10) and adds one labour line per chosen operario,
    ''' with its code, sale name, price from ExtraerPrecio2 and net price. Both amounts start at
    ''' zero.
    ''' </summary>
    Private Sub btnBuscarArticulos4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos4.Click
      Dim d As New dlgBuscador
      Dim ds As New DataSet
      Dim i As Integer, F As Integer
      dgTrabajos2.EndEdit()
      d.Owner = Me
      d.SeleccionMultiple = True
      d.TipoBuscador = 10
      d.ShowDialog()
      ' Editar is cleared even when the dialog returns no selection. It is restored at the end of
      ' the method in every case.
      Editar = False
      If Not d.Operarios Is Nothing Then
        For i = d.Operarios.Length - 1 To 0 Step -1
          F = dgTrabajos2.Rows.Add
          ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(d.Operarios(i), "'", "''") & "'", ds)
          dgTrabajos2.Rows(F).Cells(CRefTrabajo2.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0)("NOperario"), "")
          dgTrabajos2.Rows(F).Cells(cConceptoTrabajo2.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0)("NombreVenta"), "")
          dgTrabajos2.Rows(F).Cells(cPrecioTrabajo2.Name).Value = Format(ExtraerPrecio2(d.Operarios(i)), "0.0000")
          dgTrabajos2.Rows(F).Cells(cImporteTrabajo2.Name).Value = "0,00"
          dgTrabajos2.Rows(F).Cells(cPrecioNetoTrabajo2.Name).Value = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0)("PrecioNeto"), 0)), "0.0000")
          dgTrabajos2.Rows(F).Cells(cImpNetoTrabajo2.Name).Value = "0,00"
          ' With one row selected, a copy of that row is inserted at F and the filled row moves to
          ' F + 1. Its values are copied onto the selected row and it is then removed, so the
          ' selected row receives the operario and the row at F keeps the copy.
          If dgTrabajos2.SelectedRows.Count = 1 Then
            Dim S As Integer = dgTrabajos2.SelectedRows(0).Index
            dgTrabajos2.Rows.InsertCopy(F, S)
            For Each C As DataGridViewCell In dgTrabajos2.Rows(F + 1).Cells
              dgTrabajos2.Rows(S).Cells(C.ColumnIndex).Value = C.Value
            Next
            dgTrabajos2.Rows.RemoveAt(F + 1)
          End If
        Next
      End If
      Editar = True
    End Sub

    ''' <summary>
    ''' Works like the materials version: one row is added at the end, built from the selected row
    ''' when exactly one is selected.
    ''' </summary>
    Private Sub btnAñadirLinea4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirLinea4.Click
      Dim F As Integer
      F = dgTrabajos2.Rows.Add
      If dgTrabajos2.SelectedRows.Count = 1 Then
        dgTrabajos2.Rows.InsertCopy(F, dgTrabajos2.SelectedRows(0).Index)
        dgTrabajos2.Rows.RemoveAt(F + 1)
      End If
    End Sub

    Private Sub btnEliminarLinea4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea4.Click
      If dgTrabajos2.SelectedRows.Count = 0 Then
        MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
      Else
        ' Works like the materials deletion: the placeholder is deselected instead of removed, so
        ' the loop ends. The labour totals are then recalculated.
        While dgTrabajos2.SelectedRows.Count > 0
          If Not dgTrabajos2.SelectedRows(0).IsNewRow Then
            dgTrabajos2.Rows.Remove(dgTrabajos2.SelectedRows(0))
          Else
            dgTrabajos2.SelectedRows(0).Selected = False
          End If
        End While
        Editar = False
        CalcularTotalOperariosPartida()
      End If
    End Sub


    ''' <summary>
    ''' Any change to the taxable base label recalculates the quote total and the summary, so code
    ''' that sets that label drives both.
    ''' </summary>
    Private Sub lbBaseImponible_TextChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbBaseImponible.TextChanged
      CalcularTotal()
      CalculaResumen()
    End Sub

    Private Sub dgClausulas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgClausulas.CellContentClick

    End Sub

    Private Sub dgClausulas_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgClausulas.RowsAdded

    End Sub

    ''' <summary>
    ''' Handles the clauses context menu. "Guardar Actual" stores the selected cell's text as a
    ''' predefined clause, an empty item does nothing, and any other item's text is written into the
    ''' selected cell.
    ''' </summary>
    Private Sub mClausulas_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mClausulas.ItemClicked

      If dgClausulas.SelectedCells.Count > 0 Then
        Select Case e.ClickedItem.Text
          Case "Guardar Actual"
            ' Only a non-empty cell on a real row is saved. CargaClausulas then reloads the
            ' predefined clauses.
            If Not dgClausulas.Rows(dgClausulas.SelectedCells(0).RowIndex).IsNewRow Then
              If CStr(dgClausulas.Rows(dgClausulas.SelectedCells(0).RowIndex).Cells(dgClausulas.SelectedCells(0).ColumnIndex).Value) <> "" Then
                EjecutaSQL("INSERT INTO ClausulasPredefinidas (Clausula) VALUES ('" & Replace(CStr(dgClausulas.Rows(dgClausulas.SelectedCells(0).RowIndex).Cells(dgClausulas.SelectedCells(0).ColumnIndex).Value), "'", "''") & "')")
                CargaClausulas()
              End If
            End If

          Case ""
            Exit Select
          Case Else
            ' On the placeholder row, a row is added first, and the placeholder with the selected
            ' cell moves down one. RowIndex - 1 is therefore the newly added row that receives the
            ' clause.
            If dgClausulas.Rows(dgClausulas.SelectedCells(0).RowIndex).IsNewRow Then
              dgClausulas.Rows.Add()
              dgClausulas.Rows(dgClausulas.SelectedCells(0).RowIndex - 1).Cells(dgClausulas.SelectedCells(0).ColumnIndex).Value = e.ClickedItem.Text
            Else
              dgClausulas.Rows(dgClausulas.SelectedCells(0).RowIndex).Cells(dgClausulas.SelectedCells(0).ColumnIndex).Value = e.ClickedItem.Text
            End If
        End Select
      End If
      ' The menu is hidden after every click, whether or not a cell was selected.
      mClausulas.Visible = False
    End Sub

    Private Sub mClausulas_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mClausulas.Opening

    End Sub

    ''' <summary>
    ''' Reloads the clauses after the predefined clauses dialog closes, so any edits made there
    ''' appear.
    ''' </summary>
    Private Sub btnClausulasPredefinidas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClausulasPredefinidas.Click
      Dim d As New dlgClausulas
      d.Owner = Me
      d.ShowDialog()
      CargaClausulas()
    End Sub

    Private Sub txtDescripcion_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
      FormatoTextBox(sender, 55)

    End Sub

    ''' <summary>
    ''' Applies a bold version of the box's base font to the selection. Other styling on the
    ''' selected text, such as italics or another size, is not kept.
    ''' </summary>
    Private Sub btnNegrita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      Dim f As Font
      f = txtDescripcion.Font
      txtDescripcion.SelectionFont = New Font(txtDescripcion.Font, FontStyle.Bold)
      f = Nothing
    End Sub

    ''' <summary>
    ''' Clears the linked order number and its subject shown on the form.
    ''' </summary>
    Private Sub btnQuitarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarOrden.Click
      lbNOrden.Text = ""
      lbAsuntoOrden.Text = ""
    End Sub

    Private Sub btnDuplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicar.Click
      Duplicar()
    End Sub

    Private Sub btnGenerarWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerarWord.Click
      ExportarWord()
    End Sub

  End Class
