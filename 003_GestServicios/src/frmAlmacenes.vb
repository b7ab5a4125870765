' Maintains warehouses and their physical layout: a list of almacenes, a grid of pasillos for the
' selected one, a grid of hileras by alturas for the selected pasillo, and the stock lines stored
' at one altura. Selecting an almacén in listaAlmacenes loads TablaPasillos. Clicking a pasillo
' column loads TablaHileras. Clicking a hilera cell reads its EAN from the cell Tag and lists the
' stock there in tabla. Bloquear (browsing) and DesBloquear (editing) switch the form between
' modes, and Modificado decides whether Guardar inserts or updates. Each location EAN is the
' two-character almacén code followed by two-digit pasillo, hilera and altura numbers, later split
' back by position, and copy and paste move stock lines between locations through the filas and
' NUbicacionAnt fields.
Option Explicit On
Imports System.ComponentModel
Public Class frmAlmacenes
    Public Descripcion As String
    Public Codigo As String
    Public Ok As Boolean

    ''' <summary>
    ''' Holds the ListViewItems taken from tabla by btnCopiar so that the paste menu can move them
    ''' to another location.
    ''' </summary>
    Structure ArticulosSel
        Public NArticulo() As ListViewItem
    End Structure
    ''' <summary>
    ''' Set to False by Nuevo and True by Modificar; Guardar reads it to choose between the INSERT
    ''' path, which also creates a default layout, and the UPDATE of the name only.
    ''' </summary>
    Private Modificado As Boolean
    Public Origen As Boolean
    ''' <summary>
    ''' EAN of the location the copied rows came from, set by btnCopiar; paste uses it to refuse
    ''' pasting onto the same place and to know where to delete the moved rows.
    ''' </summary>
    Public NUbicacionAnt As String
    ''' <summary>
    ''' Copy buffer filled by btnCopiar and consumed by the paste menu, which afterwards resizes it
    ''' to a single empty slot.
    ''' </summary>
    Public filas As ArticulosSel

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmAlmacenes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts mirror the toolbar: each key acts only when its button is both enabled
    ''' and visible, so the mode set by Bloquear or DesBloquear also governs the keys. Any
    ''' combination with Shift held is ignored entirely.
    ''' </summary>
    Private Sub frmAlmacenes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim btnToolBar As ToolStripButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case 113  'F2
                    btnToolBar = btnNuevo
                    If Not btnToolBar Is Nothing Then If btnToolBar.Enabled And btnToolBar.Visible Then Nuevo()
                Case 114  'F3
                    btnToolBar = btnModificar
                    If Not btnToolBar Is Nothing Then If btnToolBar.Enabled And btnToolBar.Visible Then Modificar()
                ' ESC cancels an edit in progress, since btnCancelar is enabled only between
                ' DesBloquear and Bloquear; otherwise it closes the form with Ok left False.
                Case 27 'ESC
                    If btnCancelar.Enabled Then 'Cancelar es prioritario
                        btnToolBar = btnCancelar
                        If Not btnToolBar Is Nothing Then If btnToolBar.Enabled And btnToolBar.Visible Then _
                        Cancelar(sender, e)
                    Else
                        btnToolBar = btnCerrar
                        If Not btnToolBar Is Nothing Then
                            If btnToolBar.Enabled And btnToolBar.Visible Then
                                Me.Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case 115  'F4
                    btnToolBar = btnGuardar
                    If Not btnToolBar Is Nothing Then If btnToolBar.Enabled And btnToolBar.Visible Then Guardar()
                Case 116  'F5
                    btnToolBar = btnEliminar
                    If Not btnToolBar Is Nothing Then If btnToolBar.Enabled And btnToolBar.Visible Then Eliminar()
                Case 117  'F6
                    btnToolBar = btnBuscar
                    If Not btnToolBar Is Nothing Then If btnToolBar.Enabled And btnToolBar.Visible Then Buscar()
                Case 13 'Enter
                    ' Enter is left alone in txtObservaciones and forwarded through SendEnter for
                    ' every other control.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The order matters: the configuration may hide panels before browse mode is applied, Ok
    ''' starts False, and only then is the warehouse list filled.
    ''' </summary>
    Private Sub frmAlmacenes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaConfiguracion()
        Bloquear()
        Ok = False
        GeneraTabla()
    End Sub
    Private Sub CargaConfiguracion()
        ' When ModuloAlmacenes is off, the two panels, the label and the second toolbar are
        ' hidden; the rest of the form stays in use.
        If ModuloAlmacenes = False Then
            Me.Panel1.Visible = False
            Me.Panel3.Visible = False
            Me.Label1.Visible = False
            Me.ToolStrip2.Visible = False
        End If
    End Sub


    Private Sub frmAlmacenes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Reapplied after every resize, so the window does not show its control box and closing
        ' goes through btnCerrar or ESC.
        Me.ControlBox = False
    End Sub
   
    Private Sub Buscar()
    End Sub

    ''' <summary>
    ''' Enters insert mode. When VersionDemostrativa is set, a new almacén can be started only while
    ''' Almacenes has no rows. Limpiar runs after DesBloquear and before the code is assigned, so
    ''' the suggested code is the only value left in the fields.
    ''' </summary>
    Private Sub Nuevo()
        If VersionDemostrativa Then
            Dim Data As New DataSet
            ConsultaSQL("Select Count(*) From Almacenes", Data)
            If Data.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(Data.Tables(0).Rows(0).Item(0), 0) >= 1 Then
                    MsgBox("En la versión demo no es posible crear mas de un almacén.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If
        Me.Modificado = False
        DesBloquear()
        Me.txtCodigo.Enabled = True
        ' DesBloquear turns Eliminar on, so it is switched off again for insert mode.
        btnEliminar.Enabled = False
        Me.txtDescripcion.Focus()
        Limpiar()
        Me.txtCodigo.Text = AsignarCodigo()
    End Sub
    ''' <summary>
    ''' Proposes the next code as MAX(NAlmacen)+1 formatted to two digits. For example, with codes
    ''' up to 07 the query gives 8, shown as "08"; with no rows MAX is NULL and "01" is used. A
    ''' result of 100 or more formats to three digits, which Guardar then rejects by its
    ''' two-character rule.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim DatosCod As DataSet
        AsignarCodigo = ""
        ConsultaSQL("SELECT MAX(NAlmacen)+1 FROM Almacenes", DatosCod)
        For Each Fila As DataRow In DatosCod.Tables(0).Rows
            If IsDBNull(Fila.Item(0)) Then
                AsignarCodigo = "01"
            Else
                AsignarCodigo = Format(ExtraeCampo(Fila.Item(0), "01"), "00")
            End If
        Next
    End Function
    ''' <summary>
    ''' Enters edit mode for the loaded almacén. The code box is locked because Guardar uses
    ''' txtCodigo as the key of the UPDATE, and the whole name is selected so that typing replaces
    ''' it.
    ''' </summary>
    Private Sub Modificar()
        Me.Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        Me.txtCodigo.Enabled = False
        Me.txtDescripcion.Focus()
        Me.txtDescripcion.SelectionStart = 0
        Me.txtDescripcion.SelectionLength = Len(Me.txtDescripcion.Text)
    End Sub
    ''' <summary>
    ''' Validates and saves. The checks run in order: the code must be exactly 2 characters, the
    ''' name must not be empty, and no other almacén may have that name; the NAlmacen&lt;&gt;
    ''' condition lets an update keep its own name. Any failed check shows a message and returns
    ''' with the form still in edit mode.
    ''' </summary>
    Private Sub Guardar()
        If Not Len(Me.txtCodigo.Text) = 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(Me.txtCodigo)
            Exit Sub
        End If
        If Me.txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre del almacén", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(Me.txtDescripcion)
            Exit Sub
        Else
            'Comprobar que no existe un almacén con el mismo nombre
            Dim Data As DataSet
            ConsultaSQL("SELECT Nombre FROM Almacenes WHERE Nombre='" & Replace(Me.txtDescripcion.Text, "'", "''") _
                        & "' AND NAlmacen<>'" & TextoSQL(Me.txtCodigo.Text) & "'", Data)
            If Data.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe un almacén con el mismo nombre", MsgBoxStyle.Information)
                ModuloComun.SetFocus2(Me.txtDescripcion)
                Exit Sub
            Else
                ' Insert path: the code is checked again because the box is editable in insert
                ' mode and may repeat an existing almacén.
                If Not Me.Modificado Then
                    ConsultaSQL("SELECT NAlmacen FROM Almacenes WHERE NAlmacen='" & TextoSQL(Me.txtCodigo.Text) & "'", Data)
                    If Data.Tables(0).Rows.Count <= 0 Then
                        ' A new almacén is created with pasillo 1, hilera 1 and altura 1 already
                        ' present, so it starts with a usable location. The first altura's EAN
                        ' follows the usual pattern: code "03" gives "03010101".
                        EjecutaSQL("INSERT INTO Almacenes (NAlmacen,Nombre) VALUES ('" & TextoSQL(Me.txtCodigo.Text) & "','" & _
                                Replace(Me.txtDescripcion.Text, "'", "''") & "')")
                        'Añadir automaticamente un pasillo
                        EjecutaSQL("Insert into Pasillos (NAlmacen,NPasillo) values ('" & TextoSQL(Me.txtCodigo.Text) & _
                                   "','1')")
                        'Añadir automaticamente una hilera 
                        EjecutaSQL("Insert into Hileras (NAlmacen,NPasillo,Hilera) values ('" & TextoSQL(Me.txtCodigo.Text) & _
                                   "','1','1')")
                        'Añadir automaticamente la primera altura 
                        EjecutaSQL("Insert into Alturas (NAlmacen,NPasillo,Hilera,Altura,Activo,EAN) values ('" & _
                                   TextoSQL(Me.txtCodigo.Text) & "','1','1','1','True','" & TextoSQL(Me.txtCodigo.Text) & "010101')")

                    Else
                        MsgBox("Ya existe este código de almacén.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                Else
                    ' Update path: only Nombre changes, and the row must still exist or the save
                    ' is refused.
                    ConsultaSQL("SELECT NAlmacen FROM Almacenes WHERE NAlmacen='" & TextoSQL(Me.txtCodigo.Text) & "'", Data)
                    If Data.Tables(0).Rows.Count > 0 Then
                        EjecutaSQL("UPDATE Almacenes SET " & _
                                    " Nombre='" & Replace(Me.txtDescripcion.Text, "'", "''") & "'" & _
                                    " WHERE NAlmacen='" & TextoSQL(Me.txtCodigo.Text) & "'")
                    Else
                        MsgBox("No existe el almacén a modificar en la base de datos", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
                ' Only a successful save returns to browse mode, clears the fields and reloads the
                ' list.
                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns to browse mode and reloads the fields from the current list selection, discarding
    ''' any typed changes; with nothing selected, the pasillo and hilera grids are cleared instead.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        listaAlmacenes_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Deletes after two confirmations. Rows are removed from Almacenes, Pasillos, Alturas, Hileras
    ''' and StockUbicacion for that code, so the stock placed in its locations goes too, as the
    ''' second prompt warns.
    ''' </summary>
    Private Sub Eliminar()
        Dim res As Object
        res = MsgBox("¿Desea eliminar el almacén '" & Me.txtCodigo.Text & "'?", _
        MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical)
        If res = MsgBoxResult.Yes Then
            res = MsgBox("Si elimina el almacén se borrará el stock de este,¿Esta seguro?", _
            MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical)
            If res = MsgBoxResult.No Then Exit Sub
            EjecutaSQL("DELETE Almacenes" & _
                " WHERE NAlmacen='" & TextoSQL(Me.txtCodigo.Text) & "'")
            EjecutaSQL("Delete Pasillos Where NAlmacen='" & TextoSQL(Me.txtCodigo.Text) & "'")
            EjecutaSQL("Delete Alturas Where NAlmacen='" & TextoSQL(Me.txtCodigo.Text) & "'")
            EjecutaSQL("Delete Hileras Where NAlmacen='" & TextoSQL(Me.txtCodigo.Text) & "'")
            EjecutaSQL("Delete StockUbicacion Where NAlmacen='" & TextoSQL(Me.txtCodigo.Text) & "'")
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If

    End Sub
    ''' <summary>
    ''' Browse mode: the list is usable and the data panel is locked. Modificar and Eliminar stay
    ''' off until listaAlmacenes_SelectedIndexChanged loads a row and enables them.
    ''' </summary>
    Private Sub Bloquear()
        Me.pDatos.Enabled = False
        Me.listaAlmacenes.Enabled = True
        Me.btnNuevo.Enabled = True
        Me.btnModificar.Enabled = False
        Me.btnCancelar.Enabled = False
        Me.btnGuardar.Enabled = False
        Me.btnEliminar.Enabled = False
        Me.btnCerrar.Enabled = True
        Me.btnBuscar.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit mode: the data panel opens and the list is locked so the selection cannot change under
    ''' an edit. Nuevo and Modificar switch Eliminar off again right after calling this.
    ''' </summary>
    Private Sub DesBloquear()
        Me.pDatos.Enabled = True
        Me.listaAlmacenes.Enabled = False
        Me.btnNuevo.Enabled = False
        Me.btnModificar.Enabled = False
        Me.btnCancelar.Enabled = True
        Me.btnGuardar.Enabled = True
        Me.btnEliminar.Enabled = True
        Me.btnCerrar.Enabled = False
        Me.btnBuscar.Enabled = False
    End Sub
    Private Sub Limpiar()
        Me.txtCodigo.Text = ""
        Me.txtDescripcion.Text = ""
    End Sub
    ''' <summary>
    ''' Doubles single quotes so that a value can be placed inside a quoted SQL literal; the queries
    ''' here concatenate their string values through it or an equivalent Replace.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function
    ''' <summary>
    ''' Rebuilds listaAlmacenes from scratch, ordered by code. Each row becomes an item whose text
    ''' is NAlmacen and whose first subitem is Nombre; other handlers read the code back from
    ''' SelectedItems(0).Text.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Data As DataSet
        Me.listaAlmacenes.Items.Clear()
        ConsultaSQL("SELECT NAlmacen,Nombre FROM Almacenes order by NAlmacen", Data)
        For Each Fila As DataRow In Data.Tables(0).Rows
            Me.listaAlmacenes.Items.Add(ExtraeCampo(Fila.Item("NAlmacen"), ""))
            Me.listaAlmacenes.Items(Me.listaAlmacenes.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Nombre"), ""))
        Next
    End Sub
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
    End Sub
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    Private Sub listaAlmacenes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listaAlmacenes.DoubleClick

    End Sub

    ''' <summary>
    ''' Loads the selected almacén into the fields and its pasillos into TablaPasillos, and enables
    ''' Modificar and Eliminar. If the code no longer exists, or nothing is selected (which can also
    ''' happen briefly while the selection moves between items), the grids are emptied.
    ''' </summary>
    Private Sub listaAlmacenes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listaAlmacenes.SelectedIndexChanged
        Dim Data As New DataSet
        If Me.listaAlmacenes.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM Almacenes WHERE NAlmacen='" & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & "'", Data)

            If Data.Tables(0).Rows.Count > 0 Then
                Me.txtCodigo.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("NAlmacen"), "")
                Me.txtDescripcion.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Nombre"), "")
                Me.btnEliminar.Enabled = True
                Me.btnModificar.Enabled = True

                CargarTablaPasillos(ExtraeCampo(Data.Tables(0).Rows(0).Item("NAlmacen"), ""))
            Else
                Limpiar()
                LimpiaHileras()
                CargarTablaPasillos("")
                Me.btnEliminar.Enabled = False
                Me.btnModificar.Enabled = False
                'Limpiar Tabla de pasillos y de hileras
            End If
        Else
            LimpiaHileras()
            CargarTablaPasillos("")
        End If
    End Sub

    ''' <summary>
    ''' Builds TablaPasillos as one row with one column per pasillo, ordered by NPasillo. Each
    ''' column's Name holds the NPasillo value, and later handlers use it as the pasillo key. A cell
    ''' shows "0" on green when the pasillo has at least one hilera and "X" otherwise. An empty
    ''' NAlmacen matches no rows and leaves an empty grid.
    ''' </summary>
    Private Sub CargarTablaPasillos(ByVal NAlmacen As String)
        Dim Data As New DataSet
        Dim Data2 As New DataSet
        ConsultaSQL("Select * from Pasillos Where NAlmacen='" & TextoSQL(NAlmacen) & "' Order By NPasillo", Data)
        Me.TablaPasillos.Rows.Clear()
        Me.TablaPasillos.Columns.Clear()
        For Each Fila As DataRow In Data.Tables(0).Rows
            Me.TablaPasillos.Columns.Add(ExtraeCampo(Fila.Item("NPasillo"), ""), ExtraeCampo(Fila.Item("NPasillo"), ""))
            Me.TablaPasillos.Columns(Me.TablaPasillos.Columns.Count - 1).Width = 50
            Me.TablaPasillos.Columns(Me.TablaPasillos.Columns.Count - 1).ReadOnly = True
            Me.TablaPasillos.Columns(Me.TablaPasillos.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' The row is added only after the columns exist, because a DataGridView cannot take rows
        ' while it has no columns.
        If Me.TablaPasillos.Columns.Count > 0 Then
            'Añadir una fila (más adelante se pondrán las cantidades de cada hilera)
            Me.TablaPasillos.Rows.Add()
        End If
        ' Runs one Hileras query per pasillo column, reusing Data2 for each query.
        For i As Integer = 0 To Me.TablaPasillos.Columns.Count - 1
            'Comprobar si hay hileras en ese pasillo e indicarlo en la tabla
            ConsultaSQL("Select * from Hileras Where NPasillo='" & TextoSQL(Me.TablaPasillos.Columns(i).Name) & _
                        "' and NAlmacen='" & TextoSQL(NAlmacen) & "'", Data2)
            If Data2.Tables(0).Rows.Count > 0 Then
                Me.TablaPasillos.Rows.Item(0).Cells(i).Style.BackColor = Color.LightGreen
                Me.TablaPasillos.Rows.Item(0).Cells(i).Value = "0" 'Se pondrán mas adelante las cantidades
            Else
                Me.TablaPasillos.Rows.Item(0).Cells(i).Value = "X"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Appends a pasillo numbered by AsignarCodigoPasillo to the selected almacén and redraws the
    ''' pasillo grid, where it shows "X" because it has no hileras yet. Nothing happens without a
    ''' selected almacén. When VersionDemostrativa is set, each almacén may hold only one pasillo.
    ''' </summary>
    Private Sub btnAñadirPasillo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirPasillo.Click
        Dim Data As DataSet
        If Listaalmacenes.SelectedItems.Count > 0 Then
            If VersionDemostrativa Then
                Data = New DataSet
                ConsultaSQL("Select Count(*) From Pasillos Where NAlmacen='" & TextoSQL(Listaalmacenes.SelectedItems(0).Text) & "'", Data)
                If Data.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(Data.Tables(0).Rows(0).Item(0), 0) >= 1 Then
                        MsgBox("En la versión demo no es posible crear mas de un pasillo en el almacén.", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If
            EjecutaSQL("Insert into Pasillos (NAlmacen,NPasillo) values ('" & TextoSQL(Listaalmacenes.SelectedItems(0).Text) & _
                        "','" & TextoSQL(AsignarCodigoPasillo(Listaalmacenes.SelectedItems(0).Text)) & "')")
            CargarTablaPasillos(Listaalmacenes.SelectedItems(0).Text)
        End If
    End Sub
    ''' <summary>
    ''' Next pasillo number: one more than the largest NPasillo of that almacén, or "1" when it has
    ''' none and MAX returns NULL.
    ''' </summary>
    Private Function AsignarCodigoPasillo(ByVal NAlmacen As String) As String
        Dim Data As New DataSet
        ConsultaSQL("Select Max(NPasillo) from Pasillos Where NAlmacen='" & TextoSQL(NAlmacen) & "'", Data)
        If Not IsDBNull(Data.Tables(0).Rows(0).Item(0)) Then
            Return Data.Tables(0).Rows(0).Item(0) + 1
        Else
            Return "1"
        End If
    End Function

    ''' <summary>
    ''' Deletes the pasillo of the first selected cell's column, then clears the hilera grid and
    ''' redraws the pasillos. An almacén must still be selected in the list, since its code is read
    ''' from SelectedItems(0).
    ''' </summary>
    Private Sub btnEliminarPasillo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarPasillo.Click
        If Me.TablaPasillos.SelectedCells.Count > 0 Then
            EjecutaSQL("Delete from Pasillos Where NPasillo='" & _
                       TextoSQL(TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name) & _
                       "' and NAlmacen='" & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & "'")
            ' Removes the pasillo, its Hileras rows and their Alturas.
            EjecutaSQL("Delete from Hileras Where  NPasillo='" & _
                       TextoSQL(TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name) & _
                       "' and NAlmacen='" & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & "'")
            EjecutaSQLParametros("Delete from Alturas Where NPasillo=@p0 and NAlmacen=@p1", _
                       TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name, Me.listaAlmacenes.SelectedItems(0).Text)
            LimpiaHileras()
            CargarTablaPasillos(Me.listaAlmacenes.SelectedItems(0).Text)
        End If
    End Sub

    ''' <summary>
    ''' A click in the pasillo grid loads the hileras of the selected cell's column; the grid
    ''' selection, not e.ColumnIndex, decides which pasillo is loaded.
    ''' </summary>
    Private Sub TablaPasillos_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPasillos.CellClick
        If Not Me.TablaPasillos.SelectedCells.Count > 0 Then
            LimpiaHileras()
        Else
            CargarTablaHileras(Me.listaAlmacenes.SelectedItems(0).Text, TablaPasillos.Columns( _
                               Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name)
        End If
    End Sub

    ''' <summary>
    ''' Does the same loading as the cell click, so clicking a cell's content behaves the same way.
    ''' </summary>
    Private Sub TablaPasillos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPasillos.CellContentClick
        If Me.TablaPasillos.SelectedCells.Count > 0 Then
            CargarTablaHileras(Me.listaAlmacenes.SelectedItems(0).Text, TablaPasillos.Columns( _
                               Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name)
        Else
            LimpiaHileras()
        End If
    End Sub
    ''' <summary>
    ''' Empties the hilera grid completely, columns included, so the next build starts with no
    ''' hileras.
    ''' </summary>
    Private Sub LimpiaHileras()
        Me.TablaHileras.Rows.Clear()
        Me.TablaHileras.Columns.Clear()
    End Sub
    ''' <summary>
    ''' Builds TablaHileras for one pasillo, with a column per hilera and a row per altura, row 0
    ''' being altura 1. The query joins each Hilera to its Alturas and counts the StockUbicacion
    ''' rows that share the altura's EAN. Rows come ordered by hilera, then altura, so consecutive
    ''' rows of one hilera fill its column downwards.
    ''' </summary>
    Private Sub CargarTablaHileras(ByVal NAlmacen As String, ByVal NPasillo As String)
        Dim Data As New DataSet
        Dim Hilera_ant As String
        Dim Max_altura As Integer

        Me.TablaHileras.Rows.Clear()
        Me.TablaHileras.Columns.Clear()
        Dim ncol As Integer = 0
        Dim nfil As Integer = 0

        ConsultaSQL("SELECT HIleras.Hilera, Alturas.Altura, Alturas.activo, Alturas.EAN, COUNT(StockUbicacion.Cantidad) AS nStock " & _
                    " FROM Alturas RIGHT OUTER JOIN " & _
                    " Hileras ON Alturas.nAlmacen = Hileras.nAlmacen AND Alturas.nPasillo = Hileras.nPasillo AND " & _
                    "Alturas.Hilera = Hileras.Hilera LEFT OUTER JOIN " & _
                    " StockUbicacion ON Alturas.EAN = StockUbicacion.EAN" & _
                    " WHERE (Hileras.nAlmacen = '" & TextoSQL(NAlmacen) & "') AND (Hileras.nPasillo = '" & TextoSQL(NPasillo) & "') " & _
                    " GROUP BY  Hileras.Hilera, Alturas.Altura, Alturas.activo, Alturas.EAN " & _
                    " order by hileras.hilera,alturas.altura ", Data)


        ' Hilera_ant starts as Nothing, so the first row always opens a column. A hilera whose
        ' first altura is 1 resets nfil to 1, and each later row of that hilera advances nfil and
        ' Max_altura by one, adding grid rows only when this hilera is taller than all earlier
        ' ones. Cells are placed by arrival order, not by the Altura value. Example: hilera 1 with
        ' alturas 1,2,3 and hilera 2 with alturas 1,2 give 3 rows, and the third cell of column 2
        ' stays blank.
        For Each Fila As DataRow In Data.Tables(0).Rows
            'Generar la tabla columna a columna las diferentes hileras
            'Genera la primera fila con el mismo número de filas que alturas
            If Not CStr(Fila.Item("Hilera")) = Hilera_ant Then
                'hemos llegado al final de una hilera, por tanto:
                '   llevamos a 0 el número de filas (alturas)
                '   aumentamos 1 el número de columnas (hileras)
                nfil = 0
                ncol = ncol + 1
                Me.TablaHileras.Columns.Add(ExtraeCampo(Fila.Item("Hilera"), ""), ExtraeCampo(Fila.Item("Hilera"), ""))
                Me.TablaHileras.Columns(Me.TablaHileras.Columns.Count - 1).Width = 50
                Me.TablaHileras.Columns(Me.TablaHileras.Columns.Count - 1).ReadOnly = True
                Me.TablaHileras.Columns(Me.TablaHileras.Columns.Count - 1).SortMode = _
                DataGridViewColumnSortMode.NotSortable

                Hilera_ant = Fila.Item("Hilera")
                ' A hilera without alturas comes back from the outer join with a NULL Altura; nfil
                ' then stays 0 and its column is left empty.
                If Not IsDBNull(Fila.Item("Altura")) And ExtraeCampo(Fila.Item("Altura"), "") = "1" Then
                    'guardamos la longitud de la hilera
                    ' la inicializamos a 1 antes de empezar a alterarla en el siguiente if
                    Max_altura = 1
                    nfil = nfil + 1
                    If Me.TablaHileras.Rows.Count < Max_altura Then Me.TablaHileras.Rows.Add()
                End If
            Else
                nfil = nfil + 1
                Max_altura = Max_altura + 1
                'si ha añadido una nueva fila, la añade a la gridview
                If Me.TablaHileras.Rows.Count < Max_altura Then Me.TablaHileras.Rows.Add()
            End If

            ' An inactive altura shows "X" with an empty Tag. An active one shows a count on green
            ' and keeps its EAN in Tag, which TablaHileras_CellClick later reads as the location
            ' code.
            If nfil > 0 Then
                If ExtraeCampo(Fila.Item("Activo"), False) = False Then
                    'si la Altura está desactivada
                    Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Tag = ""
                    Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Value = "X"
                Else
                    'si la altura está activada
                    If Fila.Item("nstock") > 0 Then
                        'si hay stock colocado en esta altura 
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Style.BackColor = Color.LightGreen
                        ' The value shown is nStock, the count of non-null Cantidad rows at this
                        ' EAN.
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Value = ExtraeCampo(Fila.Item("nStock"), "0") 'Se mostrará la suma de cantidades de cada articulo
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Tag = ExtraeCampo(Fila.Item("EAN"), "") 'EAN de la altura 
                    Else
                        'si la altura está vacía
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Style.BackColor = Color.LightGreen
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Value = "0" 'Se mostrará la suma de cantidades de cada articulo
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Tag = ExtraeCampo(Fila.Item("EAN"), "") 'EAN de la altura 
                    End If
                End If
            End If
        Next
        Me.TablaHileras.Focus()
    End Sub
    ''' <summary>
    ''' Variant of CargarTablaHileras that reads alturas in descending order, so the first row of
    ''' each hilera carries its highest altura. A NULL Altura counts as 1.
    ''' </summary>
    Private Sub CargarTablaHileras2(ByVal NAlmacen As String, ByVal NPasillo As String)
        Dim Data As New DataSet
        Dim Hilera_ant As String
        Dim Altura As Integer

        Me.TablaHileras.Rows.Clear()
        Me.TablaHileras.Columns.Clear()
        Dim ncol As Integer = 0
        Dim nfil As Integer = 0

        ConsultaSQL("SELECT HIleras.Hilera, Alturas.Altura, Alturas.activo, Alturas.EAN, COUNT(StockUbicacion.Cantidad) AS nStock " & _
                    " FROM Alturas RIGHT OUTER JOIN " & _
                    " Hileras ON Alturas.nAlmacen = Hileras.nAlmacen AND Alturas.nPasillo = Hileras.nPasillo AND " & _
                    "Alturas.Hilera = Hileras.Hilera LEFT OUTER JOIN " & _
                    " StockUbicacion ON Alturas.EAN = StockUbicacion.EAN" & _
                    " WHERE (Hileras.nAlmacen = '" & TextoSQL(NAlmacen) & "') AND (Hileras.nPasillo = '" & TextoSQL(NPasillo) & "') " & _
                    " GROUP BY  Hileras.Hilera, Alturas.Altura, Alturas.activo, Alturas.EAN " & _
                    " order by hileras.hilera,alturas.altura DESC", Data)


        For Each Fila As DataRow In Data.Tables(0).Rows
            'Generar la tabla columna a columna las diferentes hileras
            'Genera la primera fila con el mismo número de filas que alturas
            Altura = ExtraeCampo(Fila.Item("Altura"), 1)
            If Not CStr(Fila.Item("Hilera")) = Hilera_ant Then
                'llevamos a 0 el número de filas (alturas)
                '   aumentamos 1 el número de columnas (hileras)
                nfil = 0
                ncol = ncol + 1
                Me.TablaHileras.Columns.Add(ExtraeCampo(Fila.Item("Hilera"), ""), ExtraeCampo(Fila.Item("Hilera"), ""))
                Me.TablaHileras.Columns(Me.TablaHileras.Columns.Count - 1).Width = 50
                Me.TablaHileras.Columns(Me.TablaHileras.Columns.Count - 1).ReadOnly = True
                Me.TablaHileras.Columns(Me.TablaHileras.Columns.Count - 1).SortMode = _
                DataGridViewColumnSortMode.NotSortable
                Hilera_ant = Fila.Item("Hilera")
            Else
                'no hacemos nada
            End If

            ' Rows are only ever added here, so the grid height ends at the tallest hilera seen.
            If Altura > Me.TablaHileras.Rows.Count Then
                For c As Integer = 1 To Altura - Me.TablaHileras.Rows.Count
                    Me.TablaHileras.Rows.Add()
                Next
            End If

            If nfil > 0 Then
                If ExtraeCampo(Fila.Item("Activo"), False) = False Then
                    'si la Altura está desactivada
                    Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Tag = ""
                    Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Value = "X"
                Else
                    'si la altura está activada
                    If Fila.Item("nstock") > 0 Then
                        'si hay stock colocado en esta altura 
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Style.BackColor = Color.LightGreen
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Value = ExtraeCampo(Fila.Item("nStock"), "0") 'Se mostrará la suma de cantidades de cada articulo
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Tag = ExtraeCampo(Fila.Item("EAN"), "") 'EAN de la altura 
                    Else
                        'si la altura está vacía
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Style.BackColor = Color.LightGreen
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Value = "0" 'Se mostrará la suma de cantidades de cada articulo
                        Me.TablaHileras.Rows.Item(nfil - 1).Cells(ncol - 1).Tag = ExtraeCampo(Fila.Item("EAN"), "") 'EAN de la altura 
                    End If
                End If
            End If
        Next
        Me.TablaHileras.Focus()
    End Sub

    ''' <summary>
    ''' Adds a hilera numbered by AsignarCodigoHilera to the selected pasillo and redraws the grid.
    ''' If the pasillo cell showed "X", it is turned green with "0".
    ''' </summary>
    Private Sub btnAñadirHilera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirHilera.Click
        If Me.TablaPasillos.SelectedCells.Count > 0 Then
            Dim NHilera As Integer = AsignarCodigoHilera(Me.listaAlmacenes.SelectedItems(0).Text, Me.Tablapasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name)
            EjecutaSQL("Insert into Hileras (NAlmacen,NPasillo,Hilera) values ('" & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & _
                       "','" & TextoSQL(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name) & "','" & _
                       NHilera & "')")
            'Añadir alturas automaticamente, 1 por cada fila que exista en el momento de la creación
            ' no se recomienda crear hileras cuando ya exista alguna con elementos
            Dim EAN As String
            ' Altura A gets the EAN almacén + pasillo + hilera + altura, each number padded to two
            ' digits: almacén "01", pasillo 2, hilera 3 and A=1 give "01020301". If the grid has
            ' no rows, no alturas are inserted.
            For A As Integer = 1 To Me.TablaHileras.Rows.Count
                EAN = Me.listaAlmacenes.SelectedItems(0).Text & _
                Format(CInt(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name), "00") & _
                Format(NHilera, "00") & Format(A, "00")
                EjecutaSQL("Insert into Alturas (NAlmacen,NPasillo,Hilera,Altura,Activo,EAN) values ('" _
                            & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & _
                            "','" & TextoSQL(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name) & _
                            "','" & NHilera & "','" & _
                            A & "','True','" & TextoSQL(EAN) & "')")
            Next

            CargarTablaHileras(Me.listaAlmacenes.SelectedItems(0).Text, Me.TablaPasillos.Columns( _
                               Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name)

            'Actualizar el pasillo anterior si estaba vacio
            If Me.TablaPasillos.SelectedCells(0).Value = "X" Then
                Me.TablaPasillos.SelectedCells(0).Style.BackColor = Color.LightGreen
                Me.TablaPasillos.SelectedCells(0).Value = "0"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Next hilera number within one pasillo: the largest Hilera plus one, or "1" when the pasillo
    ''' has none.
    ''' </summary>
    Private Function AsignarCodigoHilera(ByVal NAlmacen As String, ByVal NPasillo As String) As String
        Dim Data As New DataSet
        ConsultaSQL("Select Max(Hilera) from Hileras Where NAlmacen='" & TextoSQL(NAlmacen) & "' and NPasillo='" & TextoSQL(NPasillo) & "'", Data)
        If Not IsDBNull(Data.Tables(0).Rows(0).Item(0)) Then
            Return Data.Tables(0).Rows(0).Item(0) + 1
        Else
            Return "1"
        End If
    End Function
    ''' <summary>
    ''' Removes the hilera of the first selected grid cell from both Hileras and Alturas for the
    ''' current pasillo, then redraws. When no hilera remains, the pasillo cell turns "X" on red.
    ''' The pasillo is taken from TablaPasillos' selection, so a pasillo cell must still be
    ''' selected.
    ''' </summary>
    Private Sub btnEliminarHilera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarHilera.Click
        If Me.TablaHileras.SelectedCells.Count > 0 Then

            EjecutaSQL("Delete from Hileras Where Hilera='" & TextoSQL(Me.TablaHileras.Columns(Me.TablaHileras.SelectedCells(0).ColumnIndex).Name) & "' and NPasillo='" & _
                       TextoSQL(TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name) & _
                       "' and NAlmacen='" & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & "'")

            EjecutaSQL("Delete from Alturas Where Hilera='" & TextoSQL(Me.TablaHileras.Columns(Me.TablaHileras.SelectedCells(0).ColumnIndex).Name) & "' and NPasillo='" & _
                       TextoSQL(TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name) & _
                       "' and NAlmacen='" & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & "'")

            CargarTablaHileras(Me.listaAlmacenes.SelectedItems(0).Text, Me.TablaPasillos.Columns( _
                   Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name)

            'Actualizar el pasillo anterior si está vacio
            If Me.TablaHileras.Columns.Count = 0 Then
                Me.TablaPasillos.SelectedCells(0).Value = "X"
                Me.TablaPasillos.SelectedCells(0).Style.BackColor = Color.IndianRed
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a new top altura to every hilera at once, numbered as the current row count plus one.
    ''' Example: with 3 rows in almacén "01", pasillo 2, hilera 1 gets altura 4 with EAN "01020104".
    ''' Every hilera gets the same number, even one shorter than the grid.
    ''' </summary>
    Private Sub btnAñadirAltura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirAltura.Click
        If Me.TablaHileras.Columns.Count > 0 Then
            Dim EAN As String
            For A As Integer = 0 To Me.TablaHileras.Columns.Count - 1
                'Algoritmo para asignar el EAN que tendrá cada nueva ubicación
                EAN = Me.listaAlmacenes.SelectedItems(0).Text & _
                    Format(CInt(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name), "00") & _
                    Format(CInt(Me.TablaHileras.Columns(A).Name), "00") & Format(Me.TablaHileras.Rows.Count + 1, "00")
                EjecutaSQL("Insert into Alturas (NAlmacen,NPasillo,Hilera,Altura,Activo,EAN) values ('" _
                            & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & _
                            "','" & TextoSQL(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name) & _
                            "','" & TextoSQL(Me.TablaHileras.Columns(A).Name) & "','" & (Me.TablaHileras.Rows.Count + 1) & _
                            "','1','" & TextoSQL(EAN) & "')")
            Next

            CargarTablaHileras(Me.listaAlmacenes.SelectedItems(0).Text, Me.TablaPasillos.Columns( _
                   Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name)
        End If
    End Sub

    ''' <summary>
    ''' Removes only the highest altura (number = row count) from every hilera, whatever cell is
    ''' selected. It first rebuilds each of those EANs and looks it up in stockalmacen, and a single
    ''' match anywhere cancels the whole removal with a message.
    ''' </summary>
    Private Sub btnEliminarAltura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarAltura.Click
        If Me.TablaHileras.Columns.Count > 0 Then
            Dim ubicacion As Boolean = False
            Dim EAN As String
            For A As Integer = 0 To Me.TablaHileras.Columns.Count - 1
                Dim DATA As New DataSet
                'Algoritmo para asignar el EAN que tendrá cada nueva ubicación
                EAN = Me.listaAlmacenes.SelectedItems(0).Text & _
                    TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name.PadLeft(2, "0"c) & _
                    TablaHileras.Columns(A).Name.PadLeft(2, "0"c) & _
                    CStr(Me.TablaHileras.Rows.Count).PadLeft(2, "0"c)
                ConsultaSQL("Select * from stockalmacen where ean = '" & TextoSQL(EAN) & "'", Data)
                If Data.Tables(0).Rows.Count > 0 Then ubicacion = True
            Next

            ' Deleting starts only after every hilera has passed the check, so either all of the
            ' top alturas go or none does.
            If Not ubicacion Then
                'Eliminar todas las calles que tienen en la altura seleccionada
                For A As Integer = 0 To Me.TablaHileras.Columns.Count - 1
                    EjecutaSQL("Delete Alturas " & _
                               " Where  NAlmacen='" & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & _
                               "' and  NPasillo='" & TextoSQL(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name) & _
                               "'and  Hilera='" & TextoSQL(TablaHileras.Columns(A).Name) & "'and  Altura='" & Me.TablaHileras.Rows.Count & "'")
                Next
            Else
                MsgBox("La altura esta ocupada. Vaciela primero", MsgBoxStyle.Information)
                Exit Sub
            End If

            CargarTablaHileras(Me.listaAlmacenes.SelectedItems(0).Text, Me.TablaPasillos.Columns( _
                   Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name)
        End If
    End Sub


    ''' <summary>
    ''' Shows the stock at the clicked location. The EAN comes from the cell Tag set by
    ''' CargarTablaHileras and is split by position: characters 1-2 are the almacén, 3-4 the
    ''' pasillo, 5-6 the hilera and 7-8 the altura, so "01020304" means almacén 01, pasillo 02,
    ''' hilera 03, altura 04. Only lines with a positive cantidad are listed, one item per row, with
    ''' reference, name and quantity as subitems.
    ''' </summary>
    Private Sub TablaHileras_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaHileras.CellClick
        If Me.TablaHileras.SelectedCells.Count > 0 Then
            Me.lbCodigo.Text = Me.TablaHileras.SelectedCells(0).Tag
        Else
            Me.lbCodigo.Text = ""
        End If

        Dim EAN As String = Me.lbCodigo.Text
        Dim NAlmacen As String = Mid(EAN, 1, 2)
        Dim NPasillo As String = Mid(EAN, 3, 2)
        Dim Hilera As String = Mid(EAN, 5, 2)
        Dim Altura As String = Mid(EAN, 7, 2)

        Dim Data As New DataSet
        Dim Data2 As New DataSet
        Me.tabla.Items.Clear()

        ConsultaSQL("Select Articulos.Nombre AS Art,Articulos.Referencia, StockUbicacion.* " & _
                    "From StockUbicacion  " & _
                    "INNER JOIN Articulos ON StockUbicacion.NArticulo = Articulos.NArticulo where  isnull(cantidad,0)>0 and NAlmacen='" & TextoSQL(NAlmacen) & _
                    "' and nPasillo='" & TextoSQL(NPasillo) & "' and hilera='" & TextoSQL(Hilera) & _
                    "' and altura='" & TextoSQL(Altura) & _
                    "' order by StockUbicacion.NArticulo", Data2)

        For Each Fila As DataRow In Data2.Tables(0).Rows
            Me.tabla.Items.Add(ExtraeCampo(Fila.Item("NArticulo"), ""))
            Me.tabla.Items(Me.tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Referencia"), ""))
            Me.tabla.Items(Me.tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Art"), ""))
            Me.tabla.Items(Me.tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Cantidad"), ""))
        Next
    End Sub

    Private Sub TablaHileras_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaHileras.CellContentClick

    End Sub

    ''' <summary>
    ''' Activates every selected altura cell not painted yellow. The altura number is the row index
    ''' plus one, and a fresh EAN is written so that an altura whose EAN was cleared gets one back.
    ''' The cell is updated in place rather than by redrawing the grid.
    ''' </summary>
    Private Sub btnHabilitarAltura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHabilitarAltura.Click
        If Me.TablaHileras.SelectedCells.Count > 0 Then
            For Each cell As DataGridViewCell In Me.TablaHileras.SelectedCells
                If cell.Style.BackColor <> Color.Yellow Then
                    Dim EAN As String = Me.listaAlmacenes.SelectedItems(0).Text & _
                       Format(CInt(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name), "00") & _
                       Format(CInt(Me.TablaHileras.Columns(cell.ColumnIndex).Name), "00") & Format(cell.RowIndex + 1, "00")
                    EjecutaSQL("Update Alturas set Activo='True', EAN='" & _
                             TextoSQL(EAN) & "' Where Hilera='" & TextoSQL(Me.TablaHileras.Columns(cell.ColumnIndex).Name) & _
                             "' and Altura='" & cell.RowIndex + 1 & _
                             "' and NPasillo='" & TextoSQL(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name) & _
                             "' and NAlmacen='" & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & "'")
                    cell.Value = "O"
                    cell.Tag = EAN
                    cell.Style.BackColor = Color.LightGreen
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of btnHabilitarAltura: marks the selected alturas inactive and clears their EAN
    ''' both in the table and in the cell Tag, so a later click on the cell yields an empty code.
    ''' </summary>
    Private Sub btnDeshabilitarAltura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeshabilitarAltura.Click
        If Me.TablaHileras.SelectedCells.Count > 0 Then
            For Each cell As DataGridViewCell In Me.TablaHileras.SelectedCells
                If cell.Style.BackColor <> Color.Yellow Then
                    Dim EAN As String = Me.listaAlmacenes.SelectedItems(0).Text & _
                         Format(CInt(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name), "00") & _
                         Format(CInt(Me.TablaHileras.Columns(cell.ColumnIndex).Name), "00") & Format(cell.RowIndex + 1, "00")
                    EjecutaSQL("Update Alturas set Activo='False', EAN=null Where Hilera='" & TextoSQL(Me.TablaHileras.Columns(cell.ColumnIndex).Name) & "' and Altura='" & cell.RowIndex + 1 & _
                               "' and NPasillo='" & TextoSQL(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name) & _
                               "' and NAlmacen='" & TextoSQL(Me.listaAlmacenes.SelectedItems(0).Text) & "'")
                    cell.Value = "X"
                    cell.Tag = ""
                    cell.Style.BackColor = Color.IndianRed
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens dlgContenidoAltura for the code shown in lbCodigo, which is the location set by the
    ''' most recent hilera cell click, as long as a hilera cell is selected.
    ''' </summary>
    Private Sub btnVerArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerArticulos.Click
        If Me.TablaHileras.SelectedCells.Count > 0 Then
            If Me.TablaHileras.SelectedCells.Count > 0 Then
                Dim F As New dlgContenidoAltura
                F.ean = Me.lbCodigo.Text
                F.ShowDialog()
            End If
        End If

    End Sub

    ''' <summary>
    ''' After a Yes/No confirmation, overwrites StockAct in StockArticulos with the total placed
    ''' across StockUbicacion, grouped by article, colour and size. An empty colour or size matches
    ''' NULL in StockArticulos, and any comma in a quantity becomes a point for the SQL literal.
    ''' Articles with no StockUbicacion rows are not touched.
    ''' </summary>
    Private Sub btnRegularizarStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox("Esta operación actualizará el stock de los articulos según el indicado en el almacén, ¿Desea Continuar?" _
            , MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim DATA As New DataSet
        ConsultaSQL("SELECT NArticulo, Color, Talla, SUM(Cantidad) AS Cant FROM StockUbicacion " & _
                    " GROUP BY NArticulo, Color, Talla", DATA)
        For Each fila As DataRow In DATA.Tables(0).Rows
            EjecutaSQL("Update StockArticulos Set StockAct='" & TextoSQL(Replace(ExtraeCampo(fila.Item("Cant"), 0), ",", ".")) & _
                       "' Where  NArticulo='" & TextoSQL(ExtraeCampo(fila.Item("NArticulo"), "")) & _
                       "' and  Talla" & IIf(ExtraeCampo(fila.Item("Talla"), "") = "", " is null", "='" & TextoSQL(ExtraeCampo(fila.Item("Talla"), "")) & "'") & _
                        " and  Color" & IIf(ExtraeCampo(fila.Item("Color"), "") = "", " is null", "='" & TextoSQL(ExtraeCampo(fila.Item("Color"), "")) & "'"))
        Next
        MsgBox("Regularización realizada correctamente", MsgBoxStyle.Information)

    End Sub

    Private Sub tabla_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabla.MouseMove

    End Sub

    Private Sub TablaHileras_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TablaHileras.DragDrop

    End Sub

    Private Sub TablaHileras_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TablaHileras.DragOver

    End Sub



    Private Sub tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabla.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Remembers the selected stock lines of tabla and the current location code; nothing is
    ''' written until the paste menu runs. With nothing selected, the previous copy stays in place.
    ''' </summary>
    Private Sub btnCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiar.Click
        If Me.tabla.SelectedItems.Count >= 1 Then
            ReDim Me.filas.NArticulo(0 To Me.tabla.SelectedItems.Count - 1)
            Dim contador As Integer = 0
            For Each fila As ListViewItem In Me.tabla.SelectedItems
                Me.filas.NArticulo(contador) = fila
                contador = contador + 1
            Next
            Me.NUbicacionAnt = Me.lbCodigo.Text
        End If
    End Sub

    ''' <summary>
    ''' Moves the copied lines to the location in lbCodigo. It needs a copy, exactly one selected
    ''' hilera cell, a destination different from the source, and a Yes answer. For each line, an
    ''' insert at the destination with its article and quantity is followed by a delete of every
    ''' StockUbicacion row of that article at the source.
    ''' </summary>
    Private Sub PEGARToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PEGARToolStripMenuItem.Click
        If filas.NArticulo Is Nothing OrElse filas.NArticulo.Length <= 0 Then Exit Sub
        If Not TablaHileras.SelectedCells.Count = 1 Then Exit Sub
        If NUbicacionAnt = lbCodigo.Text Then
            MsgBox("Debe seleccionar una ubicación distinta para pegar", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim continuar As Boolean = (MsgBox("Se van a importar las lineas de articulos seleccionadas de la ubicación " & Me.NUbicacionAnt _
                                           & " a la actual, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes)


        If Not continuar Then Exit Sub


        ' Both codes are split at the same fixed positions as in TablaHileras_CellClick.
        Dim EAN2 As String = Me.NUbicacionAnt
        Dim NAlmacen2 As String = Mid(EAN2, 1, 2)
        Dim NPasillo2 As String = Mid(EAN2, 3, 2)
        Dim Hilera2 As String = Mid(EAN2, 5, 2)
        Dim Altura2 As String = Mid(EAN2, 7, 2)

        Dim EAN As String = Me.lbCodigo.Text
        Dim NAlmacen As String = Mid(EAN, 1, 2)
        Dim NPasillo As String = Mid(EAN, 3, 2)
        Dim Hilera As String = Mid(EAN, 5, 2)
        Dim Altura As String = Mid(EAN, 7, 2)

        'Añadir/Actualizar la cantidad en la ubicación destino
        For A As Integer = 0 To filas.NArticulo.Length - 1
            If Not filas.NArticulo(A) Is Nothing Then
                ' Subitem positions follow the four columns of tabla (as its cell click fills it):
                ' 0 article, 3 cantidad.
                EjecutaSQL("Insert into StockUbicacion (Narticulo,Nalmacen,NPasillo,Hilera,altura,cantidad) values ('" & TextoSQL(filas.NArticulo(A).SubItems(0).Text) & "','" & _
                                                           TextoSQL(NAlmacen) & "','" & TextoSQL(NPasillo) & "','" & TextoSQL(Hilera) & "','" & TextoSQL(Altura) & "','" & TextoSQL(Replace(filas.NArticulo(A).SubItems(3).Text, ",", ".")) & "')")

                'Eliminar las lineas que estan en la altura anterior
                EjecutaSQL("Delete StockUbicacion Where Narticulo='" & TextoSQL(filas.NArticulo(A).SubItems(0).Text) & "'" & _
                           " and  Nalmacen='" & TextoSQL(NAlmacen2) & "' and  NPasillo='" & TextoSQL(NPasillo2) & "' and  Hilera='" & TextoSQL(Hilera2) & "' and  altura='" & TextoSQL(Altura2) & "'")
            End If
        Next
        ' The buffer shrinks to one Nothing slot. A repeated paste passes the length check, but
        ' the loop skips that slot, so no stock moves twice.
        ReDim filas.NArticulo(0 To 0)


        ' Refreshes tabla with the destination's lines the same way the cell click does, but also
        ' ordered by colour and size.
        Dim Data As New DataSet
        Dim Data2 As New DataSet
        Me.tabla.Items.Clear()
        ConsultaSQL("Select Articulos.Nombre AS Art,Articulos.Referencia, StockUbicacion.* " & _
                    "From StockUbicacion  " & _
                    "INNER JOIN Articulos ON StockUbicacion.NArticulo = Articulos.NArticulo where  isnull(cantidad,0)>0 and NAlmacen='" & TextoSQL(NAlmacen) & _
                    "' and nPasillo='" & TextoSQL(NPasillo) & "' and hilera='" & TextoSQL(Hilera) & _
                    "' and altura='" & TextoSQL(Altura) & _
                    "' order by StockUbicacion.NArticulo,StockUbicacion.Color,StockUbicacion.Talla", Data2)

        For Each Fila As DataRow In Data2.Tables(0).Rows
            Me.tabla.Items.Add(ExtraeCampo(Fila.Item("NArticulo"), ""))
            Me.tabla.Items(Me.tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Referencia"), ""))
            Me.tabla.Items(Me.tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Art"), ""))
            Me.tabla.Items(Me.tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Cantidad"), ""))
        Next
        MsgBox("Copiado correctamente")

    End Sub

    Private Sub cPegar_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cPegar.Opening

    End Sub

End Class
