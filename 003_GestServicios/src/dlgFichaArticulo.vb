Imports System.Runtime.InteropServices
Partial Public Class dlgFichaArticulo
    Dim hilo As Threading.Thread
    Public urlOnline As String
    Public NMarcaOnline As String
    Public NArticuloOnline As String
    Public crearNuevo As Boolean
    Public refNuevo As String
    Public nombreNuevo As String
    Public hayConexion As Boolean
    Dim calculoMargenPvp As Boolean = False
    Dim rel As New dsRelacionados.RelacionadosDataTable()
    Dim car As New dsCaracteristicas()
    Dim moduloIccat As Boolean 'Si se muestra la descripcion del producto de la base datos icecat
    Private cargandoRelacionados As Boolean
    Private relacionadosCargados As Boolean
    Private cargandoCaracteristicas As Boolean
    Private caracteristicasCargadas As Boolean
    Private cargandoOnline As Boolean
    Public cargando As Boolean
    Dim OrdenarFilas As New ListViewColumnSorter
    Public imagenArt As Image
    Public imagenMarca As Image
    Dim forzarFiltrado As Boolean
    Public descargando As Boolean
    Public img As Image
    Public imgM As Image
    Dim familias As String
    Dim subfamilias As String
    Dim grupos As String
    Private cargandoCombos As Boolean
    Private combosCargados As Boolean
    Private habilitado As Boolean
    Public Declare Function WritePrivateProfileString Lib "Kernel32" Alias "WritePrivateProfileStringA" (ByVal AppName As String, ByVal KeyName As String, ByVal keydefault As String, ByVal filename As String) As Long
    Public Declare Sub openport Lib "Ezttnt.dll" (ByVal no As String)
    Public Declare Sub sendcommand Lib "Ezttnt.dll" (ByVal command As String)
    Public Declare Sub closeport Lib "Ezttnt.dll" ()
    Public Declare Function isready Lib "Ezttnt.dll" () As Integer

    ''' <summary>
    ''' Resets everything left from a previous article before starting a new background load. The
    ''' timer starts first so that it can poll the shared fields while the worker thread fills them.
    ''' </summary>
    Private Sub dlgFichaArticulo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        tmrRelacionados.Enabled = True
        tmrRelacionados.Start()
        ' Clears the tables that the worker thread fills. Without this, the rows of an article
        ' shown earlier in this form instance would reappear until the new download replaces them.
        rel.Rows.Clear()
        car.Caracteristicas.Rows.Clear()
        car.Grupos.Rows.Clear()
        car.General.Rows.Clear()
        imgFicha.Image = Nothing
        imgMarca.Image = Nothing
        img = Nothing
        imgM = Nothing
        imagenArt = Nothing
        imagenMarca = Nothing
        familias = ""
        subfamilias = ""
        grupos = ""
        ' The "cargando" flags must be True before the thread starts. If the first tick saw them
        ' False with nothing loaded yet, it would render empty tables and set the "Cargados"
        ' flags, and the later data would never be drawn.
        relacionadosCargados = False
        caracteristicasCargadas = False
        combosCargados = False
        cargandoRelacionados = True
        cargandoCaracteristicas = True
        ' conHilo is the connection that the worker thread passes to ConsultaSQL. It is separate
        ' from the Conexion used on the UI thread in ImprimirFicha.
        conHilo = New SqlClient.SqlConnection(CadenaConexion)
        Application.DoEvents()
        ' Waits for a download from an earlier load to finish, polling every 20 ms while still
        ' pumping window messages so the form stays responsive.
        While descargando
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' A worker still running from an earlier load is aborted, and this waits until it has
        ' really ended. Only then does it start a new one, so two threads never write the same
        ' fields and temp files at once.
        If Not hilo Is Nothing Then
            If hilo.IsAlive Then
                hilo.Abort()
                While hilo.IsAlive
                    Threading.Thread.Sleep(20)
                End While
            End If
        End If
        hilo = New Threading.Thread(AddressOf CargaDatosOnline)
        hilo.Start()

    End Sub
    ''' <summary>
    ''' Runs on the worker thread. In order, it checks that the catalogue host resolves, clears the
    ''' temp files, downloads the product image and then the brand image, and finally loads the XML
    ''' data sheet and related products. It ends by clearing the loading flags, which is the signal
    ''' the UI timer waits for.
    ''' </summary>
    Public Sub CargaDatosOnline()
        cargandoOnline = True
        hayConexion = False
        Try
            'Se carga primero con la ip exterior del servidor, para no tener que consultar a cada rato al dns (No es automática esta ip)
            ipICECAT = System.Net.Dns.Resolve("icecat.biz").AddressList(0).ToString
            ' If the name lookup fails, nothing is downloaded. The flags are still cleared at the
            ' end, so the timer renders empty tables.
            hayConexion = True
        Catch ex As Exception
            hayConexion = False
        End Try
        If hayConexion Then
            ' Deleting the temp files is retried after a 500 ms pause. conta goes 0→1→2→3→4 on
            ' successive failures, so there are five attempts in all. After the fifth failure the
            ' loop exits and the downloads go ahead anyway.
            Dim conta As Integer = 0
            While True
                Try
                    If IO.File.Exists(Application.StartupPath & "\temp.xml") Then IO.File.Delete(Application.StartupPath & "\temp.xml")
                    If IO.File.Exists(Application.StartupPath & "\temp.jpg") Then IO.File.Delete(Application.StartupPath & "\temp.jpg")
                    If IO.File.Exists(Application.StartupPath & "\tempMarca.jpg") Then IO.File.Delete(Application.StartupPath & "\tempMarca.jpg")
                Catch ex As Exception
                    descargando = False
                    System.Threading.Thread.Sleep(500)
                    If conta <= 3 Then
                        conta += 1
                        Continue While
                    End If
                End Try
                Exit While
            End While
            Try
                ' The product image is downloaded only when a URL was supplied. Otherwise
                ' imagenArt stays Nothing and the picture box is cleared on the next tick.
                If ExtraeCampo(urlOnline, "") <> "" Then
                    descargando = True
                    DownloadFileFromHttpOrFtp(urlOnline, Application.StartupPath & "\temp.jpg", False, "", "")
                    ' Image.FromFile keeps the file locked while the image is alive. Copying it
                    ' into a new Bitmap and disposing the original releases temp.jpg so the next
                    ' load can delete it.
                    img = Image.FromFile(Application.StartupPath & "\temp.jpg")
                    imagenArt = New Bitmap(img)
                    img.Dispose()
                    descargando = False
                Else
                    imagenArt = Nothing
                End If
            Catch tEx As Threading.ThreadAbortException
                descargando = False
                imagenMarca = Nothing
                imagenArt = Nothing
            Catch ex As Exception
                descargando = False
            End Try
            Try
                descargando = True
                ' The brand thumbnail name is built from the brand number. For example,
                ' NMarcaOnline "7" requests SUP7.jpg into tempMarca.jpg.
                DownloadFileFromHttpOrFtp("http://images.icecat.biz/thumbs/SUP" & NMarcaOnline & ".jpg", Application.StartupPath & "\tempMarca.jpg", False, "", "")
                imgM = Image.FromFile(Application.StartupPath & "\tempMarca.jpg")
                imagenMarca = New Bitmap(imgM)
                imgM.Dispose()
                descargando = False
            Catch tEx As Threading.ThreadAbortException
                descargando = False
                imagenMarca = Nothing
                imagenArt = Nothing
                Exit Sub
            Catch ex As Exception
                descargando = False
            End Try
            Try
                ' Any ordinary failure while reading the data sheet is swallowed below. The flags
                ' are cleared so the timer shows whatever was filled before the error.
                CargarRelacionados(NArticuloOnline)
            Catch tEx As Threading.ThreadAbortException
                descargando = False
                cargandoOnline = False
                cargandoRelacionados = False
                imagenMarca = Nothing
                imagenArt = Nothing
                Exit Sub
            Catch ex As Exception
                descargando = False
                cargandoOnline = False
                cargandoRelacionados = False
            End Try
        End If
        ' Clearing these last releases CompruebaRelacionados and CompruebaCaracteristicas on the
        ' next tick. This runs both when there was no connection and after any non-abort error.
        descargando = False
        cargandoRelacionados = False
        cargandoCaracteristicas = False
        cargandoOnline = False
    End Sub
    ''' <summary>
    ''' Downloads the product's XML data sheet and reads it with an inferred schema. It fills car
    ''' with the description, features and groups, and rel with the related products. All of this
    ''' happens only when a local article has this external code.
    ''' </summary>
    Private Sub CargarRelacionados(ByVal NArticulo As String)
        Dim Ds As New DataSet
        Dim ds2 As DataSet
        Dim Tabla, tablaPropiedades, tablaGrupos, tablaDescripciones As DataTable
        Dim dr, drHija As DataRow
        Dim drNArticulo As DataRow
        descargando = True
        DownloadFileFromHttpOrFtp("http://data.icecat.biz/export/freexml.int/ES/" & NArticulo & ".xml", Application.StartupPath & "\temp.xml", True, "<USUARIO_ICECAT>", "<CLAVE_ICECAT>")
        descargando = False
        ' XmlReadMode.Auto infers one table per repeated element and names the nested relations
        ' Parent_Child. Those generated names, such as ProductFeature_Feature, are used below to
        ' reach child values.
        Ds.ReadXml(Application.StartupPath & "\temp.xml", XmlReadMode.Auto)

        ConsultaSQL("Select * from Articulos WHere CodExterno='" & Replace(NArticulo, "'", "''") & "'", ds2, conHilo, True)
        ' When no local article has this CodExterno, car and rel stay empty and the form shows no
        ' description, features or related products.
        If ds2.Tables(0).Rows.Count > 0 Then
            cargandoCaracteristicas = True
            tablaDescripciones = Ds.Tables("ProductDescription")
            car.General.Rows.Clear()
            ' If the data sheet has no description section, the local article's name and
            ' description are used instead, with no product or manual URL.
            If tablaDescripciones Is Nothing Then
                car.General.AddGeneralRow(ExtraeCampo(ds2.Tables(0).Rows(0).Item("Nombre"), ""), ExtraeCampo(ds2.Tables(0).Rows(0).Item("Descripcion"), ""), "", "")
            Else
                If tablaDescripciones.Rows.Count > 0 Then
                    car.General.AddGeneralRow(ExtraeCampo(tablaDescripciones.Rows(0).Item("ShortDesc"), ""), ExtraeCampo(tablaDescripciones.Rows(0).Item("LongDesc"), ""), ExtraeCampo(tablaDescripciones.Rows(0).Item("URL"), ""), ExtraeCampo(tablaDescripciones.Rows(0).Item("ManualPDFURL"), ""))
                End If
            End If

            tablaPropiedades = Ds.Tables("ProductFeature")
            car.Caracteristicas.Rows.Clear()
            ' Each feature's name is read through ProductFeature → Feature → Name, taking the
            ' first child at each level. The "Source data-sheet" entry is left out of the feature
            ' list.
            For Each dr In tablaPropiedades.Rows
                If ExtraeCampo(dr.GetChildRows("ProductFeature_Feature")(0).GetChildRows("Feature_Name")(0).Item("Value"), "").ToString.Trim <> "Source data-sheet" Then
                    car.Caracteristicas.AddCaracteristicasRow(ExtraeCampo(dr.Item("ID"), ""), ExtraeCampo(dr.Item("CategoryFeatureGroup_ID"), ""), ExtraeCampo(dr.GetChildRows("ProductFeature_Feature")(0).GetChildRows("Feature_Name")(0).Item("Value"), ""), ExtraeCampo(dr.Item("Presentation_Value"), ""), "")
                End If
            Next

            tablaGrupos = Ds.Tables("CategoryFeatureGroup")
            car.Grupos.Rows.Clear()
            For Each dr In tablaGrupos.Rows
                car.Grupos.AddGruposRow(ExtraeCampo(dr.Item("ID"), ""), ExtraeCampo(dr.GetChildRows("CategoryFeatureGroup_FeatureGroup")(0).GetChildRows("FeatureGroup_Name")(0).Item("Value"), ""))
            Next
            ' Characteristics are complete at this point, so the timer may draw the tree even
            ' while related products are still loading.
            cargandoCaracteristicas = False

            'Rellenamos el datagrid con los relacionados y con el ultimo relacionado elegido
            Tabla = Ds.Tables("ProductRelated")
            rel.Rows.Clear()
            If Not IsNothing(Tabla) Then
                Dim vistaRel As New DataView(Ds.Tables("ProductRelated"), "", "Preferred DESC", DataViewRowState.CurrentRows)
                cargandoRelacionados = True
                For Each drHija In Ds.Tables("ProductRelated").Rows
                    drNArticulo = drHija.GetChildRows("ProductRelated_Product")(0)
                    Dim preferido As Boolean = False
                    ' A Preferred value of 1 marks the product as preferred. Preferred rows are
                    ' sorted first and coloured differently in the grid.
                    If ExtraeCampo(drHija.Item("Preferred"), 0) = 1 Then preferido = True
                    ' Each related product is looked up locally by its external Id. Products not
                    ' present in Articulos are not added to the grid or to the filter lists.
                    ConsultaSQL("Select NArticulo,Referencia,Articulos.Nombre,NFamilia,NSubfamilia,NGrupo,Marcas.Nombre AS Marca from Articulos LEFT OUTER JOIN Marcas ON Marcas.NMarca=Articulos.NMarca Where Articulos.codExterno='" & Replace(ExtraeCampo(drNArticulo.Item("Id"), ""), "'", "''") & "'", ds2, conHilo, True)
                    If ds2.Tables(0).Rows.Count > 0 Then
                        rel.AddRelacionadosRow(ExtraeCampo(ds2.Tables(0).Rows(0).Item("NArticulo"), ""), ExtraeCampo(ds2.Tables(0).Rows(0).Item("Referencia"), ""), ExtraeCampo(ds2.Tables(0).Rows(0).Item("Nombre"), ""), preferido, "", ExtraeCampo(ds2.Tables(0).Rows(0).Item("NFamilia"), ""), ExtraeCampo(ds2.Tables(0).Rows(0).Item("NSubfamilia"), ""), ExtraeCampo(ds2.Tables(0).Rows(0).Item("NGrupo"), ""), ExtraeCampo(ds2.Tables(0).Rows(0).Item("Marca"), ""))
                        ' The family, subfamily and group codes are collected as quoted,
                        ' comma-separated lists for the SQL IN clauses of the combo queries. A
                        ' code already present in the string is not added again, e.g. familias
                        ' "'01'," with NFamilia 01 stays unchanged.
                        If Not familias.Contains(ExtraeCampo(ds2.Tables(0).Rows(0).Item("NFamilia"), "")) Then familias &= ("'" & Replace(ExtraeCampo(ds2.Tables(0).Rows(0).Item("NFamilia"), ""), "'", "''")) & "',"
                        If Not subfamilias.Contains(ExtraeCampo(ds2.Tables(0).Rows(0).Item("NSubfamilia"), "")) Then subfamilias &= ("'" & Replace(ExtraeCampo(ds2.Tables(0).Rows(0).Item("NSubfamilia"), ""), "'", "''")) & "',"
                        If Not grupos.Contains(ExtraeCampo(ds2.Tables(0).Rows(0).Item("NGrupo"), "")) Then grupos &= ("'" & Replace(ExtraeCampo(ds2.Tables(0).Rows(0).Item("NGrupo"), ""), "'", "''")) & "',"
                    End If
                Next
                ' Drops the trailing comma, e.g. "'01','02'," becomes "'01','02'".
                If familias <> "" Then familias = Mid(familias, 1, familias.Length - 1)
                If subfamilias <> "" Then subfamilias = Mid(subfamilias, 1, subfamilias.Length - 1)
                If grupos <> "" Then grupos = Mid(grupos, 1, grupos.Length - 1)
                cargandoRelacionados = False

            End If
        End If
    End Sub


    ''' <summary>
    ''' Polls the worker thread's results on the UI thread. Grid and tree are redrawn only once
    ''' their loading flag clears. The picture boxes are reassigned from the shared image fields on
    ''' every tick, and the label shows while the online load is running.
    ''' </summary>
    Private Sub tmrRelacionados_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRelacionados.Tick
        CompruebaRelacionados()
        CompruebaCaracteristicas()
        imgFicha.Image = imagenArt
        imgMarca.Image = imagenMarca
        If cargandoOnline Then lbCargando.Visible = True Else lbCargando.Visible = False
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Draws the related products into the grid after the worker finishes, or whenever
    ''' forzarFiltrado requests it. It is skipped while the family combo is being refilled.
    ''' </summary>
    Private Sub CompruebaRelacionados()
        Dim dr As DataRow
        Dim ConFiltro As String
        'Refrescamos los datos de la tabla
        If Not forzarFiltrado Then
            If cargandoRelacionados Or relacionadosCargados Then Exit Sub
        End If
        If cargandoCombos Then Exit Sub
        For Each dr In rel.Rows
            ' Preferred rows get a light steel blue background and the rest white. The colour is
            ' stored as ARGB in ColorFila, the column ActualizarDatosTabla receives as the
            ' row-colour column.
            If ExtraeCampo(dr("Preferido"), False) Then
                dr("ColorFila") = Color.LightSteelBlue.ToArgb
            Else
                dr("ColorFila") = Color.White.ToArgb
            End If
        Next
        ConFiltro = ""
        ' Combo items read "Nombre - Code", so the code is taken from the right at a fixed width:
        ' 2 for family, 4 for subfamily, 6 for group. For example, "Portátiles - 05" gives 05.
        ' Index 0 is the all/none entry and adds no condition.
        If cbFamilia.SelectedIndex > 0 Then ConFiltro = " NFamilia='" & Microsoft.VisualBasic.Right(cbFamilia.Text, 2) & "' and"
        If cbSubfamilia.SelectedIndex > 0 Then ConFiltro &= " NSubfamilia='" & Microsoft.VisualBasic.Right(cbSubfamilia.Text, 4) & "' and"
        If cbGrupo.SelectedIndex > 0 Then ConFiltro &= " NGrupo='" & Microsoft.VisualBasic.Right(cbGrupo.Text, 6) & "' and"
        ' Removes the trailing "and", e.g. " NFamilia='05' and" becomes " NFamilia='05' ".
        If ConFiltro <> "" Then ConFiltro = Mid(ConFiltro, 1, ConFiltro.Length - 3)
        Dim dv As New DataView(rel, ConFiltro, "Preferido DESC,Referencia ASC", DataViewRowState.CurrentRows)

        ActualizarDatosTabla(dv.ToTable, Relacionados, "ColorFila", 0, "", "")
        relacionadosCargados = True
        forzarFiltrado = False

        ' The family combo can only be filled after the worker has built familias. It is therefore
        ' filled on the first grid render and then never again for this load.
        If Not combosCargados Then
            CargaComboFamilias()
            combosCargados = True
        End If
    End Sub
    ''' <summary>
    ''' Fills the description, the links and the feature tree once, after the worker clears
    ''' cargandoCaracteristicas.
    ''' </summary>
    Private Sub CompruebaCaracteristicas()
        Dim drGrupos As DataRow
        Dim drCaracteristicas As DataRow
        If cargandoCaracteristicas Or caracteristicasCargadas Then Exit Sub
        If car.General.Rows.Count > 0 Then
            ' Strips bold tags and turns literal "\n" sequences from the data sheet into real line
            ' breaks.
            lbDescripcion.Text = Replace(Replace(Replace(ExtraeCampo(car.General.Rows(0).Item("Descripcion"), ""), "<b>", ""), "</b>", ""), "\n", vbNewLine)
            lbNombreFicha.Text = ExtraeCampo(car.General.Rows(0).Item("Nombre"), "")
            If ExtraeCampo(car.General.Rows(0).Item("URL"), "") <> "" Then
                lbPaginaProducto.Visible = True
                ' The URL is kept in Tag so that the link click handler can open it.
                lbPaginaProducto.Tag = ExtraeCampo(car.General.Rows(0).Item("URL"), "")
            Else
                lbPaginaProducto.Visible = False
                lbPaginaProducto.Tag = ""
            End If
            If ExtraeCampo(car.General.Rows(0).Item("URLManual"), "") <> "" Then
                lbManual.Visible = True
                lbManual.Tag = ExtraeCampo(car.General.Rows(0).Item("URLManual"), "")
            Else
                lbManual.Visible = False
                lbManual.Tag = ""
            End If

        Else
            lbDescripcion.Text = ""
            lbNombreFicha.Text = ""
        End If
        Caracteristicas.Nodes.Clear()
        For Each drGrupos In car.Grupos.Rows
            ' Each group becomes a root node and each of its features a child node "Texto >
            ' valor". A group with no features after the "Source data-sheet" filter gets no node.
            Dim dvCaracteristicas As New DataView(car.Caracteristicas, "IdGrupo='" & drGrupos.Item("IdGrupo") & "'", "", DataViewRowState.CurrentRows)
            If dvCaracteristicas.ToTable.Rows.Count > 0 Then
                Caracteristicas.Nodes.Add(ExtraeCampo(drGrupos.Item("Texto"), ""))
                For Each drCaracteristicas In dvCaracteristicas.ToTable.Rows
                    ' The group node just added is the last root node, so its features are
                    ' attached there.
                    Caracteristicas.Nodes(Caracteristicas.Nodes.Count - 1).Nodes.Add(ExtraeCampo(drCaracteristicas.Item("Texto"), "") & " > " & ExtraeCampo(drCaracteristicas.Item("valor"), ""))
                Next
            End If
        Next
        caracteristicasCargadas = True
    End Sub
    ''' <summary>
    ''' Lists only the families of the related products, each as "Nombre - NFamilia" after a
    ''' &lt;TODAS&gt; entry. Setting the index to 0 raises SelectedIndexChanged, which resets the
    ''' subfamily combo. cargandoCombos keeps CompruebaRelacionados from redrawing meanwhile. With
    ''' an empty familias list the combo is left as it was.
    ''' </summary>
    Private Sub CargaComboFamilias()
        Dim ds As DataSet
        cargandoCombos = True
        If familias <> "" Then
            ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,count(Articulos.NArticulo) As NumArt FROM Familias INNER JOIN  Articulos  On Articulos.NFamilia=Familias.NFamilia WHERE Familias.NFamilia in (" & familias & ") Group By Familias.NFamilia,Familias.Nombre  Order By Familias.NFamilia", ds)
            cbFamilia.BeginUpdate()
            cbFamilia.Items.Clear()
            cbFamilia.Items.Add("<TODAS>")
            Dim dr As DataRow
            For Each dr In ds.Tables(0).Rows
                cbFamilia.Items.Add(CStr(dr.Item("Nombre")).Trim & " - " & dr.Item("NFamilia"))
            Next
            cbFamilia.SelectedIndex = 0
            cbFamilia.EndUpdate()
        End If
        cargandoCombos = False
    End Sub
    ''' <summary>
    ''' The subfamily list depends on the family chosen. With no family chosen it shows only
    ''' &lt;NINGUNA&gt;. Setting its index also cascades into CargaComboGrupos, which then resets
    ''' the group combo.
    ''' </summary>
    Private Sub CargaComboSubFamilias()
        Dim ds As DataSet
        If cbFamilia.SelectedIndex <= 0 Then
            cbSubfamilia.Items.Clear()
            cbSubfamilia.Items.Add("<NINGUNA>")
            cbSubfamilia.SelectedIndex = 0
            Exit Sub
        End If
        If subfamilias <> "" Then
            ' The family code is the last two characters of the selected "Nombre - NFamilia" item.
            Dim nFamilia As String = Replace(Microsoft.VisualBasic.Right(cbFamilia.Text, 2), "'", "''")
            ConsultaSQL("SELECT  Subfamilias.NSubfamilia,Subfamilias.Nombre,count(Articulos.NArticulo) As NumArt  FROM Subfamilias  INNER JOIN Articulos  On Articulos.NSubFamilia=Subfamilias.NSubFamilia" _
                        & "  WHERE Subfamilias.NFamilia='" & nFamilia & "' and  Subfamilias.NSubfamilia in (" & subfamilias & ")  Group By Subfamilias.NSubfamilia,Subfamilias.Nombre ORDER BY NSubfamilia", ds)
            cbSubfamilia.BeginUpdate()
            cbSubfamilia.Items.Clear()
            cbSubfamilia.Items.Add("<TODAS>")
            Dim dr As DataRow
            For Each dr In ds.Tables(0).Rows
                cbSubfamilia.Items.Add(CStr(dr.Item("Nombre")).Trim + " - " + dr.Item("NSubfamilia"))
            Next
            cbSubfamilia.SelectedIndex = 0
            cbSubfamilia.EndUpdate()
        End If
    End Sub
    ''' <summary>
    ''' Same cascade one level down: groups are listed only for a selected subfamily, and only those
    ''' in the related products' grupos list.
    ''' </summary>
    Private Sub CargaComboGrupos()
        Dim ds As DataSet
        If cbSubfamilia.SelectedIndex <= 0 Then
            cbGrupo.Items.Clear()
            cbGrupo.Items.Add("<NINGUNO>")
            cbGrupo.SelectedIndex = 0
            Exit Sub
        End If
        If grupos <> "" Then
            ' The subfamily code is the last four characters of the selected "Nombre -
            ' NSubfamilia" item.
            Dim nSubfamilia As String = Replace(Microsoft.VisualBasic.Right(cbSubfamilia.Text, 4), "'", "''")
            ConsultaSQL("SELECT  Grupos.NGrupo,Grupos.Nombre,count(Articulos.NArticulo) As NumArt FROM Grupos INNER JOIN Articulos  On Articulos.NGrupo=Grupos.NGrupo  " _
                        & " WHERE Grupos.NSubFamilia='" & nSubfamilia & "'  and  Grupos.NGrupo in (" & grupos & ")  " _
                        & " Group By Grupos.NGrupo,Grupos.Nombre  ORDER BY  Grupos.NGrupo", ds)
            cbGrupo.BeginUpdate()
            cbGrupo.Items.Clear()
            cbGrupo.Items.Add("<TODAS>")
            Dim dr As DataRow
            For Each dr In ds.Tables(0).Rows
                cbGrupo.Items.Add(CStr(dr.Item("Nombre")).Trim + " - " + dr.Item("NGrupo"))
            Next
            cbGrupo.SelectedIndex = 0
            cbGrupo.EndUpdate()
        End If
    End Sub

    Private Sub lbPaginaProducto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbPaginaProducto.LinkClicked
        ' The stored address is opened only when it is an absolute http or https URI, so
        ' Process.Start receives nothing else from the data sheet.
        If CStr(lbPaginaProducto.Tag) <> "" AndAlso EsDireccionWeb(CStr(lbPaginaProducto.Tag)) Then
            Process.Start(CStr(lbPaginaProducto.Tag))
        End If
    End Sub

    ''' <summary>
    ''' Returns False for text that is not an absolute URI, or for any scheme other than http or
    ''' https.
    ''' </summary>
    Private Shared Function EsDireccionWeb(ByVal direccion As String) As Boolean
        Dim destino As Uri = Nothing
        If Not Uri.TryCreate(direccion, UriKind.Absolute, destino) Then Return False
        Return destino.Scheme = Uri.UriSchemeHttp OrElse destino.Scheme = Uri.UriSchemeHttps
    End Function

    Private Sub lbManual_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbManual.LinkClicked
        If CStr(lbManual.Tag) <> "" AndAlso EsDireccionWeb(CStr(lbManual.Tag)) Then
            Process.Start(CStr(lbManual.Tag))

        End If
    End Sub
    Private Sub cbFamilia_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbFamilia.KeyPress
        ' The keystroke is passed to RellenaCombo, and its result decides whether the combo's
        ' default key handling is suppressed.
        e.Handled = RellenaCombo(cbFamilia, Asc(e.KeyChar))
    End Sub

    ''' <summary>
    ''' Changing the family refills the subfamilies, which in turn refills the groups.
    ''' </summary>
    Private Sub cbFamilia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFamilia.SelectedIndexChanged
        CargaComboSubFamilias()
    End Sub

    Private Sub cbSubfamilia_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbSubfamilia.KeyPress
        e.Handled = RellenaCombo(cbSubfamilia, Asc(e.KeyChar))
    End Sub

    Private Sub cbSubfamilia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSubfamilia.SelectedIndexChanged
        CargaComboGrupos()
    End Sub

    Private Sub cbGrupo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbGrupo.KeyPress
        e.Handled = RellenaCombo(cbGrupo, Asc(e.KeyChar))
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirFicha()
    End Sub

    ''' <summary>
    ''' Ficha del artículo local con este código del catálogo, con las opciones de
    ''' dlgOpcionesImpresion: se envía por correo o se muestra para imprimir.
    ''' </summary>
    Private Sub ImprimirFicha()
        Dim Ds As DataSet
        Dim Opciones As dlgOpcionesImpresion
        Dim Ficha As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim TipoPrecio As Integer

        ' The local article is found by its external code through a parameter, on the UI thread's
        ' Conexion rather than the worker's conHilo.
        Dim Comando As New SqlClient.SqlCommand("SELECT NArticulo FROM Articulos WHERE CodExterno=@CodExterno", Conexion)
        Comando.Parameters.AddWithValue("@CodExterno", NArticuloOnline)
        Ds = New DataSet
        Dim Adaptador As New SqlClient.SqlDataAdapter(Comando)
        Adaptador.Fill(Ds)
        If Ds.Tables(0).Rows.Count = 0 Then
            MsgBox("El artículo no está dado de alta", MsgBoxStyle.Information)
            Exit Sub
        End If
        Opciones = New dlgOpcionesImpresion
        Opciones.Owner = Me
        Opciones.ShowDialog()
        ' Nothing is generated if the options dialog was closed without confirming.
        If Not Opciones.ok Then Exit Sub

        ' The price type is 1 for the recommended retail price and 2 for a manual price. If
        ' neither option is checked it stays at the Integer default of 0.
        If Opciones.rbPvpRecomendado.Checked Then
            TipoPrecio = 1
        ElseIf Opciones.rbPvpManual.Checked Then
            TipoPrecio = 2
        End If
        Ficha = GenerarFichaArticulo(ExtraeCampo(Ds.Tables(0).Rows(0)("NArticulo"), ""), Opciones.chImprimirPrecio.Checked, Opciones.chImprimirCaracteristicas.Checked, TipoPrecio, Opciones.chIvaIncluido.Checked, Opciones.txtPrecio.Text, Opciones.txtCondiciones.Text)
        If Ficha Is Nothing Then
            MsgBox("No se pudo generar la ficha del artículo", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The generated report either goes to the mail dialog together with the article number or
        ' is shown in a preview window.
        If Opciones.chEnviarEMail.Checked Then
            Dim Correo As New dlgCorreo2
            Correo.Owner = Me
            Correo.tipoEnvio = "Ficha"
            Correo.ficha = Ficha
            Correo.Articulo = ExtraeCampo(Ds.Tables(0).Rows(0)("NArticulo"), "")
            Correo.ShowDialog()
        Else
            Dim Pantalla As New frmImprimir
            Pantalla.Text = "Vista Previa"
            Pantalla.Impresora.ReportSource = Ficha
            Pantalla.ShowDialog()
        End If
    End Sub

    Private Sub CopiarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarToolStripMenuItem.Click
        ' Copies the product image as currently shown. It may still be Nothing while the download
        ' is running.
        If Not imgFicha.Image Is Nothing Then
            Clipboard.SetImage(imgFicha.Image)
        End If
    End Sub

    Private Sub GuardarComoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarComoToolStripMenuItem.Click
        If Not imgFicha.Image Is Nothing Then
            If guardarImg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                imgFicha.Image.Save(guardarImg.FileName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copy and save for the brand image work the same way as for the product image, using the same
    ''' save dialog.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If Not imgMarca.Image Is Nothing Then
            Clipboard.SetImage(imgMarca.Image)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If Not imgMarca.Image Is Nothing Then
            If guardarImg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                imgMarca.Image.Save(guardarImg.FileName)
            End If
        End If
    End Sub
End Class
