' Shows, creates and edits an internal delivery note. The header comes from AlbaranesInternos
' joined to Operarios, and the lines come from DetalleAlbaranInterno joined to ArticulosInternos
' and are shown in dgConceptos. On save, the header and lines are rewritten and article stock is
' adjusted. The form switches between a read-only view and an edit mode through Habilitar and
' Bloquear: Nuevo or Modificar start edit mode, Guardar or Cancelar end it, and function keys
' mirror the toolbar buttons. CargarAlbaran keeps the lines as last read in DatosAlbaran, and
' Guardar needs that snapshot to undo the old stock movements before applying the new ones.
' Callers set public fields such as NAlbaran, NProveedor, Facturado and Archivado before the form
' loads.
Imports System.Drawing.Printing
Public Class frmDetalleAlbaranInterno

    ''' <summary>
    ''' Code of the note to show. Load treats an empty value as a request to start a new note, and
    ''' Nuevo and Guardar overwrite it with the assigned code.
    ''' </summary>
    Public NAlbaran As String
    ''' <summary>
    ''' Operario code that Load puts into txtNProveedor when it starts a new note.
    ''' </summary>
    Public NProveedor As String
    ''' <summary>
    ''' True from Nuevo until the next Modificar. While it is set, Guardar checks whether the
    ''' displayed code is already stored before writing.
    ''' </summary>
    Dim NuevoAlbaran As Boolean
    Public NumPedidos As Integer
    Public ProcedentePedido As Boolean
    Public Pedidos() As String
    Dim TotalMateriales As Double
    Dim Contador1 As Integer
    ''' <summary>
    ''' Lines of the note exactly as CargarAlbaran last read them. Guardar reverses the stock
    ''' movement of these rows, so they must reflect what is stored before the grid is written back.
    ''' </summary>
    Dim DatosAlbaran As DataSet
    Private Fila As Integer
    Private Columna As Integer
    Private Editar As Boolean
    Public NOrden As String
    ''' <summary>
    ''' Set to True only while CargarAlbaran fills the header controls.
    ''' </summary>
    Dim Bloqueo As Boolean
    ''' <summary>
    ''' When Archivado is set, Load disables both Nuevo and Modificar; Facturado disables only
    ''' Modificar.
    ''' </summary>
    Public Archivado As Boolean
    Public Cliente As String
    Public Facturado As Boolean
    ''' <summary>
    ''' Reference of a line to shade and scroll to when CargarAlbaran fills the grid.
    ''' </summary>
    Public Referencia As String
    Public principal As frmPrincipal

    Structure TipoAlbaran
        Dim Cantidad As String
        Dim Abono As String
        Dim Concepto As String
        Dim Referencia As String
        Dim Dto As String
        Dim Precio As String
        Dim Importe As String
    End Structure

    ''' <summary>
    ''' Form-level shortcuts, all ignored while Shift is held: F2 new, F3 modify, F4 save, each only
    ''' when its button is enabled and visible. Escape cancels an edit if Cancelar is enabled,
    ''' otherwise it closes the form when Cerrar allows it. Enter goes to SendEnter, except in the
    ''' observations box and txtEdicion1, where it stays in the control.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolStripButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btn = Me.btnNuevo
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Call Nuevo()
                    End If
                Case Keys.F3
                    btn = Me.btnModificar
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Call Modificar(sender, e)
                    End If
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        btn = Me.btnCancelar
                        If btn IsNot Nothing Then
                            If btn.Enabled And btn.Visible Then Call Cancelar()
                        End If
                    Else
                        btn = btnCerrar
                        If btn IsNot Nothing Then
                            If btn.Enabled And btn.Visible Then Close()
                        End If
                    End If
                Case Keys.F4
                    btn = Me.btnGuardar
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Call Guardar(sender, e)
                    End If
                Case Keys.Enter
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    If Me.ActiveControl.Name = "txtEdicion1" Then Exit Sub
                    Call SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Saves by replacing the stored note entirely: header and lines are deleted and inserted again
    ''' from the form. Stock is handled in two passes. First, every row of DatosAlbaran is undone as
    ''' Stock + Cantidad - Abono. Then every grid row with a reference and a known article is
    ''' applied as Stock - Cantidad + Abono. Example: a stored line of 5 units with stock 20 goes
    ''' back to 25; the grid now holds 7, so stock ends at 18.
    ''' </summary>
    Private Sub Guardar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Datos As DataSet
        Dim Precio As String
        Dim Stock As Double
        Dim Cantidad As String
        Dim Abono As String
        Dim Importe As String
        ' Commits a cell still being edited, so its value and the lookups that CellEndEdit
        ' performs are in the grid before it is read.
        dgConceptos.EndEdit()
        ' The operario code must exist in Operarios. Otherwise nothing is written and focus
        ' returns to the code box.
        ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(txtNProveedor.Text, "'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un operario para el albarán", vbExclamation)
            txtNProveedor.Focus()
            Exit Sub
        End If
        ' The code shown was chosen in Nuevo and may already be stored by the time of saving. In
        ' that case a new note gets a fresh code.
        If NuevoAlbaran = True Then
            ConsultaSQL("SELECT * FROM AlbaranesInternos WHERE NAlbaran='" & Replace(lbNAlbaran.Text, "'", "''") & "'", Datos)

            If Datos.Tables(0).Rows.Count > 0 Then
                lbNAlbaran.Text = AsignarCodigoAlbaran()
            End If
        End If
        Dim CantidadAboAnt As Double
        ' Header and lines are removed first, so the inserts below rewrite the note the same way
        ' whether it is new or existing.
        EjecutaSQL("DELETE FROM AlbaranesInternos WHERE NAlbaran='" & Replace(lbNAlbaran.Text, "'", "''") & "'")
        EjecutaSQL("DELETE FROM DetalleAlbaranInterno WHERE NAlbaran='" & Replace(lbNAlbaran.Text, "'", "''") & "'")
        EjecutaSQL("INSERT INTO AlbaranesInternos (NAlbaran,Fecha,Noperario,Valorado,Observaciones) " & _
                   "VALUES ('" & Replace(lbNAlbaran.Text, "'", "''") & "'," & "'" & dpFecha.Value & "','" & Replace(txtNProveedor.Text, "'", "''") & "'," & "'" & IIf(chValorado.Checked, "True", "False") & "'," & "'" & Replace(txtObservaciones.Text, "'", "''") & "')")
        Dim CantidadLin As Double
        Dim Articulo As String
        ' Undo pass over the lines as they were loaded. Amounts written to SQL have their decimal
        ' comma replaced by a dot.
        For Each Fila As DataRow In DatosAlbaran.Tables(0).Rows
            CantidadLin = ExtraeCampo(Fila("Cantidad"), 0)
            CantidadAboAnt = ExtraeCampo(Fila("Abono"), 0)
            Articulo = ExtraeCampo(Fila("NArticulo"), "")
            ConsultaSQL("SELECT * FROM ArticulosInternos WHERE NArticulo='" & Replace(Articulo, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then Stock = ExtraeCampo(Datos.Tables(0).Rows(0)("Stock"), 0)
            EjecutaSQL("UPDATE ArticulosInternos SET Stock='" & Replace(Stock + CantidadLin - CantidadAboAnt, ",", ".") & "' WHERE NArticulo='" & Replace(Articulo, "'", "''") & "'")
        Next
        ' Insert pass. The grid's placeholder new row is skipped, and any non-numeric Cantidad,
        ' Abono, Precio or Importe cell is stored as SQL NULL instead of a quoted value.
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                If Not IsNumeric(Fila.Cells(cCantidad.Name).Value) Then
                    Cantidad = "NULL"
                Else
                    Cantidad = "'" & Replace(Fila.Cells(cCantidad.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Fila.Cells(cAbono.Name).Value) Then
                    Abono = "NULL"
                Else
                    Abono = "'" & Replace(Fila.Cells(cAbono.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Fila.Cells(cPrecio.Name).Value) Then
                    Precio = "NULL"
                Else
                    Precio = "'" & Replace(Fila.Cells(cPrecio.Name).Value, ",", ".") & "'"
                End If

                If Not IsNumeric(Fila.Cells(cImporte.Name).Value) Then
                    Importe = "NULL"
                Else
                    Importe = "'" & Replace(Fila.Cells(cImporte.Name).Value, ",", ".") & "'"
                End If
                ' Linea is the grid position plus one, so the ORDER BY Linea in CargarAlbaran
                ' reproduces the grid order at save time.
                EjecutaSQL("INSERT INTO DetalleAlbaranInterno (NAlbaran,Linea,NArticulo,Cantidad,Abono,Referencia,Concepto,Precio,Importe,IncluirResumen) " & _
                           "VALUES ('" & Replace(lbNAlbaran.Text, "'", "''") & "'," & "'" & CStr(Fila.Index + 1) & "','" & Replace(Convert.ToString(Fila.Cells(cNArticulo.Name).Value), "'", "''") & "'," & "" & Cantidad & "," & "" & Abono & "," & "'" & Replace(Convert.ToString(Fila.Cells(cReferencia.Name).Value), "'", "''") & "'," & "'" & Replace(Convert.ToString(Fila.Cells(cConcepto.Name).Value), "'", "''") & "'," & "" & Precio & "," & "" & Importe & ",'" & IIf(Fila.Cells(cIncluir.Name).Value = True, "True", "False") & "')")
                ConsultaSQL("SELECT * FROM ArticulosInternos WHERE NArticulo='" & Replace(Convert.ToString(Fila.Cells(cNArticulo.Name).Value), "'", "''") & "'", Datos)
                If Datos.Tables(0).Rows.Count > 0 Then
                    Stock = ExtraeCampo(Datos.Tables(0).Rows(0)("Stock"), 0)
                    ' The same cells are read again as numbers through TextoNumerico to compute
                    ' the new stock.
                    Cantidad = CDbl(TextoNumerico(CStr(Fila.Cells(cCantidad.Name).Value), "0"))
                    Abono = CDbl(TextoNumerico(CStr(Fila.Cells(cAbono.Name).Value), "0"))
                    ' Only lines with a reference move stock; lines without one are saved but
                    ' leave ArticulosInternos untouched.
                    If Fila.Cells(cReferencia.Name).Value <> "" Then
                        EjecutaSQL("UPDATE ArticulosInternos SET Stock='" & Replace(Stock - Cantidad + Abono, ",", ".") & "' WHERE NArticulo='" & Replace(Convert.ToString(Fila.Cells(cNArticulo.Name).Value), "'", "''") & "'")
                    End If
                End If
            End If
        Next
        ' Leaves edit mode and reloads from the database, which also refreshes DatosAlbaran for
        ' the next save.
        NAlbaran = lbNAlbaran.Text
        Habilitar(False)
        Bloquear(False)
        CargarAlbaran()
    End Sub
    ''' <summary>
    ''' Resolves the typed operario code against active operarios (Baja 0 or NULL) with LIKE
    ''' '%code', so it matches any code ending in the typed text. The first returned row replaces
    ''' the typed code and fills the name. With no match, both are cleared and focus goes back; an
    ''' empty box does nothing.
    ''' </summary>
    Private Sub CargarDatosOperario()
        Dim Datos As DataSet
        If txtNProveedor.Text <> "" Then
            ConsultaSQL("SELECT Noperario as Codigo, OPerarios.Nombre FROM OPerarios" & _
                               " WHERE (Baja=0 OR Baja IS NULL) AND NOperario LIKE '%" & Replace(Trim(txtNProveedor.Text), "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                txtNProveedor.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Codigo"), "")
                lbProveedor.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "")
            Else
                txtNProveedor.Text = ""
                lbProveedor.Text = ""
                txtNProveedor.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enters edit mode on the loaded note. Setting NuevoAlbaran to False makes Guardar skip the
    ''' check for a stored duplicate code.
    ''' </summary>
    Public Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)
        Editar = False
        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        NuevoAlbaran = False
    End Sub

    ''' <summary>
    ''' After confirmation, reloads the stored note and returns to view mode. A new note that was
    ''' never saved reloads as empty, so Modificar stays disabled for it.
    ''' </summary>
    Private Sub Cancelar()
        If MsgBox("¿Desea descartar los cambios realizados en el albarán?", _
            MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
            Limpiar()
            Habilitar(False)
            Bloquear(False)
            CargarAlbaran()
            If NuevoAlbaran Then
                btnModificar.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every resize and keeps the title-bar control box hidden.
    ''' </summary>
    Private Sub frmDetalleAlbaran_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Starts in view mode on the note named by NAlbaran. Valorado is checked first and then
    ''' replaced by the stored value when a header is found.
    ''' </summary>
    Private Sub frmDetalleAlbaran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFoco.Focus()
        chValorado.Checked = True
        CargarAlbaran()
        Bloquear(False)
        Habilitar(False)
        If Facturado Then btnModificar.Enabled = False
        ' No code was given, so a new note starts at once with the operario passed in NProveedor.
        If NAlbaran = "" Then
            Nuevo()
            txtNProveedor.Text = NProveedor
            CargarDatosOperario()

        End If
        If Archivado Then
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Limpiar runs before the code is assigned because it clears lbNAlbaran. NAlbaran then takes
    ''' the new code, so a later Cancelar reloads that unsaved code and finds nothing.
    ''' </summary>
    Private Sub Nuevo()
        Habilitar(True)
        Bloquear(True)
        NuevoAlbaran = True
        dpFecha.Value = Now.Date
        lbTotalMateriales.Text = "0,00"
        NAlbaran = ""
        Limpiar()
        lbNAlbaran.Text = AsignarCodigoAlbaran()


        NAlbaran = lbNAlbaran.Text
        txtNProveedor.Focus()
    End Sub
    Private Sub Limpiar()

        txtNProveedor.Text = ""
        lbProveedor.Text = ""
        lbNAlbaran.Text = ""
        dpFecha.Value = Now.Date
        txtObservaciones.Text = ""
        dgConceptos.Rows.Clear()
        CargarAlbaran()
    End Sub
    ''' <summary>
    ''' A code is the two characters from Mid(Year, 3, 4), which for a four-digit year are its last
    ''' two, followed by a four-digit counter. The highest stored code with that prefix sets the
    ''' counter: if it ends in "0041", Mid from position 3 yields "0041", and 41 + 1 formats as
    ''' "0042". With no code for that prefix, the counter starts at 0001.
    ''' </summary>
    Private Function AsignarCodigoAlbaran() As String
        Dim Datos As DataSet
        ConsultaSQL("SELECT MAX(NAlbaran) as Maximo FROM AlbaranesINternos" & _
                    " WHERE NAlbaran LIKE '" & Mid(Year(Date.Now), 3, 4) & "%'", Datos)

        If ExtraeCampo(Datos.Tables(0).Rows(0)(0), "") = "" Then Return Mid(Year(Date.Now), 3, 4) & "0001" Else Return Mid(Year(Date.Now), 3, 4) & Format(CDbl(Mid(ExtraeCampo(Datos.Tables(0).Rows(0)(0), ""), 3, 4)) + 1, "0000")
    End Function
    ''' <summary>
    ''' Switches the editable parts of the form; GroupBox2 stays enabled in both modes.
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
    ''' True means edit mode, with only Guardar and Cancelar enabled; False means view mode, with
    ''' Nuevo, Modificar and Cerrar enabled. The Escape shortcut reads Cancelar's state to choose
    ''' between cancelling and closing.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' Fills the grid and header from the database for NAlbaran. Lines come through a LEFT JOIN, so
    ''' a line whose article no longer exists still loads, without colour or tooltip. The header
    ''' uses an INNER JOIN with Operarios, so a header whose operario is missing leaves the header
    ''' controls as they were.
    ''' </summary>
    Private Sub CargarAlbaran()

        Dim Datos As New DataSet
        ConsultaSQL("SELECT DetalleAlbaranInterno.*,ArticulosInternos.AExtinguir as AExtinguir,ArticulosInternos.Nombre as NombreArt,ArticulosInternos.NArticulo as NArticuloArt," & _
                    "ArticulosInternos.StockMinimo,ArticulosInternos.Stock,ArticulosInternos.PRecio " & _
                    "FROM DetalleAlbaranInterno LEFT OUTER JOIN ArticulosInternos ON DetalleAlbaranInterno.NArticulo=ArticulosInternos.NArticulo WHERE DetalleAlbaranInterno.NAlbaran='" & Replace(Convert.ToString(NAlbaran), "'", "''") & "' ORDER BY DetalleAlbaranInterno.Linea", DatosAlbaran)

        Dim nuevaFila As Integer
        dgConceptos.Rows.Clear()
        For Each fila As DataRow In DatosAlbaran.Tables(0).Rows
            nuevaFila = dgConceptos.Rows.Add()
            dgConceptos.Rows(nuevaFila).Cells(cReferencia.Name).Value = ExtraeCampo(fila("Referencia"), "")
            dgConceptos.Rows(nuevaFila).Cells(cNArticulo.Name).Value = ExtraeCampo(fila("NArticulo"), "")
            dgConceptos.Rows(nuevaFila).Cells(cConcepto.Name).Value = ExtraeCampo(fila("Concepto"), "")
            dgConceptos.Rows(nuevaFila).Cells(cCantidad.Name).Value = ExtraeCampo(fila("Cantidad"), "")
            dgConceptos.Rows(nuevaFila).Cells(cAbono.Name).Value = ExtraeCampo(fila("Abono"), "")
            ' Price is shown with four decimals and amount with two; NULL columns become empty
            ' cells.
            dgConceptos.Rows(nuevaFila).Cells(cPrecio.Name).Value = IIf(IsDBNull(fila("Precio")), "", Format(ExtraeCampo(fila("Precio"), ""), "0.0000"))
            dgConceptos.Rows(nuevaFila).Cells(cImporte.Name).Value = IIf(IsDBNull(fila("Importe")), "", Format(ExtraeCampo(fila("Importe"), ""), "0.00"))
            dgConceptos.Rows(nuevaFila).Cells(cIncluir.Name).Value = ExtraeCampo(fila("IncluirResumen"), False)
            ' The line whose reference equals the form's Referencia field is shaded and scrolled
            ' into view; an empty reference never matches.
            If ExtraeCampo(fila("Referencia"), "") = Referencia And ExtraeCampo(fila("Referencia"), "") <> "" Then
                dgConceptos.Rows(nuevaFila).DefaultCellStyle.BackColor = Color.LightSeaGreen
                dgConceptos.FirstDisplayedScrollingRowIndex = nuevaFila
            End If
            ' Articles flagged AExtinguir have the whole row drawn in red.
            If ExtraeCampo(fila("AExtinguir"), False) Then dgConceptos.Rows(nuevaFila).DefaultCellStyle.ForeColor = Color.Red
            ' Builds the tooltip for the reference and concept cells. Inside this block, the local
            ' Referencia hides the form field of the same name.
            If ExtraeCampo(fila("NombreArt"), "") <> "" Then
                Dim Nombre As String = ExtraeCampo(fila("NombreArt"), "")
                Dim Referencia As String = ExtraeCampo(fila("Referencia"), "")
                Dim Precio As Double = Format(ExtraeCampo(fila("Precio"), ""), "0.0000")
                Dim StockMinimo As Double = ExtraeCampo(fila("StockMinimo"), 0)
                Dim Stock As Double = ExtraeCampo(fila("Stock"), 0)
                Dim Mensaje As String = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "Precio: " & Format(Precio, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                dgConceptos.Item(cReferencia.Name, nuevaFila).ToolTipText = Mensaje
                dgConceptos.Item(cConcepto.Name, nuevaFila).ToolTipText = Mensaje
            End If
        Next

        ConsultaSQL("SELECT AlbaranesInternos.*,Operarios.Nombre as Operario FROM AlbaranesInternos INNER JOIN Operarios ON AlbaranesInternos.NOperario=Operarios.NOperario WHERE NAlbaran='" & Replace(Convert.ToString(NAlbaran), "'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            Bloqueo = True
            lbNAlbaran.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NAlbaran"), "")
            txtNProveedor.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NOperario"), "")
            lbProveedor.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Operario"), "")
            dpFecha.Value = ExtraeCampo(Datos.Tables(0).Rows(0)("Fecha"), "")
            txtObservaciones.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Observaciones"), "")
            chValorado.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("Valorado"), True)
            Bloqueo = False
        End If
        ' The total is recomputed from the grid's Importe cells instead of being read from the
        ' database.
        CalcularTotalMateriales()
    End Sub

    ''' <summary>
    ''' The search dialog returns a code and a name, which CargarDatosOperario then checks against
    ''' active operarios.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = TipoBuscador.BuscadorOperarios
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            txtNProveedor.Text = dlg.Codigo
            lbProveedor.Text = dlg.Nombre
            CargarDatosOperario()
        End If
    End Sub

    ''' <summary>
    ''' Importe = (Cantidad - Abono) × Precio, each read through TextoNumerico. For example, 10
    ''' units with 2 returned at a price of 1.5 give 12.00.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer)
        Dim Cantidad As Double = TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value), "0")
        Dim abono As Double = TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cAbono.Name).Value), "0")
        Dim Precio As Double = TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value), "0")
        Dim Importe As Double = (Cantidad - abono) * Precio
        dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(Importe, "0.00")
    End Sub

    ''' <summary>
    ''' Sums the Importe column over every grid row, the placeholder new row included.
    ''' </summary>
    Private Sub CalcularTotalMateriales()
        Dim Fila As DataGridViewRow = New DataGridViewRow
        Dim Total As Double = 0
        For Each Fila In dgConceptos.Rows

            Total += TextoNumerico(CStr(Fila.Cells(cImporte.Name).Value), "0")
        Next
        lbTotalMateriales.Text = Format(Total, "#,##0.00")
    End Sub
    ''' <summary>
    ''' If no article matches, the function reaches its end without a Return and yields 0.
    ''' </summary>
    Private Function ExtraerPrecio(ByVal NArticulo As String) As Double
        Dim Datos As New DataSet
        ConsultaSQL("SELECT * FROM ArticulosInternos WHERE NArticulo='" & Replace(Convert.ToString(NArticulo), "'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then Return ExtraeCampo(Datos.Tables(0).Rows(0)("Precio"), 0)
    End Function


    ''' <summary>
    ''' Adds the chosen article as a line: in front of the selected row when exactly one row is
    ''' selected, otherwise at the end.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos1.Click
        Dim dlg As New dlgBuscador
        Dim Datos As New DataSet
        dgConceptos.EndEdit()
        dlg.TipoBuscador = TipoBuscador.BuscadorArticulosInternos
        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            ConsultaSQL("SELECT * FROM ArticulosInternos WHERE NArticulo='" & Replace(Convert.ToString(dlg.Codigo), "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                Dim Fila As Integer = dgConceptos.Rows.Add

                ' Example: five rows plus the placeholder, with row 2 selected. Add returns 5;
                ' InsertCopy puts a row at 2, the added row moves to 6 and is removed, and the
                ' selected row is now 3, so Fila becomes 2, the inserted row.
                If dgConceptos.SelectedRows.Count = 1 Then
                    dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
                    dgConceptos.Rows.RemoveAt(Fila + 1)
                    Fila = dgConceptos.SelectedRows(0).Index - 1
                End If
                dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("Referencia"), "")
                dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("NArticulo"), "")
                dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "")
                ' Cantidad and Abono start empty and Importe at zero; the amount is computed only
                ' once a reference or concept edit ends.
                dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("Precio"), 0), "0.0000")
                dgConceptos.Rows(Fila).Cells(cAbono.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = "0,00"
                ' Articles flagged AExtinguir get red reference and concept cells; all others are
                ' set to black explicitly.
                If ExtraeCampo(Datos.Tables(0).Rows(0)("AExtinguir"), False) Then
                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).Style.ForeColor = Color.Red
                    dgConceptos.Rows(Fila).Cells(cConcepto.Name).Style.ForeColor = Color.Red
                Else
                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).Style.ForeColor = Color.Black
                    dgConceptos.Rows(Fila).Cells(cConcepto.Name).Style.ForeColor = Color.Black
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts an empty line in front of the selected row with the same add, copy and remove
    ''' sequence as the article search. Without exactly one selected row, the line stays at the end.
    ''' </summary>
    Private Sub btnAñadirLinea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirLinea1.Click
        Dim Fila As Integer = dgConceptos.Rows.Add
        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(Fila + 1)
        End If
    End Sub


    ''' <summary>
    ''' Removes selected rows one at a time. The placeholder new row cannot be removed, so it is
    ''' deselected instead; otherwise the loop would never end.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea1.Click
        If dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If

        While dgConceptos.SelectedRows.Count > 0
            If Not dgConceptos.SelectedRows(0).IsNewRow Then
                dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
            Else
                dgConceptos.SelectedRows(0).Selected = False
            End If
        End While
        CalcularTotalMateriales()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlg As New dlgDatosEmpresa
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Enter on an empty code opens the operario search; with text present, the code is resolved
    ''' directly.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNProveedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNProveedor.Text = "" Then
                Dim Dlg As New dlgBuscador
                Dlg.Owner = Me
                Dlg.TipoBuscador = TipoBuscador.BuscadorOperarios
                Dlg.ShowDialog()
                If Dlg.Codigo <> "" Then
                    txtNProveedor.Text = Dlg.Codigo
                    lbProveedor.Text = Dlg.Nombre
                    CargarDatosOperario()
                End If
            Else
                CargarDatosOperario()
            End If

        End If

    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNProveedor.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtAlbaranProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick
    End Sub

    ''' <summary>
    ''' Completes a line when its reference or concept edit ends, by filling the remaining cells
    ''' from ArticulosInternos.
    ''' </summary>
    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        Dim dtDatos As DataSet
        Dim Precio As Double

        ' The grid reuses its editing control between cells, and EditingControlShowing adds a
        ' TextChanged handler on each edit. Both handlers are removed here so they do not stack.
        If Not TextodgConceptos Is Nothing Then
            RemoveHandler TextodgConceptos.TextChanged, AddressOf Me.TextodgTextoConceptos_TextChanged
            RemoveHandler TextodgConceptos.TextChanged, AddressOf Me.TextodgNumeroConceptos_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgConceptos.Rows(e.RowIndex).IsNewRow Then EdicionFilaNueva = e : Exit Sub
        ' A reference is looked up by exact match. The first article found fills article number,
        ' concept, price, colour and tooltip; an unknown reference leaves the other cells
        ' untouched.
        Select Case e.ColumnIndex
            Case dgConceptos.Columns(cReferencia.Name).Index
                dtDatos = New DataSet
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM ArticulosInternos WHERE Referencia='" & Replace(Convert.ToString(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", dtDatos)
                    If dtDatos.Tables(0).Rows.Count > 0 Then
                        dgConceptos.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(dtDatos.Tables(0).Rows(0)("NArticulo"), "")
                        dgConceptos.Item(cConcepto.Name, e.RowIndex).Value = ExtraeCampo(dtDatos.Tables(0).Rows(0)("Nombre"), "")
                        dgConceptos.Item(cPrecio.Name, e.RowIndex).Value = Format(ExtraeCampo(dtDatos.Tables(0).Rows(0)("Precio"), 0), "0.0000")
                        If ExtraeCampo(dtDatos.Tables(0).Rows(0)("AExtinguir"), False) Then
                            dgConceptos.Item(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgConceptos.Item(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            dgConceptos.Item(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgConceptos.Item(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If
                        Dim Nombre As String = ExtraeCampo(dtDatos.Tables(0).Rows(0)("Nombre"), "")
                        Dim Referencia As String = ExtraeCampo(dtDatos.Tables(0).Rows(0)("Referencia"), "")
                        Precio = Format(ExtraeCampo(dtDatos.Tables(0).Rows(0)("Precio"), ""), "0.0000")

                        Dim StockMinimo As Double = ExtraeCampo(dtDatos.Tables(0).Rows(0)("StockMinimo"), 0)
                        Dim Stock As Double = ExtraeCampo(dtDatos.Tables(0).Rows(0)("Stock"), 0)
                        Dim Mensaje As String = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "Precio: " & Format(Precio, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                        dgConceptos.Item(cReferencia.Name, e.RowIndex).ToolTipText = Mensaje
                        dgConceptos.Item(cConcepto.Name, e.RowIndex).ToolTipText = Mensaje

                    End If

                End If


            ' A concept is matched with LIKE but no wildcards are added, so it finds an exact name
            ' unless the text itself contains % or _. The first match replaces the cell with the
            ' stored name and fills the other cells.
            Case dgConceptos.Columns(cConcepto.Name).Index
                dtDatos = New DataSet
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM ArticulosInternos WHERE Nombre like '" & Replace(Convert.ToString(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", dtDatos)
                    If dtDatos.Tables(0).Rows.Count > 0 Then
                        dgConceptos.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(dtDatos.Tables(0).Rows(0)("NArticulo"), "")
                        dgConceptos.Item(cReferencia.Name, e.RowIndex).Value = ExtraeCampo(dtDatos.Tables(0).Rows(0)("Referencia"), "")
                        dgConceptos.Item(cConcepto.Name, e.RowIndex).Value = ExtraeCampo(dtDatos.Tables(0).Rows(0)("Nombre"), "")
                        dgConceptos.Item(cPrecio.Name, e.RowIndex).Value = Format(ExtraeCampo(dtDatos.Tables(0).Rows(0)("Precio"), 0), "0.0000")
                        If ExtraeCampo(dtDatos.Tables(0).Rows(0)("AExtinguir"), False) Then
                            dgConceptos.Item(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgConceptos.Item(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            dgConceptos.Item(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgConceptos.Item(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If
                        Dim Nombre As String = ExtraeCampo(dtDatos.Tables(0).Rows(0)("Nombre"), "")
                        Dim Referencia As String = ExtraeCampo(dtDatos.Tables(0).Rows(0)("Referencia"), "")
                        Precio = Format(ExtraeCampo(dtDatos.Tables(0).Rows(0)("Precio"), ""), "0.0000")

                        Dim StockMinimo As Double = ExtraeCampo(dtDatos.Tables(0).Rows(0)("StockMinimo"), 0)
                        Dim Stock As Double = ExtraeCampo(dtDatos.Tables(0).Rows(0)("Stock"), 0)
                        Dim Mensaje As String = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "Precio: " & Format(Precio, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                        dgConceptos.Item(cReferencia.Name, e.RowIndex).ToolTipText = Mensaje
                        dgConceptos.Item(cConcepto.Name, e.RowIndex).ToolTipText = Mensaje
                    End If
                End If
        End Select
        ' Amount and total are recomputed for any row that has a reference or a concept, even when
        ' the lookup found nothing.
        If dgConceptos.Item(cReferencia.Name, e.RowIndex).Value <> "" Or dgConceptos.Item(cConcepto.Name, e.RowIndex).Value <> "" Then
            CalcularImporteFila(e.RowIndex)
            CalcularTotalMateriales()

        End If

    End Sub


    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNueva As DataGridViewCellEventArgs

    ''' <summary>
    ''' Replays the edit saved by CellEndEdit once the row is real. The field is cleared first so
    ''' the replay runs only once.
    ''' </summary>
    Private Sub dgConceptos_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgConceptos.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNueva
        EdicionFilaNueva = Nothing
        If Editada IsNot Nothing Then dgConceptos_CellEndEdit(sender, Editada)
    End Sub

    ''' <summary>
    ''' Editing control of the current cell, kept so CellEndEdit can detach the handler added to it.
    ''' </summary>
    Dim TextodgConceptos As System.Windows.Forms.DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Sets up the editor when a cell edit starts, based on the column of the first selected cell.
    ''' Reference and concept cells get suggestion lists read fresh from ArticulosInternos on each
    ''' edit, plus the text handler. All other columns get no suggestions and the numeric handler.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        If dgConceptos.SelectedCells.Count > 0 Then
            Dim Datos As DataSet
            Dim Fila As DataRow
            Dim Autocompletar As AutoCompleteStringCollection
            Select Case dgConceptos.Columns(dgConceptos.SelectedCells(0).ColumnIndex).Name
                Case cReferencia.Name, cConcepto.Name
                    TextodgConceptos = CType(e.Control, DataGridViewTextBoxEditingControl)
                    Datos = New DataSet
                    Select Case dgConceptos.Columns(dgConceptos.SelectedCells(0).ColumnIndex).Name
                        Case cReferencia.Name
                            TextodgConceptos.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
                            Autocompletar = New AutoCompleteStringCollection()
                            ConsultaSQL("SELECT Referencia FROM ArticulosInternos", Datos)
                            For Each Fila In Datos.Tables(0).Rows
                                Autocompletar.Add(Fila("Referencia"))
                            Next
                            TextodgConceptos.AutoCompleteCustomSource = Autocompletar
                        Case cConcepto.Name
                            TextodgConceptos.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
                            Dim arregloDeConceptos As AutoCompleteStringCollection
                            arregloDeConceptos = New AutoCompleteStringCollection()
                            ConsultaSQL("SELECT * FROM ArticulosInternos", Datos)
                            For Each Fila In Datos.Tables(0).Rows
                                arregloDeConceptos.Add(Fila("Nombre"))
                            Next
                            TextodgConceptos.AutoCompleteCustomSource = arregloDeConceptos
                        Case Else
                            TextodgConceptos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
                    End Select

                    AddHandler TextodgConceptos.TextChanged, AddressOf Me.TextodgTextoConceptos_TextChanged
                Case Else
                    TextodgConceptos = CType(e.Control, DataGridViewTextBoxEditingControl)
                    TextodgConceptos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
                    AddHandler TextodgConceptos.TextChanged, AddressOf Me.TextodgNumeroConceptos_TextChanged
            End Select
        End If
    End Sub
    Private Sub TextodgNumeroConceptos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    Private Sub TextodgTextoConceptos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Call Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Call Modificar(sender, e)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Call Guardar(sender, e)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call Cancelar()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

    End Sub

    ''' <summary>
    ''' Setting Cancel cancels the operation that failed instead of letting the grid report the bad
    ''' value with its default error handling.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Valorado shows or hides the price and amount columns and Panel2; the values stay in the grid
    ''' and are saved either way.
    ''' </summary>
    Private Sub chValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        If chValorado.Checked Then
            dgConceptos.Columns(cPrecio.Name).Visible = True
            dgConceptos.Columns(cImporte.Name).Visible = True
            Panel2.Visible = True
        Else
            dgConceptos.Columns(cPrecio.Name).Visible = False
            dgConceptos.Columns(cImporte.Name).Visible = False
            Panel2.Visible = False
        End If
    End Sub
End Class
