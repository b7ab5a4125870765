' Fills the product editor's data-sheet, related-article, supplier-reference and barcode views for
' one article. CargarRelacionados downloads the article's XML data sheet to temp.xml and reads it
' into an inferred DataSet. It then copies the descriptions, features and feature groups into the
' typed tables of car. Related products in that sheet are matched to local articles by external
' code and added to rel, and their family, subfamily and group codes are gathered into quoted
' lists. CargaReferencias and CargarCodigosBarras query the database directly and fill
' dgReferencias and dgCodigosBarras.
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' False while CargaReferencias is filling dgReferencias, and True once the grid is fully
    ''' loaded.
    ''' </summary>
    Dim referenciasCargadas As Boolean
    Private Sub CargarRelacionados(ByVal NArticulo As String)
        Dim ds As New System.Data.DataSet
        Dim rst As DataSet
        Dim dtChild As System.Data.DataTable
        ' descargando is True only for the duration of the download call.
        descargando = True
        ModuloComun.DownloadFileFromHttpOrFtp("http://data.icecat.biz/export/freexml.int/ES/" & NArticulo & ".xml", System.Windows.Forms.Application.StartupPath & "\temp.xml", True, "ICECAT_USER", "ICECAT_PASSWORD")
        descargando = False
        Dim settings As New System.Xml.XmlReaderSettings
        ' The DOCTYPE is ignored and no resolver is set, so the reader fetches no external
        ' resources named in the file.
        settings.DtdProcessing = System.Xml.DtdProcessing.Ignore
        settings.XmlResolver = Nothing
        Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(System.Windows.Forms.Application.StartupPath & "\temp.xml", settings)
            ' With XmlReadMode.Auto the schema is inferred: each repeated element becomes a table
            ' and nesting becomes relations named Parent_Child, which is where names like
            ' "ProductFeature_Feature" below come from.
            ds.ReadXml(reader, XmlReadMode.Auto)
        End Using
        'Descripciones
        cargandoCaracteristicas = True
        ' With no ProductDescription table, the form's own name and description are used instead.
        ' With a table that has no rows, General is left empty.
        Dim dtDescripciones As System.Data.DataTable = ds.Tables("ProductDescription")
        car.General.Rows.Clear()
        If dtDescripciones Is Nothing Then
            car.General.AddGeneralRow(Me.txtNombre.Text, Me.txtDescripcion.Text, "", "")
        Else
            If dtDescripciones.Rows.Count > 0 Then
                car.General.AddGeneralRow(ModuloComun.ExtraeCampo(dtDescripciones.Rows(0)("ShortDesc"), ""), ModuloComun.ExtraeCampo(dtDescripciones.Rows(0)("LongDesc"), ""), ModuloComun.ExtraeCampo(dtDescripciones.Rows(0)("URL"), ""), ModuloComun.ExtraeCampo(dtDescripciones.Rows(0)("ManualPDFURL"), ""))
            End If
        End If

        'Caracteristicas Item
        dtChild = ds.Tables("ProductFeature")

        car.Caracteristicas.Rows.Clear()
        If dtChild IsNot Nothing Then
        For Each drPadre As System.Data.DataRow In dtChild.Rows
            ' Features whose name is "Source data-sheet" are skipped. Indexing (0) assumes every
            ' ProductFeature has a Feature child holding a Name child, and throws if one is
            ' missing.
            If (ModuloComun.ExtraeCampo(drPadre.GetChildRows("ProductFeature_Feature")(0).GetChildRows("Feature_Name")(0)("Value"), "")).ToString.Trim <> "Source data-sheet" Then
                ' CategoryFeatureGroup_ID links each feature to a row added to car.Grupos below.
                car.Caracteristicas.AddCaracteristicasRow(ModuloComun.ExtraeCampo(drPadre("ID"), ""), ModuloComun.ExtraeCampo(drPadre("CategoryFeatureGroup_ID"), ""), ModuloComun.ExtraeCampo(drPadre.GetChildRows("ProductFeature_Feature")(0).GetChildRows("Feature_Name")(0)("Value"), ""), ModuloComun.ExtraeCampo(drPadre("Presentation_Value"), ""), "")
            End If


        Next
        End If

        ' Each group's display name comes from the first Name under its first FeatureGroup child.
        dtChild = ds.Tables("CategoryFeatureGroup")
        car.Grupos.Rows.Clear()
        If dtChild IsNot Nothing Then
        For Each drPadre As System.Data.DataRow In dtChild.Rows
            car.Grupos.AddGruposRow(ModuloComun.ExtraeCampo(drPadre("ID"), ""), ModuloComun.ExtraeCampo(drPadre.GetChildRows("CategoryFeatureGroup_FeatureGroup")(0).GetChildRows("FeatureGroup_Name")(0)("Value"), ""))
        Next
        End If
        ' cargandoCaracteristicas stays True only while the three characteristic tables are being
        ' rebuilt.
        cargandoCaracteristicas = False

        'Referencia

        Dim drReferencia As System.Data.DataRow
        Dim EsPrincipal As Boolean
        Dim dtRelacionados As System.Data.DataTable
        dtRelacionados = ds.Tables("ProductRelated")
        rel.Rows.Clear()
        If Not IsNothing(dtRelacionados) Then
            ' The sorted view is built, but the loop below walks the table rows in document order.
            Dim dvRel As New DataView(ds.Tables("ProductRelated"), "", "Preferred DESC", DataViewRowState.CurrentRows)
            cargandoRelacionados = True
            ' cargandoRelacionados is True only while rel is being filled.
            For Each drRel As DataRow In ds.Tables("ProductRelated").Rows

                drReferencia = drRel.GetChildRows("ProductRelated_Product")(0)
                EsPrincipal = False
                ' A missing Preferred value counts as 0, so only an explicit 1 marks the related
                ' product as principal.
                If ModuloComun.ExtraeCampo(drRel("Preferred"), 0) = 1 Then
                    EsPrincipal = True

                End If
                ' The related product's Id is matched against Articulos.codExterno, with single
                ' quotes doubled. The brand comes through a left join, so articles without a brand
                ' still match.
                ModuloComun.ConsultaSQL("Select NArticulo,Referencia,Articulos.Nombre,NFamilia,NSubfamilia,NGrupo,Marcas.Nombre As Marca from Articulos LEFT OUTER JOIN Marcas ON Marcas.NMarca=Articulos.NMarca Where Articulos.codExterno='" & Replace(CStr(ModuloComun.ExtraeCampo(drReferencia("Id"), "")), "'", "''") & "'", rst, ModuloComun.conHilo, True)
                ' Related products with no local article are dropped. When several articles share
                ' the code, only the first row is used.
                If rst.Tables(0).Rows.Count > 0 Then
                    rel.AddRelacionadosRow(ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("NArticulo"), ""), ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("Referencia"), ""), ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("Nombre"), ""), EsPrincipal, "", ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("NFamilia"), ""), ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("NSubfamilia"), ""), ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("NGrupo"), ""), ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("Marca"), ""))
                    ' Each list grows as quoted, comma-terminated codes, for example "'F1','F2',".
                    ' Searching for the quoted code avoids adding duplicates. These lists are only
                    ' appended to in this method.
                    If Not familias.Contains("'" & ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("NFamilia"), "") & "'") Then familias = familias & "'" & ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("NFamilia"), "") & "',"
                    If Not subfamilias.Contains("'" & ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("NSubfamilia"), "") & "'") Then subfamilias = subfamilias & "'" & ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("NSubfamilia"), "") & "',"
                    If Not grupos.Contains("'" & ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("NGrupo"), "") & "'") Then grupos = grupos & "'" & ModuloComun.ExtraeCampo(rst.Tables(0).Rows(0)("NGrupo"), "") & "',"
                End If


            Next
            ' Removes the trailing comma, so "'F1','F2'," becomes "'F1','F2'".
            If familias <> "" Then familias = Mid(familias, 1, familias.Length - 1)

            If subfamilias <> "" Then subfamilias = Mid(subfamilias, 1, subfamilias.Length - 1)

            If grupos <> "" Then grupos = Mid(grupos, 1, grupos.Length - 1)

            cargandoRelacionados = False

        End If

    End Sub
    ''' <summary>
    ''' Lists each supplier's reference for the article, together with the net price and date of the
    ''' latest supplier invoice that contains it.
    ''' </summary>
    Private Sub CargaReferencias(ByVal NArticulo As String)
        referenciasCargadas = False
        Dim ds As New System.Data.DataSet
        Dim ultFac As DataSet
        Dim rstPrecios As DataSet
        dgReferencias.Rows.Clear()
        ' With the new-row placeholder turned off, Rows.Count - 1 points at the row just added,
        ' not at the placeholder.
        dgReferencias.AllowUserToAddRows = False

        ModuloComun.ConsultaSQL("Select   ReferenciasProveedores.NArticulo, ReferenciasProveedores.NProveedor, ReferenciasProveedores.Referencia, Proveedores.Nombre AS Proveedor  " & _
                                 " from ReferenciasProveedores  INNER JOIN  Proveedores ON ReferenciasProveedores.NProveedor = Proveedores.NProveedor  " & _
                                 "Where ReferenciasProveedores.NArticulo='" & Replace(NArticulo, "'", "''") & "' ", ds)
        For Each dr As DataRow In ds.Tables(0).Rows
            dgReferencias.Rows.Add()
            dgReferencias.Rows(dgReferencias.Rows.Count - 1).Cells(0).Value = ModuloComun.ExtraeCampo(dr("NProveedor"), "")
            dgReferencias.Rows(dgReferencias.Rows.Count - 1).Cells(1).Value = ModuloComun.ExtraeCampo(dr("Proveedor"), "")
            dgReferencias.Rows(dgReferencias.Rows.Count - 1).Cells(2).Value = ModuloComun.ExtraeCampo(dr("Referencia"), "")


            ' Returns one row per invoice of this article from this supplier, newest first; row 0
            ' supplies both the date and the invoice used for the price.
            ModuloComun.ConsultaSQL("Select  Max(FacturasProveedor.Fecha) AS UltFact,FacturasProveedor.NFactura from FacturasProveedor LEFT OUTER JOIN DetalleFacturaProveedor" & _
                                    " ON DetalleFacturaProveedor.NFactura=FacturasProveedor.NFactura Where NArticulo='" & Replace(NArticulo, "'", "''") & "' and NProveedor='" & Replace(CStr(ModuloComun.ExtraeCampo(dr("NProveedor"), "")), "'", "''") & "' Group By FacturasProveedor.NFactura Order By Max(FacturasProveedor.Fecha) DESC", ultFac)
            If ultFac.Tables(0).Rows.Count > 0 Then
                ' The price comes from the article's line on the newest invoice only. If that
                ' invoice has several lines for the article, the first one returned is used.
                ModuloComun.ConsultaSQL("Select Precio,Dto from DetalleFacturaProveedor Where NFactura='" & Replace(CStr(ModuloComun.ExtraeCampo(ultFac.Tables(0).Rows(0)("NFactura"), "")), "'", "''") & "' and NArticulo='" & Replace(NArticulo, "'", "''") & "'", rstPrecios)
                If rstPrecios.Tables(0).Rows.Count > 0 Then
                    Dim Precio As Object = 0
                    Dim Descuento As Double = 0
                    Descuento = ModuloComun.ExtraeCampo(rstPrecios.Tables(0).Rows(0)("Dto"), 0)
                    Precio = ModuloComun.ExtraeCampo(rstPrecios.Tables(0).Rows(0)("Precio"), 0)
                    ' Applies the discount as a percentage. For example, Precio 20 with Dto 10
                    ' gives 20 - (20*10)/100 = 18, shown as 18.00 (two decimals).
                    Precio = Precio - ((Precio * Descuento) / 100)
                    dgReferencias.Rows(dgReferencias.Rows.Count - 1).Cells(3).Value = Format(Precio, "0.00")
                    ' The date column is filled only when a price line was found, so a supplier
                    ' with invoices but no matching line shows neither value.
                    dgReferencias.Rows(dgReferencias.Rows.Count - 1).Cells(4).Value = ModuloComun.ExtraeCampo(ultFac.Tables(0).Rows(0)("UltFact"), "")
                End If

            End If


        Next
        ' The placeholder row is restored only after loading, so users can type new references.
        dgReferencias.AllowUserToAddRows = True
        referenciasCargadas = True

    End Sub

    ''' <summary>
    ''' Shows every barcode stored for the article, one per grid row.
    ''' </summary>
    Private Sub CargarCodigosBarras(ByVal NArticulo As String)
        Dim ds As System.Data.DataSet

        ModuloComun.ConsultaSQL("Select * from CodigosBarras Where NArticulo='" & Replace(NArticulo, "'", "''") & "'", ds)
        dgCodigosBarras.Rows.Clear()
        ' The placeholder is kept off during loading, so rows are added without it and it is
        ' re-enabled afterwards for manual entry.
        dgCodigosBarras.AllowUserToAddRows = False
        For Each dr As DataRow In ds.Tables(0).Rows
            Me.dgCodigosBarras.Rows.Add(ModuloComun.ExtraeCampo(dr("CodigoBarras"), ""))
        Next
        dgCodigosBarras.AllowUserToAddRows = True
    End Sub


End Class
