Imports GestServicios.ModuloComun

Partial Public Class frmDetalleAlbaranEntrada
  Inherits System.Windows.Forms.Form


  Private Function AsignarCodigoAlbaran() As String
    Dim DatosCodigo As DataSet
    ' The prefix is Mid of the picker's year from position 3, so 2024 gives "24". The highest code
    ' for that year is read, e.g. "240057", so the next one can follow it.
    ConsultaSQL("SELECT MAX(NAlbaran) as Maximo FROM AlbaranesEntrada WHERE NAlbaran LIKE '" & Mid(dpFecha.Value.Year, 3, 4) & "%'", DatosCodigo)
    ' With no code yet for that year, MAX returns NULL, ExtraeCampo gives "", and numbering starts
    ' at 0001.
    If ExtraeCampo(DatosCodigo.Tables(0).Rows(0).Item(0), "") = "" Then
      Return Mid(dpFecha.Value.Year, 3, 4) & "0001"
    Else
      ' The four digits after the prefix are incremented and padded. For example, "240057" gives
      ' "0057", then 58, then "240058". String MAX picks the right code only while every code for
      ' the year has the same width.
      Return Mid(dpFecha.Value.Year, 3, 4) & Format(CDbl(Mid(ExtraeCampo(DatosCodigo.Tables(0).Rows(0).Item(0), ""), 3, 4)) + 1, "0000")
    End If
  End Function
  ''' <summary>
  ''' Turns line and header editing on or off together. GroupBox2 stays enabled in both states.
  ''' </summary>
  Private Sub Habilitar(ByVal activo As Boolean)
    GroupBox1.Enabled = activo
    GroupBox2.Enabled = True
    GroupBox3.Enabled = activo
    GroupBox4.Enabled = activo
    dgConceptos.ReadOnly = Not activo
    btnBuscarArticulos1.Enabled = activo
    btnAñadirLinea1.Enabled = activo
    btnEliminarLinea1.Enabled = activo
  End Sub


  ''' <summary>
  ''' True means an edit is in progress: only Guardar and Cancelar are available, and new, modify,
  ''' close and label printing are disabled.
  ''' </summary>
  Private Sub Bloquear(ByVal activo As Boolean)
    btnNuevo.Enabled = Not activo
    btnModificar.Enabled = Not activo
    btnGuardar.Enabled = activo
    btnCancelar.Enabled = activo
    btnCerrar.Enabled = Not activo
    btnImprimirEtiquetas.Enabled = Not activo
  End Sub

  ''' <summary>
  ''' Rebuilds the grid, the per-line taxes and the serial numbers from the database for the note in
  ''' NAlbaran, then refreshes the total.
  ''' </summary>
  Private Sub CargarAlbaran()
    DatosAlbaran = New DataSet
    ' LEFT OUTER JOIN keeps lines whose article no longer exists. Their article columns come back
    ' NULL and show as blanks.
    ConsultaSQL("SELECT DetalleAlbaranEntrada.*,Articulos.ObligarNumSerie,Articulos.AExtinguir as AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock,Articulos.CosteSinIva" & _
                    " FROM DetalleAlbaranEntrada" & _
                    " LEFT OUTER JOIN Articulos ON DetalleAlbaranEntrada.NArticulo=Articulos.NArticulo WHERE DetalleAlbaranEntrada.NAlbaran='" & NAlbaran & "' ORDER BY DetalleAlbaranEntrada.Linea", DatosAlbaran)

    ' Clearing first means a reload replaces the lines instead of adding to them.
    dgConceptos.Rows.Clear()
    Dim Fila As Integer

    For Each Reg As DataRow In DatosAlbaran.Tables(0).Rows
      Dim Dto As Double
      Dim PrecioDto As Double
      Dim Precio As Double

      Fila = dgConceptos.Rows.Add()
      With dgConceptos.Rows(Fila)
        .Cells(cReferencia.Name).Value = ExtraeCampo(Reg("Referencia"), "")
        .Cells(cNArticulo.Name).Value = ExtraeCampo(Reg("NArticuloArt"), "")
        .Cells(cRefFabricante.Name).Value = ExtraeCampo(Reg("RefProveedor"), "")
        .Cells(cConcepto.Name).Value = ExtraeCampo(Reg("Concepto"), "")
        .Cells(cCantidad.Name).Value = ExtraeCampo(Reg("Cantidad"), "")
        ' NULL amounts show as empty cells rather than 0. Stored ones show with fixed decimals,
        ' e.g. 12.5 becomes "12.5000".
        .Cells(cPrecio.Name).Value = IIf(IsDBNull(Reg("Precio")), "", Format(ExtraeCampo(Reg("Precio"), ""), "0.0000"))
        .Cells(cDto.Name).Value = IIf(IsDBNull(Reg("Dto")), "", Format(ExtraeCampo(Reg("Dto"), ""), "0.00"))
        .Cells(cImporte.Name).Value = IIf(IsDBNull(Reg("Importe")), "", Format(ExtraeCampo(Reg("Importe"), ""), "0.00"))
        .Cells(cPedido.Name).Value = ExtraeCampo(Reg("NPedido"), "")

        ' The discounted price is derived, not stored. For example, a price of 10 with a discount
        ' of 15 gives 10 - 1.5 = 8.5000.
        Precio = ExtraeCampo(Reg("PRecio"), 0)
        Dto = ExtraeCampo(Reg("Dto"), 0)

        PrecioDto = Precio - (Precio * Dto / 100)
        .Cells(cPrecioDto.Name).Value = Format(PrecioDto, "0.0000")

        ' The Tag "1" marks an article that requires serial numbers, and "0" marks one that does
        ' not.
        .Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(Reg("ObligarNumSerie"), False), "1", "0")


        ' Compares against the form-level Referencia, because the local one is declared later
        ' inside a nested block. The matching line is highlighted and scrolled into view. An empty
        ' reference never matches.
        If (ExtraeCampo(Reg("Referencia"), "") = Referencia) And (ExtraeCampo(Reg("Referencia"), "") <> "") Then
          .DefaultCellStyle.BackColor = Color.LightSeaGreen
          dgConceptos.FirstDisplayedScrollingRowIndex = Fila
        End If

        If ExtraeCampo(Reg("AExtinguir"), False) Then
          dgConceptos.Rows(Fila).DefaultCellStyle.ForeColor = Color.Red
        End If

        ' The tooltip is built only when the join found an article, so orphan lines get none.
        If ExtraeCampo(Reg("NombreArt"), "") <> "" Then
          Dim TextoToolTip As String
          Dim Nombre As String
          Dim Referencia As String
          Dim PVP As Double
          Dim Minimo As Double
          Dim Actual As Double
          Nombre = ExtraeCampo(Reg("NombreArt"), "")
          Referencia = ExtraeCampo(Reg("Referencia"), "")
          ' The value labelled PVP is the cost without VAT, rounded to four decimals through
          ' Format before it is stored as Double.
          PVP = Format(ExtraeCampo(Reg("CosteSinIva"), 0), "0.0000")
          Minimo = ExtraeCampo(Reg("StockMinimo"), 0)
          Actual = ExtraeCampo(Reg("Stock"), 0)
          TextoToolTip = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Actual, "#,##0.00") & "   Stock Mínimo: " & Format(Minimo, "#,##0.00")

          dgConceptos.Item(cReferencia.Name, Fila).ToolTipText = TextoToolTip
          dgConceptos.Item(cConcepto.Name, Fila).ToolTipText = TextoToolTip
        End If
      End With
      Dim DatosTasas As DataSet
      ' Taxes are linked by note number and by line number, stored in NConcepto. A line with taxes
      ' keeps them as a TasasDataTable in the cTasas cell's Tag. A line without taxes leaves the
      ' Tag untouched.
      ConsultaSQL("Select TasasAlbaranEntrada.*,Tasas.Nombre from TasasAlbaranEntrada INNER JOIN Tasas ON Tasas.NTasa=TasasAlbaranEntrada.NTasa WHere NAlbaran='" & NAlbaran & "' and NConcepto='" & ExtraeCampo(Reg("Linea"), "") & "'", DatosTasas)
      If DatosTasas.Tables(0).Rows.Count > 0 Then
        Dim dtTasas As New dsTasas.TasasDataTable
        For Each REgTasas As DataRow In DatosTasas.Tables(0).Rows
          dtTasas.AddTasasRow(ExtraeCampo(REgTasas("NArticulo"), ""), ExtraeCampo(REgTasas("NTasa"), ""), ExtraeCampo(REgTasas("Nombre"), ""), ExtraeCampo(REgTasas("Precio"), ""))
        Next
        dgConceptos.Rows(Fila).Cells(cTasas.Name).Tag = dtTasas
      End If
    Next

    'Cargamos los datos de la cabecera del Albarán seleccionado
    Dim DatosCabecera As DataSet
    ' INNER JOIN means a header whose supplier is missing loads no header fields at all.
    ConsultaSQL("SELECT AlbaranesEntrada.*,Proveedores.Nombre as Proveedor FROM AlbaranesEntrada" & _
                    " INNER JOIN Proveedores ON AlbaranesEntrada.NProveedor=Proveedores.NProveedor WHERE NAlbaran='" & NAlbaran & "'", DatosCabecera)
    If DatosCabecera.Tables(0).Rows.Count > 0 Then
      Bloqueo = True
      lbNAlbaran.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0).Item("NAlbaran"), "")
      txtAlbaranProveedor.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0).Item("AlbaranProveedor"), "")
      txtNProveedor.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0).Item("NProveedor"), "")
      lbProveedor.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0).Item("Proveedor"), "")
      dpFecha.Value = ExtraeCampo(DatosCabecera.Tables(0).Rows(0).Item("Fecha"), "")
      txtObservaciones.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0).Item("Observaciones"), "")
      Bloqueo = False
    End If
    ' Serial numbers are loaded only for an existing note. numerosSerie is cleared first so it
    ' holds just this note's entries.
    If Not NAlbaran = "" Then
      Dim DatosNumsSerie As DataSet
      ConsultaSQL("Select * from NumerosSerie Where NAlbaranEntrada='" & NAlbaran & "'", DatosNumsSerie)
      numerosSerie.Rows.Clear()
      For Each Reg As DataRow In DatosNumsSerie.Tables(0).Rows
        numerosSerie.AddNumSerieRow(ExtraeCampo(Reg("NArticulo"), ""), ExtraeCampo(Reg("NumSerie"), ""), ExtraeCampo(Reg("NAlbaranEntrada"), ""), _
                      ExtraeCampo(Reg("NAlbaranSalida"), ""), ExtraeCampo(Reg("NTicket"), ""), ExtraeCampo(Reg("NFacturaEntrada"), ""), ExtraeCampo(Reg("NFacturaSalida"), ""), ExtraeCampo(Reg("MesesGarantia"), 0), ExtraeCampo(Reg("Comentario"), ""))
      Next
    End If

    ' The total is summed from the Importe cells just filled, not recalculated per line.
    CalcularTotalMateriales()
  End Sub
  ''' <summary>
  ''' An empty code from the search leaves the current supplier unchanged.
  ''' </summary>
  Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
    Dim Dialogo As New dlgBuscador
    Dialogo.Owner = Me
    Dialogo.TipoBuscador = TipoBuscador.Proveedores
    Dialogo.ShowDialog()
    If Not Dialogo.Codigo = "" Then
      txtNProveedor.Text = Dialogo.Codigo
      lbProveedor.Text = Dialogo.Nombre
      CargarDatosCliente()
    End If
  End Sub

  ''' <summary>
  ''' Empty or non-numeric cells count as 0. For example, quantity 3, price 10 and a discount of 15
  ''' give 30 - 4.5 = 25.50, with a discounted price of 8.5000.
  ''' </summary>
  Private Sub CalcularImporteFila(ByVal Fila As Integer)
    Dim Importe As Double
    Dim Cantidad As Double
    Dim Dto As Double
    Dim PrecioDto As Double
    Dim Precio As Double
    Cantidad = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value, "0")
    Dto = TextoNumerico(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "0")
    Precio = TextoNumerico(dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value, "0")
    PrecioDto = Precio - (Precio * Dto / 100)
    Importe = Cantidad * Precio
    Importe = Importe - (Importe * Dto / 100)

    dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(Importe, "0.00")
    dgConceptos.Rows(Fila).Cells(cPrecioDto.Name).Value = Format(PrecioDto, "0.0000")
  End Sub

  ''' <summary>
  ''' Every grid row is summed, including the new-row placeholder, whose empty Importe counts as 0.
  ''' </summary>
  Private Sub CalcularTotalMateriales()
    Dim Fila As New DataGridViewRow()
    Dim Total As Double = 0
    For Each Fila In dgConceptos.Rows
      Total += TextoNumerico(Fila.Cells(cImporte.Name).Value, "0")
    Next
    lbTotalMateriales.Text = Format(Total, "#,##0.00")
  End Sub

  ''' <summary>
  ''' Returns 0 when the article does not exist, because the function result is never assigned in
  ''' that case.
  ''' </summary>
  Private Function ExtraerPrecio(ByVal NArticulo As String) As Double
    Dim DatosArticulo As New DataSet
    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & NArticulo & "'", DatosArticulo)
    If DatosArticulo.Tables(0).Rows.Count > 0 Then
      ExtraerPrecio = ExtraeCampo(DatosArticulo.Tables(0).Rows(0).Item("Precio"), 0)
    End If
  End Function

  ''' <summary>
  ''' The scanner timer is paused while the dialog is open and restarted at the end whether or not
  ''' anything was chosen.
  ''' </summary>
  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos1.Click
    'Gestión de artículos, búsqueda multiselección del mismo
    tmrEscaner.Enabled = False
    tmrEscaner.Stop()
    Dim DlgSeleccion As New dlgBuscarArticulo, DatosArticulos As New DataSet, Fila As Integer
    ' Commits a pending cell edit before rows are added or moved.
    dgConceptos.EndEdit()
    DlgSeleccion.Owner = Me
    DlgSeleccion.SeleccionMultiple = True
    DlgSeleccion.ManoObra = False
    DlgSeleccion.ShowDialog()
    If DlgSeleccion.Ok Then
      For i As Integer = 0 To DlgSeleccion.Articulos.Length - 1
        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & DlgSeleccion.Articulos(i) & "'", DatosArticulos)
        If DatosArticulos.Tables(0).Rows.Count > 0 Then
          ' With one row selected, the new line goes above it. For example, with 4 rows and row 1
          ' selected, Add returns 4 and a blank copy is inserted at 1. The selected row then moves
          ' to 2, the appended row moves to 5 and is removed, and Fila becomes 1.
          Fila = dgConceptos.Rows.Add
          If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(Fila + 1)
            Fila = dgConceptos.SelectedRows(0).Index - 1
          End If
          dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Referencia"), "")
          dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Nombre"), "")
          dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("NArticulo"), "")

          ' The quantity defaults to 1 only when the cell is empty.
          If CStr(dgConceptos(cCantidad.Name, Fila).Value) = "" Then
            dgConceptos(cCantidad.Name, Fila).Value = 1
          End If
          ' The price is the article's cost without VAT. Importe is left at "0,00", because this
          ' handler does not recalculate the line or the total.
          dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
          dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
          dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = "0,00"

          dgConceptos.Rows(Fila).Cells(cPedido.Name).Value = ""

          dgConceptos.Rows(Fila).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")

          ' Both branches set the colour, so the two cells reflect only this article's AExtinguir
          ' flag.
          If ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("AExtinguir"), False) Then
            dgConceptos.Rows(Fila).Cells(cReferencia.Name).Style.ForeColor = Color.Red
            dgConceptos.Rows(Fila).Cells(cConcepto.Name).Style.ForeColor = Color.Red
          Else
            dgConceptos.Rows(Fila).Cells(cReferencia.Name).Style.ForeColor = Color.Black
            dgConceptos.Rows(Fila).Cells(cConcepto.Name).Style.ForeColor = Color.Black
          End If
        End If
      Next
    End If
    tmrEscaner.Enabled = True
    tmrEscaner.Start()

  End Sub

  ''' <summary>
  ''' Adds a blank line above the single selected row, using the same insert-and-remove steps.
  ''' Otherwise the line is appended at the end.
  ''' </summary>
  Private Sub btnAñadirLinea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirLinea1.Click
    Dim Fila As Integer
    Fila = dgConceptos.Rows.Add
    If dgConceptos.SelectedRows.Count = 1 Then
      dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
      dgConceptos.Rows.RemoveAt(Fila + 1)
    End If
  End Sub

  ''' <summary>
  ''' With nothing selected, the user is told to select rows and nothing changes.
  ''' </summary>
  Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea1.Click
    If dgConceptos.SelectedRows.Count = 0 Then
      MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
      Exit Sub
    End If
    ' The loop always works on the first selected row until none remain. The uncommitted new row
    ' cannot be removed, so it is only deselected, which still lets the loop end.
    While (dgConceptos.SelectedRows.Count > 0)
      If Not dgConceptos.SelectedRows(0).IsNewRow Then
        ' All numerosSerie entries with this line's article code are removed before the line
        ' itself.
        Dim DatosNumSerieEliminar As DataView = New DataView(numerosSerie, "NArticulo='" & dgConceptos.SelectedRows(0).Cells(cNArticulo.Name).Value & "'", "", DataViewRowState.CurrentRows)
        ' The view stays live over numerosSerie, so each removal shrinks it until none match.
        While DatosNumSerieEliminar.ToTable.Rows.Count > 0
          numerosSerie.RemoveNumSerieRow(DatosNumSerieEliminar.Item(0).Row)
        End While
        dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
      Else
        dgConceptos.SelectedRows(0).Selected = False
      End If
    End While
  End Sub

  Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Dim Dialogo As New dlgDatosEmpresa
    Dialogo.Owner = Me
    Dialogo.ShowDialog()
  End Sub

  ''' <summary>
  ''' Enter on an empty supplier box opens the search. With text in the box, the typed code is
  ''' loaded directly.
  ''' </summary>
  Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNProveedor.KeyDown
    If e.KeyCode = Keys.Enter Then
      If txtNProveedor.Text = "" Then
        Dim Dialogo As New dlgBuscador
        Dialogo.Owner = Me
        Dialogo.TipoBuscador = TipoBuscador.Proveedores
        Dialogo.ShowDialog()
        If Not Dialogo.Codigo = "" Then
          txtNProveedor.Text = Dialogo.Codigo
          lbProveedor.Text = Dialogo.Nombre
          CargarDatosCliente()
        End If
      Else
        CargarDatosCliente()
      End If

    End If
  End Sub

  Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNProveedor.TextChanged
    ' Keeps the supplier code box in numeric format as it is typed.
    FormatoTextBox(sender, TextBoxConFormatoVB.Formatos.Numerico)
  End Sub

  Private Sub txtAlbaranProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAlbaranProveedor.TextChanged
    FormatoTextBox(sender, TextBoxConFormatoVB.Formatos.Texto)
  End Sub

  Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
    FormatoTextBox(sender, TextBoxConFormatoVB.Formatos.Texto)
  End Sub

End Class
