''' <summary>
''' Rebuilds the brand table and a three-level category tree (families, subfamilies, groups) from
''' local XML catalogue exports, then rebuilds articles and barcodes from a product index plus one
''' XML document per product fetched over HTTP. The category import makes three passes over the same
''' category rows: top-level categories become families, categories whose parent is a family become
''' subfamilies, and categories whose parent is a subfamily become groups. An in-memory
''' dsImportacion dataset carries each created row's external ID and code from one pass to the next.
''' The article import finds categories through the codExterno columns written by the category
''' import, so the category import must run first.
''' </summary>
Public Class dlgImportacionArticulos

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click

        Dim dsMarcas As New DataSet, drMarca As DataRow
        lbInformacion.Text = "Leyendo marcas"
        Application.DoEvents()
        ' The whole brand list is loaded first; its rows are read from the inferred "Supplier"
        ' table.
        dsMarcas.ReadXml("E:\iccat\export_urls_rich2.xml", XmlReadMode.Auto)

        ' The brand table is emptied and refilled rather than merged, so every existing brand is
        ' replaced by the file's contents.
        EjecutaSQL("Delete Marcas")

        Barra.Maximum = dsMarcas.Tables("Supplier").Rows.Count
        Barra.Value = 0
        lbInformacion.Text = "Importando marcas"
        Application.DoEvents()
        For Each drMarca In dsMarcas.Tables("Supplier").Rows
            ' The supplier ID is padded to four digits, so supplier 7 becomes "0007", the same
            ' form the article import writes into Articulos.NMarca. The name is upper-cased, cut
            ' to 50 characters, and any apostrophe becomes an acute accent so it cannot end the
            ' SQL string literal.
            EjecutaSQL("insert into Marcas (NMarca,Nombre) values ('" & Format(CDbl(ExtraeCampo(drMarca.Item("supplier_id"), 0)), "0000") & "','" & Replace(Mid(ExtraeCampo(drMarca.Item("Name"), "").ToUpper(), 1, 50), "'", "´") & "')")
            Barra.Value += 1
            Application.DoEvents()
        Next
        Barra.Value = 0
        Application.DoEvents()

        Dim dsFamilias As New DataSet, drFamilia As DataRow
        lbInformacion.Text = "Leyendo Familias"
        Application.DoEvents()
        dsFamilias.ReadXml("E:\iccat\categories.xml", XmlReadMode.Auto)

        ' Typed in-memory dataset, never written to the database, that maps each imported category
        ' ID to the code it was given so later passes can find a parent's code.
        Dim Importacion As New dsImportacion

        ' The third table that ReadXml infers from the categories file holds the category rows;
        ' the Category_ParentCategory and Category_Name relations hang from it.
        Barra.Maximum = dsFamilias.Tables(2).Rows.Count
        Barra.Value = 0
        lbInformacion.Text = "Importando Familias"
        Application.DoEvents()


        Dim drNombre As DataRow
        Dim NombreFamilia As String
        Dim NombreSubFamilia As String
        Dim NombreGrupo As String

        Dim CodigoFamilia As String
        Dim CodigoSubFamilia As String
        Dim CodigoGrupo As String
        EjecutaSQL("Delete familias")
        EjecutaSQL("Delete SubFamilias")
        EjecutaSQL("Delete Grupos")

        For Each drFamilia In dsFamilias.Tables(2).Rows

            ' Only categories whose parent ID is "1" are treated as families in this pass.
            If drFamilia.GetChildRows("Category_ParentCategory")(0).Item(1) = "1" Then
                For Each drNombre In drFamilia.GetChildRows("Category_Name")
                    ' Only name rows whose second column is "6" are used, with the text taken from
                    ' the fifth column. Each matching non-empty name produces its own family.
                    If drNombre.Item(1) = "6" Then
                        NombreFamilia = drNombre.Item(4)
                        If NombreFamilia <> "" Then
                            ' Gets the next two-digit family code from the database, so each
                            ' insert must finish before the next call. For example, with families
                            ' up to "02" already present, the next code is "03".
                            CodigoFamilia = AsignarCodigoFamilia()

                            EjecutaSQL("insert into Familias (NFamilia,Nombre,codExterno) values ('" & CodigoFamilia & "','" & Replace(Mid(NombreFamilia.ToUpper(), 1, 50), "'", "´") & "','" & CDbl(ExtraeCampo(drFamilia.Item("ID"), "")) & "')")
                            ' Every family gets a placeholder subfamily "xx00" and group "xx0000"
                            ' named RAIZ. Articles filed directly under a family use these codes,
                            ' and the code generators start numbering above "00" because of them.
                            EjecutaSQL("insert into SubFamilias (NSubFamilia,NFamilia,Nombre) values ('" & CodigoFamilia & "00','" & CodigoFamilia & "','RAIZ')")
                            EjecutaSQL("insert into Grupos (NGrupo,NSubFamilia,NFamilia,Nombre) values ('" & CodigoFamilia & "0000','" & CodigoFamilia & "00','" & CodigoFamilia & "','RAIZ')")

                            ' Records external ID, cleaned name and family code so the subfamily
                            ' pass can resolve a parent ID to its family code.
                            Importacion.Familias.AddFamiliasRow(CDbl(ExtraeCampo(drFamilia.Item("ID"), "")), Replace(Mid(NombreFamilia.ToUpper(), 1, 50), "'", "´"), CodigoFamilia)

                        End If
                    End If
                Next
            End If
            Barra.Value += 1
            Application.DoEvents()
        Next
        Barra.Value = 0

        ' Second pass over the same category rows: a row becomes a subfamily only when its parent
        ' ID matches a family created above.
        Barra.Maximum = dsFamilias.Tables(2).Rows.Count
        Barra.Value = 0
        lbInformacion.Text = "Importando SubFamilias"
        Application.DoEvents()

        Dim dtFamilia As DataTable
        Dim dvFamilia As DataView

        For Each drFamilia In dsFamilias.Tables(2).Rows

            ' Filters the in-memory families by the parent's external ID. Apostrophes are doubled
            ' to fit the DataView filter syntax.
            dvFamilia = New DataView(Importacion.Tables("Familias"), "ID='" & Replace(drFamilia.GetChildRows("Category_ParentCategory")(0).Item(1).ToString(), "'", "''") & "'", "", DataViewRowState.CurrentRows)
            dtFamilia = dvFamilia.ToTable

            If dtFamilia.Rows.Count > 0 Then


                For Each drNombre In drFamilia.GetChildRows("Category_Name")
                    If drNombre.Item(1) = "6" Then
                        NombreSubFamilia = drNombre.Item(4)
                        If NombreSubFamilia <> "" Then
                            ' The subfamily code is the family code followed by two digits. For
                            ' family "03", which already holds RAIZ "0300", the first subfamily
                            ' becomes "0301", then "0302".
                            CodigoSubFamilia = dtFamilia.Rows(0).Item("NFamilia") & AsignarCodigoSubFamilia(dtFamilia.Rows(0).Item("NFamilia"))

                            EjecutaSQL("insert into SubFamilias (NSubFamilia,NFamilia,Nombre,codExterno) values ('" & CodigoSubFamilia & "','" & dtFamilia.Rows(0).Item("NFamilia") & "','" & Replace(Mid(NombreSubFamilia.ToUpper(), 1, 50), "'", "´") & "','" & CDbl(ExtraeCampo(drFamilia.Item("ID"), "")) & "')")
                            ' Each new subfamily gets its own RAIZ group, "xxyy00", the code the
                            ' article import uses for articles filed directly under a subfamily.
                            EjecutaSQL("insert into Grupos (NGrupo,NSubFamilia,NFamilia,Nombre) values ('" & CodigoSubFamilia & "00','" & CodigoSubFamilia & "','" & dtFamilia.Rows(0).Item("NFamilia") & "','RAIZ')")


                            Importacion.SubFamilias.AddSubFamiliasRow(CDbl(ExtraeCampo(drFamilia.Item("ID"), "")), Replace(Mid(NombreSubFamilia.ToUpper(), 1, 50), "'", "´"), dtFamilia.Rows(0).Item("NFamilia"), CodigoSubFamilia)


                        End If
                    End If
                Next
            End If
            Barra.Value += 1
            Application.DoEvents()
        Next
        Barra.Value = 0


        ' Third pass: a category becomes a group only when its parent is a subfamily created in
        ' the second pass. Categories nested deeper than that are not looked up.
        Barra.Maximum = dsFamilias.Tables(2).Rows.Count
        Barra.Value = 0
        lbInformacion.Text = "Importando Grupos"
        Application.DoEvents()

        Dim dtGrupo As DataTable
        Dim dvGrupo As DataView

        For Each drFamilia In dsFamilias.Tables(2).Rows

            dvGrupo = New DataView(Importacion.Tables("SubFamilias"), "ID='" & Replace(drFamilia.GetChildRows("Category_ParentCategory")(0).Item(1).ToString(), "'", "''") & "'", "", DataViewRowState.CurrentRows)
            dtGrupo = dvGrupo.ToTable

            If dtGrupo.Rows.Count > 0 Then


                For Each drNombre In drFamilia.GetChildRows("Category_Name")
                    If drNombre.Item(1) = "6" Then
                        NombreGrupo = drNombre.Item(4)
                        If NombreGrupo <> "" Then
                            ' The group code is the subfamily code followed by two digits. Under
                            ' subfamily "0301", which already has RAIZ "030100", the first group
                            ' is "030101".
                            CodigoGrupo = dtGrupo.Rows(0).Item("NSubFamilia") & AsignarCodigoGrupo(dtGrupo.Rows(0).Item("NFamilia"), dtGrupo.Rows(0).Item("NSubFamilia"))

                            EjecutaSQL("insert into Grupos (NGrupo,NSubFamilia,NFamilia,Nombre,codExterno) values ('" & CodigoGrupo & "','" & dtGrupo.Rows(0).Item("NSubFamilia") & "','" & dtGrupo.Rows(0).Item("NFamilia") & "','" & Replace(Mid(NombreGrupo.ToUpper(), 1, 50), "'", "´") & "','" & CDbl(ExtraeCampo(drFamilia.Item("ID"), "")) & "')")
                            Importacion.Grupos.AddGruposRow(CDbl(ExtraeCampo(drFamilia.Item("ID"), "")), Replace(Mid(NombreGrupo.ToUpper(), 1, 50), "'", "´"), dtGrupo.Rows(0).Item("NFamilia"), dtGrupo.Rows(0).Item("NSubFamilia"), CodigoGrupo)
                        End If
                    End If
                Next
            End If
            Barra.Value += 1
            Application.DoEvents()
        Next
        Barra.Value = 0


    End Sub

    Private Function AsignarCodigoFamilia() As String

        Dim ds As DataSet, dr As DataRow
        ' Reads the highest family code plus one in a single aggregate row. An empty table yields
        ' NULL, handled as "01".
        ConsultaSQL("SELECT MAX(NFamilia)+1 FROM Familias", ds)
        For Each dr In ds.Tables(0).Rows
            If IsDBNull(dr(0)) Then
                AsignarCodigoFamilia = "01"
            Else
                ' Pads the number to two digits, so 3 becomes "03".
                AsignarCodigoFamilia = Format(ExtraeCampo(dr(0), "01"), "00")

            End If
        Next


    End Function

    Private Function AsignarCodigoSubFamilia(ByVal NFamilia As String) As String

        Dim ds As DataSet, dr As DataRow
        ' Characters 3 and 4 of a subfamily code are its own number within the family. The maximum
        ' is taken only over the given family's subfamilies.
        ConsultaSQL("SELECT MAX(substring(NSubfamilia,3,2))+1 FROM Subfamilias WHERE NFamilia='" & NFamilia & "'", ds)
        For Each dr In ds.Tables(0).Rows
            If IsDBNull(dr(0)) Then
                AsignarCodigoSubFamilia = "01"
            Else
                AsignarCodigoSubFamilia = Format(ExtraeCampo(dr(0), "01"), "00")

            End If
        Next
    End Function

    Private Function AsignarCodigoGrupo(ByVal NFamilia As String, ByVal NSubFamilia As String) As String

        Dim ds As DataSet, dr As DataRow
        ' Characters 5 and 6 of a group code are its number within the subfamily. The search is
        ' limited to the given family and subfamily.
        ConsultaSQL("SELECT MAX(substring(NGrupo,5,2))+1 FROM Grupos WHERE NSubfamilia='" & NSubFamilia & "' AND NFamilia='" & NFamilia & "'", ds)
        For Each dr In ds.Tables(0).Rows
            If IsDBNull(dr(0)) Then
                AsignarCodigoGrupo = "01"
            Else
                AsignarCodigoGrupo = Format(ExtraeCampo(dr(0), "01"), "00")

            End If
        Next
    End Function

    Private Sub btnImportarArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportarArticulos.Click
        Dim dsArticulosNuevos As New DataSet

        Dim dsArticulos As New DataSet, drArticulo As DataRow
        lbInformacion.Text = "Leyendo Articulos"
        Application.DoEvents()
        ' The product index's second inferred table holds one row per product. Each row gives the
        ' product's document path on the catalogue server, its category, supplier and markets.
        dsArticulos.ReadXml("E:\iccat\files.index.xml", XmlReadMode.Auto)

        Dim dsIccecat As New DataSet
        dsIccecat.ReadXml("E:\iccat\categories.xml", XmlReadMode.Auto)


        Dim Importacion As New dsImportacion

        Dim dsGrupos As DataSet
        ' The three category tables are loaded once, so every article is matched against them in
        ' memory instead of with one query per article.
        ConsultaSQL("Select * from Grupos ", dsGrupos)

        Dim dsFamilias As DataSet
        ConsultaSQL("Select * from Familias ", dsFamilias)

        Dim dsSubFamilias As DataSet
        ConsultaSQL("Select * from SubFamilias ", dsSubFamilias)

        ' The old articles and barcodes are deleted and the new ones written in one transaction on
        ' Conexion, kept only when every article is read and written: an error (a product the
        ' catalogue server can't give) leaves both tables as they were.
        IniciaTransaccionConexion()
        Try
        EjecutaSQL("Delete Articulos")
        EjecutaSQL("Delete CodigosBarras")

        Dim NArticulo As String
        Dim CatID As String
        Dim NFamilia As String
        Dim NSubFamilia As String
        Dim NGrupo As String
        Dim NMarca As String
        Dim Referencia As String
        Dim Nombre As String
        Dim ImagenGrande As String
        Dim ImagenPequeña As String
        Dim Descripcion As String

        ' The bar advances for every index row, including products that are skipped.
        Barra.Maximum = dsArticulos.Tables(1).Rows.Count
        Barra.Value = 0
        lbInformacion.Text = "Importando Articulos"
        Application.DoEvents()
        For Each drArticulo In dsArticulos.Tables(1).Rows
            Dim ArticuloNuevo As Boolean
            ' Only products whose On_Market value is "1" are imported. Every other row just
            ' advances the progress bar.
            If drArticulo.Item("On_Market") = "1" Then
                ArticuloNuevo = True
            Else
                ArticuloNuevo = False
            End If

            If ArticuloNuevo Then
                Dim mercadoEs As Boolean = False
                ' A product with no country market list counts as available. One with a list is
                ' imported only if some entry reads "ES", in any case.
                If drArticulo.GetChildRows("file_Country_Markets").Length > 0 Then
                    For Each drcom As DataRow In drArticulo.GetChildRows("file_Country_Markets")(0).GetChildRows("Country_Markets_Country_Market")
                        If drcom.Item(0).ToString.ToUpper = "ES" Then mercadoEs = True
                    Next
                Else
                    mercadoEs = True
                End If
                If mercadoEs Then

                    Dim dsdatosAriculo As New DataSet
                    Dim cre As New System.Net.NetworkCredential
                    cre.UserName = "USUARIO_ICECAT"
                    cre.Password = "CLAVE_ICECAT"
                    Dim cc As New System.Net.CredentialCache
                    ' Fetches the product's own XML document using Basic authentication, at the
                    ' path held in the index row's second column.
                    cc.Add(New System.Uri("http://data.icecat.biz/" & drArticulo.Item(1)), "Basic", cre)
                    Dim req As Net.HttpWebRequest = System.Net.HttpWebRequest.Create("http://data.icecat.biz/" & drArticulo.Item(1))
                    req.Credentials = cc
                    ' The response is saved to a temporary file and read back with
                    ' DataSet.ReadXml. The Finally blocks close the response and delete the file
                    ' even when loading or reading fails.
                    Dim rutaTemp As String = System.IO.Path.GetTempFileName()
                    Dim resp As Net.HttpWebResponse = req.GetResponse()
                    Dim xml As Object = New System.Xml.XmlDocument
                    Try
                        xml.Load(resp.GetResponseStream())
                        xml.Save(rutaTemp)
                    Finally
                        resp.Close()
                    End Try
                    Try
                        dsdatosAriculo.ReadXml(rutaTemp, XmlReadMode.Auto)
                    Finally
                        System.IO.File.Delete(rutaTemp)
                    End Try


                    NArticulo = drArticulo.Item("Product_ID")
                    CatID = drArticulo.Item("CatID")
                    NMarca = drArticulo.Item("Supplier_Id")


                    ' The category ID is matched first against families, then subfamilies, then
                    ' groups, through the codExterno values written by the category import. A
                    ' family match falls to its RAIZ codes: family "03" gives subfamily "0300" and
                    ' group "030000".
                    Dim dvFam As New DataView(dsFamilias.Tables(0), "codExterno='" & Replace(CatID, "'", "''") & "'", "", DataViewRowState.CurrentRows)
                    If dvFam.ToTable.Rows.Count > 0 Then
                        NFamilia = ExtraeCampo(dvFam.ToTable.Rows(0).Item("NFamilia"), "")
                        NSubFamilia = NFamilia & "00"
                        NGrupo = NSubFamilia & "00"
                    Else
                        Dim dvSubfam As New DataView(dsSubFamilias.Tables(0), "codExterno='" & Replace(CatID, "'", "''") & "'", "", DataViewRowState.CurrentRows)

                        If dvSubfam.ToTable.Rows.Count > 0 Then
                            NFamilia = ExtraeCampo(dvSubfam.ToTable.Rows(0).Item("NFamilia"), "")
                            NSubFamilia = ExtraeCampo(dvSubfam.ToTable.Rows(0).Item("NSubFamilia"), "")
                            NGrupo = NSubFamilia & "00"
                        Else
                            ' Matches a group directly, taking all three codes from its row.
                            Dim dvg As New DataView(dsGrupos.Tables(0), "codExterno='" & Replace(CatID, "'", "''") & "'", "", DataViewRowState.CurrentRows)
                            If dvg.ToTable.Rows.Count > 0 Then
                                NFamilia = ExtraeCampo(dvg.ToTable.Rows(0).Item("NFamilia"), "")
                                NSubFamilia = ExtraeCampo(dvg.ToTable.Rows(0).Item("NSubFamilia"), "")
                                NGrupo = ExtraeCampo(dvg.ToTable.Rows(0).Item("NGrupo"), "")
                            Else
                                ' A category the import did not create leaves the article under
                                ' the all-zero codes for family, subfamily and group.
                                NFamilia = "00"
                                NGrupo = "000000"
                                NSubFamilia = "0000"

                            End If
                        End If


                    End If

                    Referencia = drArticulo.Item("Prod_Id")

                    ' Name, images and descriptions come from the first row of the fetched
                    ' document's first table, not from the index row.
                    Nombre = dsdatosAriculo.Tables(0).Rows(0).Item("Name")


                    Dim Des1 As Object, Des2 As String
                    Des1 = ""
                    Des2 = ""
                    ' Short description with LangId "6" is preferred. When it is absent or empty,
                    ' the LangId "1" text is used instead, and the description stays empty when
                    ' neither exists.
                    For Each drDescripciones As DataRow In dsdatosAriculo.Tables(0).Rows(0).GetChildRows("Product_ProductDescription")
                        If drDescripciones.Item("LangId") = "1" Then
                            Des1 = drDescripciones.Item("ShortDesc")
                        End If
                        If drDescripciones.Item("LangId") = "6" Then
                            Des2 = drDescripciones.Item("ShortDesc")
                        End If
                    Next
                    If Des2 = "" Then Descripcion = Des1 Else Descripcion = Des2


                    ImagenPequeña = dsdatosAriculo.Tables(0).Rows(0).Item("LowPic")
                    ImagenGrande = dsdatosAriculo.Tables(0).Rows(0).Item("HighPic")


                    ' The name is cut to 100 characters. The brand ID is padded to four digits so
                    ' it matches the brand codes, for example 7 becomes "0007".
                    EjecutaSQL("Insert into Articulos (NArticulo,Referencia,Nombre,NFamilia,NSubFamilia,NGrupo,NMarca,Url_Imagen,Url_Imagen2,Descripcion) values('" & Replace(NArticulo, "'", "''") & "','" & Replace(Referencia, "'", "''") & "','" & Replace(Mid(Nombre, 1, 100), "'", "´") & "','" & NFamilia & "','" & NSubFamilia & "','" & NGrupo & "','" & Format(CDbl(NMarca), "0000") & "','" & Replace(ImagenPequeña, "'", "''") & "','" & Replace(ImagenGrande, "'", "''") & "','" & Replace(Descripcion, "'", "´") & "')")


                    ' One barcode row is written for each EAN/UPC entry the index lists under the
                    ' product. A product without the list gets none.
                    If drArticulo.GetChildRows("file_EAN_UPCS").Length > 0 Then
                        For Each drEan As DataRow In drArticulo.GetChildRows("file_EAN_UPCS")(0).GetChildRows("EAN_UPCS_EAN_UPC")
                            EjecutaSQL("Insert into CodigosBarras (NArticulo,CodigoBarras) values('" & Replace(NArticulo, "'", "''") & "','" & Replace(drEan.Item(0).ToString(), "'", "''") & "')")
                        Next
                    End If
                    dsdatosAriculo.Dispose()
                End If

            End If

            ' The guard stops the bar one step short of Maximum, so assigning Value can never go
            ' past its allowed range.
            If Barra.Value + 1 < Barra.Maximum Then Barra.Value += 1
            Application.DoEvents()
        Next
        Catch
            ' Rethrowing after the False close passes the original error to the caller once the
            ' transaction has ended.
            FinTransaccionConexion(False)
            Throw
        End Try
        Barra.Value = 0


        ' The completion message appears only when the closing call with True returns True.
        If FinTransaccionConexion(True) Then MsgBox("Fin de la importacion.")
    End Sub

End Class
