Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Partial Public Class frmArticulos
    Inherits Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal. For example,
    ''' O'Neil becomes O''Neil, and text with no quotes comes back unchanged.
    ''' </summary>
    Private Function ComillasSQL(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Saves the article on screen. It validates the form, checks the reference and code for
    ''' duplicates, and writes the Articulos row. It then deletes and rebuilds the barcode,
    ''' supplier-reference and fee rows from the grids. Any failed check shows a message and returns
    ''' before anything is written.
    ''' </summary>
    Private Sub Guardar()

        ' The checks run in order and stop at the first one that fails. Only the text boxes and
        ' the unit combo get focus, because family, subfamily and group are shown in labels filled
        ' elsewhere.
        If lbNFamilia.Text = "" Then
            MsgBox("Debe asignar una familia al artículo", MsgBoxStyle.Exclamation)
        ElseIf lbNSubfamilia.Text = "" Then
            MsgBox("Debe asignar una subfamilia al artículo", MsgBoxStyle.Exclamation)
        ElseIf lbNGrupo.Text = "" Then
            MsgBox("Debe asignar un grupo al artículo", MsgBoxStyle.Exclamation)
        ElseIf txtReferencia.Text = "" Then
            MsgBox("Debe introducir una referencia para el artículo", MsgBoxStyle.Exclamation)
            txtReferencia.Focus()
        ElseIf txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para el artículo", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
        ElseIf txtNombre.Text.Contains("##") Then
            MsgBox("No puede introducir la cadena ## en el nombre del artículo.", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
        ElseIf cmbMedida.SelectedIndex < 0 Then
            MsgBox("Seleccione una unidad de medida del stock", MsgBoxStyle.Information)
            cmbMedida.Focus()
        Else
            Dim myDS As DataSet
            ' Looks for another article with the same reference. Excluding the current code lets
            ' an article keep its own reference when it is saved again.
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & ComillasSQL(txtReferencia.Text) & "' AND NArticulo<>'" & lbCodigo.Text & "'", myDS)
            If myDS.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe esta referencia para otro artículo", MsgBoxStyle.Exclamation)
                txtReferencia.Focus()

            Else
                ' NMarca holds a ready SQL fragment: an unquoted NULL when no brand is set, or a
                ' quoted literal otherwise. For that reason the statements concatenate it without
                ' adding quotes.
                Dim NMarca As String
                If lbNMarca.Text = "" Then
                    NMarca = "NULL"
                Else
                    NMarca = "'" & lbNMarca.Text & "'"
                End If
                Dim modelo As String
                ' Index 0 is the "<NINGUNO>" item added by CarcaComboModelo. Every other item ends
                ' in " - " plus NModelo, so the last two characters are taken as the code. For
                ' example, "Etiqueta A - 03" gives "03".
                If cbModelo.SelectedIndex > 0 Then
                    modelo = Microsoft.VisualBasic.Right(cbModelo.Text, 2)
                Else
                    modelo = ""
                End If

                ' 0 means inherit the margin, 1 a fixed margin, 2 a fixed price and 3 the
                ' recommended price. If no button is checked, the Integer keeps its default of 0.
                Dim tipoAct As Integer
                If rbHeredarMargen.Checked = True Then
                    tipoAct = 0
                ElseIf rbFijarMargen.Checked = True Then
                    tipoAct = 1
                ElseIf rbFijarPvp.Checked = True Then
                    tipoAct = 2
                ElseIf rbFijarPvpRecomendado.Checked = True Then
                    tipoAct = 3
                End If

                ' Every save deletes this article's discount rows, and this method inserts none
                ' back.
                EjecutaSQL("DELETE DescuentosArticulos WHERE NArticulo='" & lbCodigo.Text & "'")

                Dim subcuenta As String
                ' Index 0 is the "< Seleccione >" row with code 0 from CargarComboSubcuentas. That
                ' row stores an unquoted SQL null instead of a code.
                If cbSubcuentaVentas.SelectedIndex > 0 Then
                    subcuenta = "'" & cbSubcuentaVentas.SelectedValue & "'"
                Else
                    subcuenta = "null"
                End If

                ' Modificado chooses between updating the existing row and inserting a new one.
                If Modificado = True Then
                    ' Decimal commas in the numeric boxes are turned into points before being
                    ' quoted. For example, "12,50" is stored as '12.50'. The checkboxes are
                    ' written as 1 or 0.
                    EjecutaSQL("UPDATE Articulos SET Referencia='" & ComillasSQL(txtReferencia.Text) & "',RefAsociada='" & ComillasSQL(txtRefProp.Text) & "',Nombre='" & ComillasSQL(txtNombre.Text) & "',NFamilia='" & lbNFamilia.Text & "',IDFamiliaExt='" & lbNFamilia.Tag & "',NSubfamilia='" & lbNSubfamilia.Text & "',IDSubfamiliaExt='" & lbNSubfamilia.Tag & "',NGrupo='" & lbNGrupo.Text & "',IDGrupoExt='" & lbNGrupo.Tag & "',IDMarcaExt='" & lbNMarca.Tag & "',NMarca=" & NMarca & ", Url_Imagen='" & ComillasSQL(CStr(imgWeb.Tag)) & "',Stock='" & ComillasSQL(Replace(txtStockActual.Text, ",", ".")) & "',StockMinimo='" & ComillasSQL(Replace(txtStockMinimo.Text, ",", ".")) & "',Descripcion='" & ComillasSQL(txtDescripcion.Text) & "',NIVA='" & ExtraeCodigoIVA(cbTipoIVA.Text) & "',NModelo='" & modelo & "',CosteSinIVA='" & ComillasSQL(Replace(txtPrecioCoste.Text, ",", ".")) & "',Beneficio1='" & ComillasSQL(Replace(txtBeneficio1.Text, ",", ".")) & "',Beneficio='" & ComillasSQL(Replace(txtBeneficio.Text, ",", ".")) & "',Precio='" & ComillasSQL(Replace(txtPrecio.Text, ",", ".")) & "',PvpRecomendado='" & ComillasSQL(Replace(txtPvpRecomendado.Text, ",", ".")) & "',AExtinguir='" & IIf(chAExtinguir.Checked = True, 1, 0) & "',TipoActualizacion='" & tipoAct & "',CalculoMargenPvp='" & IIf(rbPvp.Checked, 1, 0) & "',ObligarNumSerie='" & IIf(chObligar.Checked, 1, 0) & "',Medida='" & ComillasSQL(cmbMedida.Text) & "',NCuenta=" & subcuenta & " WHERE NArticulo='" & lbCodigo.Text & "'")
                Else
                    ' Before inserting, confirms the code is still free. Exit Sub here leaves the
                    ' barcode, supplier-reference and fee tables untouched.
                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & lbCodigo.Text & "'", myDS)
                    If myDS.Tables(0).Rows.Count > 0 Then
                        MsgBox("Ya existe este codigo para otro artículo", MsgBoxStyle.Exclamation)
                        lbCodigo.Focus()
                        Exit Sub
                    End If
                    EjecutaSQL("INSERT INTO Articulos (NArticulo,Referencia,RefAsociada,Nombre,NFamilia,NSubfamilia,NGrupo,NMarca,NModelo,Descripcion,Stock,StockMinimo,CosteSinIVA,Beneficio1,Beneficio,Precio,NIVA,AExtinguir,PvpRecomendado,Url_Imagen,TipoActualizacion,ObligarNumSerie,CalculoMargenPvp,NCuenta,Medida) VALUES ('" & lbCodigo.Text & "'," & "'" & ComillasSQL(txtReferencia.Text) & "'," & "'" & ComillasSQL(txtRefProp.Text) & "'," & "'" & ComillasSQL(txtNombre.Text) & "'," & "'" & lbNFamilia.Text & "'," & "'" & lbNSubfamilia.Text & "'," & "'" & lbNGrupo.Text & "'," & "" & NMarca & "," & "'" & modelo & "','" & ComillasSQL(txtDescripcion.Text) & "'," & "'" & ComillasSQL(Replace(txtStockActual.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtStockMinimo.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtPrecioCoste.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtBeneficio1.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtBeneficio.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtPrecio.Text, ",", ".")) & "','" & ExtraeCodigoIVA(cbTipoIVA.Text) & "','" & IIf(chAExtinguir.Checked, 1, 0) & "','" & ComillasSQL(Replace(txtPvpRecomendado.Text, ",", ".")) & "','" & ComillasSQL(CStr(imgWeb.Tag)) & "','" & tipoAct & "','" & IIf(chObligar.Checked, "True", "false") & "','" & IIf(rbPvp.Checked, 1, 0) & "'," & subcuenta & ",'" & ComillasSQL(cmbMedida.Text) & "')")
                End If

                'CODIGOS DE BARRAS
                dgCodigosBarras.EndEdit()
                ' The child tables are replaced by deleting all rows for the article and then
                ' inserting one row per grid line. The EndEdit call just above commits a cell
                ' still being edited, so that value is included.
                EjecutaSQL("Delete codigosBarras Where NArticulo='" & lbCodigo.Text & "'")
                For Each rowd As DataGridViewRow In dgCodigosBarras.Rows
                    ' The placeholder row for a new entry comes last, so the loop stops when it
                    ' reaches it.
                    If rowd.IsNewRow Then Exit For
                    EjecutaSQL("Insert into CodigosBarras (NArticulo,CodigoBarras) values ('" & lbCodigo.Text & "','" & ComillasSQL(CStr(rowd.Cells(0).Value)) & "')")
                Next

                'REFERENCIAS PROVEEDORES
                dgReferencias.EndEdit()
                EjecutaSQL("Delete ReferenciasProveedores Where NArticulo='" & lbCodigo.Text & "'")
                For Each rowd As DataGridViewRow In dgReferencias.Rows
                    If rowd.IsNewRow Then Exit For
                    ' Stores cell 0 as NProveedor and cell 2 as Referencia. Cell 1 is not written.
                    EjecutaSQL("Insert into ReferenciasProveedores (NArticulo,NProveedor,Referencia) values ('" & lbCodigo.Text & "','" & ComillasSQL(CStr(rowd.Cells(0).Value)) & "','" & ComillasSQL(CStr(rowd.Cells(2).Value)) & "')")
                Next

                'TASAS
                EjecutaSQL("Delete TasasArticulos Where NArticulo='" & lbCodigo.Text & "'")
                ' Only fees with a non-zero price are saved. The fee number comes from the Tag of
                ' the cNombre cell, which CargaTasas sets.
                For Each rowd As DataGridViewRow In dgConceptos.Rows
                    If rowd.Cells(cPrecioTasa.Name).Value <> 0 Then
                        EjecutaSQL("Insert into TasasArticulos (NArticulo,NTasa,Precio) values ('" & lbCodigo.Text & "','" & rowd.Cells(cNombre.Name).Tag & "','" & ComillasSQL(Replace(rowd.Cells(cPrecioTasa.Name).Value, ",", ".")) & "')")
                    End If
                Next
                ' Copies the saved values into the header labels. CargarPresupuesto reads
                ' lbReferencia to look up quotes.
                lbReferencia.Text = txtReferencia.Text
                lbArticulo.Text = txtNombre.Text

                ' Reached only after a full save. Every validation failure returns earlier, so the
                ' form stays as the user left it.
                Bloquear(False)
                Habilitar(False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the next code as MAX(NArticulo) + 1, padded to six digits. For example, a maximum of
    ''' "000041" gives 42 and then "000042". An empty result gives "000001". The string maximum
    ''' matches the numeric one only while every code has the same width.
    ''' </summary>
    Private Function AsignarCodigoArticulo() As String
        Dim myDs As Dataset
        ConsultaSQL("SELECT MAX(NArticulo) as Maximo FROM Articulos", myDs)
        If CStr(ExtraeCampo(myDs.Tables(0).Rows(0).Item(0), "")) = "" Then
            Return "000001"
        Else
            Return Format(ExtraeCampo(myDs.Tables(0).Rows(0).Item(0), "") + 1, "000000")
        End If
    End Function
    ''' <summary>
    ''' Same numbering, run against the TPV database through ConsultaSQLTPV and its codArticulo
    ''' column.
    ''' </summary>
    Private Function AsignarCodigoArticuloTPV() As String
        Dim myDs As Dataset
        ConsultaSQLTPV("SELECT MAX(codArticulo) as Maximo FROM Articulos", myDs)
        If ExtraeCampo(myDs.Tables(0).Rows(0).Item(0), "") = "" Then
            Return "000001"
        Else
            Return Format(ExtraeCampo(myDs.Tables(0).Rows(0).Item(0), "") + 1, "000000")
        End If
    End Function
    ''' <summary>
    ''' The control box is hidden again on every resize.
    ''' </summary>
    Private Sub frmArticulos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub
    ''' <summary>
    ''' The UNION adds a placeholder row with code 0. Since the whole result is ordered by Codigo,
    ''' that row comes first when every real code is above 0. Guardar treats index 0 as no
    ''' selection.
    ''' </summary>
    Private Sub CargarComboSubcuentas()
        Dim d As DataSet
        ConsultaSQL("SELECT 0 AS Codigo, '< Seleccione >' AS Nombre UNION ALL SELECT Codigo, Nombre FROM SubcuentasVentas ORDER BY Codigo", d)
        cbSubcuentaVentas.DataSource = d.Tables(0)
        cbSubcuentaVentas.DisplayMember = "Nombre"
        cbSubcuentaVentas.ValueMember = "Codigo"
        If cbSubcuentaVentas.Items.Count > 0 Then cbSubcuentaVentas.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' "&lt;NINGUNO&gt;" is item 0, followed by the IVA names with the Predefinido ones first.
    ''' Guardar passes the chosen text to ExtraeCodigoIVA.
    ''' </summary>
    Private Sub CargarComboIVA()
        Dim myDS As DataSet
        cbTipoIVA.Items.Clear()
        cbTipoIVA.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT Nombre FROM TiposIVA order by Predefinido DESC", myDS)
        For Each myRow As DataRow In myDS.Tables(0).Rows
            cbTipoIVA.Items.Add(ExtraeCampo(myRow("Nombre"), ""))
        Next
        cbTipoIVA.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Each item is built as "Nombre - NModelo", so Guardar can read the model code from the end of
    ''' the text.
    ''' </summary>
    Private Sub CarcaComboModelo()
        Dim myDS As DataSet
        cbModelo.Items.Clear()
        cbModelo.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT NModelo, Nombre FROM ModelosEtiquetas", myDS)
        For Each myRow As DataRow In myDS.Tables(0).Rows
            cbModelo.Items.Add(ExtraeCampo(myRow("Nombre"), "") & " - " & ExtraeCampo(myRow("NModelo"), ""))
        Next
        cbModelo.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Shows or hides the optional buttons based on the module flags. The quotes tab is removed
    ''' from the TabControl rather than hidden. The subaccount panel follows TipoContabVentas in the
    ''' first ConfigContabilidad row; with no rows it keeps its designer state.
    ''' </summary>
    Private Sub CargaConfiguracion()
        If sincroTPV = True Then
            btnEnviarTPV.Visible = True
        End If
        If moduloBaselec = True Then
            btnAgregarArticulos.Visible = True
            btnActualizarPrecios.Visible = True
        Else
            btnAgregarArticulos.Visible = False
            btnActualizarPrecios.Visible = False
        End If
        If moduloPresupuestos = False Then
            TabControl1.TabPages.Remove(tPresupuestos)
        End If

        Dim myDS As DataSet
        ConsultaSQL("SELECT * FROM ConfigContabilidad", myDS)
        If myDS.Tables(0).Rows.Count > 0 Then
            pSubcuentaVentas.Visible = ExtraeCampo(myDS.Tables(0).Rows(0).Item("TipoContabVentas"), 0)
        End If
    End Sub

    ''' <summary>
    ''' The order of steps matters here. cargandoCombos is raised while the three combos are reset,
    ''' so CompruebaRelacionados does nothing during that time. The other combos are filled only
    ''' after that.
    ''' </summary>
    Private Sub frmArticulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Habilitar(False)
        LeerRegistro()
        CargaConfiguracion()
        cargandoCombos = True
        cbFamilia.SelectedIndex = 0
        cbSubfamilia.SelectedIndex = 0
        cbGrupo.SelectedIndex = 0
        cargandoCombos = False
        CargarComboSubcuentas()
        CargarComboIVA()
        CarcaComboModelo()

        calculoMargenPvp = calculoRespectoPvp
        If calculoMargenPvp = True Then
            rbPvp.Checked = True
        Else
            rbNeto.Checked = True
        End If

        ' Each date range runs from 1 January of the current year to today. Setting each Value
        ' raises its ValueChanged handler; CargarPresupuesto returns early while lbReferencia is
        ' empty.
        dtInicioAlbEntrada.Value = "01/01/" & Now.Year
        dtFinAlbEntrada.Value = Now.Date
        chFechaAlbEntrada.Checked = True
        dtInicioFraEntrada.Value = "01/01/" & Now.Year
        dtFinFraEntrada.Value = Now.Date
        chFechaFraEntrada.Checked = True
        dtInicioAlbSalida.Value = "01/01/" & Now.Year
        dtFinAlbSalida.Value = Now.Date
        chFechaAlbSalida.Checked = True
        dtInicioFraEmitida.Value = "01/01/" & Now.Year
        dtFinFraEmitida.Value = Now.Date
        chFechaFraEmitida.Checked = True
        dtInicioPedido.Value = "01/01/" & Now.Year
        dtFinPedido.Value = Now.Date
        chFechaPedido.Checked = True
        dtInicioPresupuesto.Value = "01/01/" & Now.Year
        dtFinPresupuesto.Value = Now.Date
        chFechaPresupuesto.Checked = True
        ' The timers start only after permissions are applied. tmrRelacionados, whose Tick calls
        ' CompruebaRelacionados and CompruebaCaracteristicas, runs only when moduloIccat is set.
        AplicarPermisos()
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
        tmrImg.Enabled = True
        tmrImg.Start()
        Buscar()
        If moduloIccat = True Then
            tmrRelacionados.Enabled = True
            tmrRelacionados.Start()
        End If
    End Sub
End Class
