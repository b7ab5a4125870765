Imports System.Net
Imports System.Threading
Imports GestServicios.ModuloComun
Imports GestServicios.ConstantesRegistro
Imports System.IO

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

#Region "Campos"
    ''' <summary>
    ''' CargaDatosOnline sets this to True only when the icecat.biz name lookup succeeds, and to
    ''' False otherwise.
    ''' </summary>
    Public hayConexion As Boolean
    ''' <summary>
    ''' Raised at the start of CargaDatosOnline and cleared at its end, or by its abort and error
    ''' handlers. Timer1_Tick shows lbCargando while it is set.
    ''' </summary>
    Private cargandoOnline As Boolean
    ''' <summary>
    ''' Lets CompruebaRelacionados filter again after the list has already been loaded.
    ''' </summary>
    Private forzarFiltrado As Boolean
    ''' <summary>
    ''' Raised by frmArticulos_Load while it resets the family, subfamily and group combos.
    ''' CompruebaRelacionados returns at once while it is True.
    ''' </summary>
    Private cargandoCombos As Boolean

#End Region

#Region "Privados"

#Region "Control lvwNumerosSerie"

    ''' <summary>
    ''' Fills dgNumsSerie with the serial numbers of the given article, sorted by number. It can
    ''' narrow the list by part of the serial text and to serials still in stock. Each grid row
    ''' carries the numbers of its outgoing and incoming delivery notes and invoices and its ticket,
    ''' which the context-menu handlers open.
    ''' </summary>
    Private Sub CargarNumerosSerie(ByVal NArticulo As String)
        Dim dr As DataRow
        Dim ds As DataSet
        Dim Sql As String
        Dim Filtro As String
        Dim Compara As String
        Dim Campos() As String
        Dim Filtro1 As String
        Dim Filtro2 As String

        ' Quotes are doubled for the SQL literal; the wildcards on both sides match the text
        ' anywhere in the serial number.
        If chNumSerie.Checked = True Then
            Filtro1 = " and NumerosSerie.NumSerie like '%" & Replace(txtNumSerie.Text, "'", "''") & "%'"
        Else
            Filtro1=""
        End If
        If chStock.Checked=True then
            ' In stock means no outgoing delivery note, invoice or ticket; NULL and empty both
            ' count as none.
            Filtro2=" and (isNull(NumerosSerie.NAlbaranSalida,'')='' and isNull(NumerosSerie.NFacturaSalida,'')='' and isNull(NumerosSerie.NTicket,'')='') "
        else
            Filtro2=""
        end if

        ' The article filter is always added, so only this article's serials are listed, whatever
        ' the checkboxes say.
        Filtro = " and Articulos.NArticulo='" & Replace(NArticulo, "'", "''") & "'"

        ' The grid is cleared before the query, so it ends up empty when nothing matches.
        dgNumsSerie.Rows.Clear()
        ' "Where 1=1" lets every filter start with " and". The outer joins keep serial numbers
        ' that have no documents.
        ConsultaSQL("Select Articulos.NArticulo, Articulos.Nombre AS Articulo,NumerosSerie.NumSerie,NumerosSerie.MesesGarantia,NumerosSerie.Comentario,NAlbaranSalida,NAlbaranEntrada,NFacturaSalida,NFacturaEntrada,NumerosSerie.NTicket " & _
                    " From NumerosSerie LEFT OUTER JOIN Articulos ON NumerosSerie.NArticulo=Articulos.NArticulo" & _
                " LEFT OUTER JOIN AlbaranesEntrada ON AlbaranesEntrada.NAlbaran=NumerosSerie.NAlbaranEntrada " & _
                " LEFT OUTER JOIN Albaranes ON Albaranes.NAlbaran=NumerosSerie.NAlbaranSalida " & _
                " LEFT OUTER JOIN CabTicket ON CabTicket.NTicket=NumerosSerie.NTicket " & _
                " LEFT OUTER JOIN FacturasProveedor ON FacturasProveedor.NFactura=NumerosSerie.NFacturaEntrada " & _
                " LEFT OUTER JOIN Facturas ON Facturas.NFactura=NumerosSerie.NFacturaSalida " & _
                " Where 1=1 " & Filtro1 & Filtro & Filtro2 & " order by NumSerie", ds)
        ' Each database row becomes one grid row. Missing values are shown as empty text through
        ' the "" default passed to ExtraeCampo.
        For Each dr In ds.Tables(0).Rows
            dgNumsSerie.Rows.Add()
            dgNumsSerie.Rows(dgNumsSerie.Rows.Count - 1).Cells(cNumSerie.Name).Value = ExtraeCampo(dr("NumSerie"), "")
            dgNumsSerie.Rows(dgNumsSerie.Rows.Count - 1).Cells(cGarantia.Name).Value = ExtraeCampo(dr("MesesGarantia"), "")
            dgNumsSerie.Rows(dgNumsSerie.Rows.Count - 1).Cells(cComentario.Name).Value = ExtraeCampo(dr("Comentario"), "")
            dgNumsSerie.Rows(dgNumsSerie.Rows.Count - 1).Cells(cNAlbaranS.Name).Value = ExtraeCampo(dr("NAlbaranSalida"), "")
            dgNumsSerie.Rows(dgNumsSerie.Rows.Count - 1).Cells(cNAlbaranE.Name).Value = ExtraeCampo(dr("NAlbaranEntrada"), "")
            dgNumsSerie.Rows(dgNumsSerie.Rows.Count - 1).Cells(cNFacturaS.Name).Value = ExtraeCampo(dr("NFacturaSalida"), "")
            dgNumsSerie.Rows(dgNumsSerie.Rows.Count - 1).Cells(cNFacturaE.Name).Value = ExtraeCampo(dr("NFacturaEntrada"), "")
            dgNumsSerie.Rows(dgNumsSerie.Rows.Count - 1).Cells(cTicket.Name).Value = ExtraeCampo(dr("NTicket"), "")
            ' The row Tag holds the article number of the serial.
            dgNumsSerie.Rows(dgNumsSerie.Rows.Count - 1).Tag = ExtraeCampo(dr("NArticulo"), "")
        Next
    End Sub

    ''' <summary>
    ''' Reloads the serial list for the article now on screen, using the current state of the two
    ''' filter checkboxes.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        CargarNumerosSerie(lbCodigo.Text)
    End Sub

    ''' <summary>
    ''' Only shows or hides the search box. CargarNumerosSerie looks at chNumSerie, not at whether
    ''' the box is visible, and the list reloads only when Filtrar is pressed.
    ''' </summary>
    Private Sub chNumSerie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNumSerie.CheckedChanged
        If chNumSerie.Checked = True Then
            txtNumSerie.Visible = True
            txtNumSerie.Focus()
        Else
            txtNumSerie.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Works only when exactly one row is selected, and only when that row has an outgoing delivery
    ''' note. Archivado comes from the delivery note row. Facturado is True when its NFactura is not
    ''' empty. The current article code is passed as NArticuloSel.
    ''' </summary>
    Private Sub VerAlbaranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerAlbaranToolStripMenuItem.Click
        Dim rs As DataSet
        Dim f2 As frmDetalleAlbaran
        If dgNumsSerie.SelectedRows.Count <> 1 Then
            Exit Sub
        End If
        If CStr(dgNumsSerie.SelectedRows(0).Cells(cNAlbaranS.Name).Value) <> "" Then
            f2 = New frmDetalleAlbaran
            f2.Text = "Albarán " & CStr(dgNumsSerie.SelectedRows(0).Cells(cNAlbaranS.Name).Value)
            f2.NAlbaran = CStr(dgNumsSerie.SelectedRows(0).Cells(cNAlbaranS.Name).Value)
            f2.NArticuloSel = lbCodigo.Text
            ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & Replace(CStr(dgNumsSerie.SelectedRows(0).Cells(cNAlbaranS.Name).Value), "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                f2.Archivado = ExtraeCampo(rs.Tables(0).Rows(0)("Archivado"), False)
                f2.Facturado = IIf(ExtraeCampo(rs.Tables(0).Rows(0)("NFactura"), "") = "", False, True)
            End If
            Principal.AbrirForm(f2, "Albarán " & CStr(dgNumsSerie.SelectedRows(0).Cells(cNAlbaranS.Name).Value))
        End If
    End Sub

    ' Su texto es "Ver Albaran Entrada".
    Private Sub VerFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerFacturaToolStripMenuItem.Click
        Dim rs As DataSet
        Dim f2 As frmDetalleAlbaranEntrada
        If dgNumsSerie.SelectedRows.Count <> 1 Then
            Exit Sub
        End If
        ' Opens the incoming delivery note from the cNAlbaranE cell. It sets Archivado and
        ' Facturado the same way as the outgoing note but does not pass the article code.
        If CStr(dgNumsSerie.SelectedRows(0).Cells(cNAlbaranE.Name).Value) <> "" Then
            f2 = New frmDetalleAlbaranEntrada
            f2.Text = "Albarán Ent. " & CStr(dgNumsSerie.SelectedRows(0).Cells(cNAlbaranE.Name).Value)
            f2.NAlbaran = CStr(dgNumsSerie.SelectedRows(0).Cells(cNAlbaranE.Name).Value)
            ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Replace(CStr(dgNumsSerie.SelectedRows(0).Cells(cNAlbaranE.Name).Value), "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                f2.Archivado = ExtraeCampo(rs.Tables(0).Rows(0)("Archivado"), False)
                f2.Facturado = IIf(ExtraeCampo(rs.Tables(0).Rows(0)("NFactura"), "") = "", False, True)
            End If
            Principal.AbrirForm(f2, "Albarán Ent. " & CStr(dgNumsSerie.SelectedRows(0).Cells(cNAlbaranE.Name).Value))
        End If
    End Sub

    ' Su texto es "Ver Factura".
    Private Sub TicketToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TicketToolStripMenuItem.Click
        Dim rs As DataSet
        Dim f2 As frmDetalleFactura
        If dgNumsSerie.SelectedRows.Count <> 1 Then
            Exit Sub
        End If
        ' Opens the outgoing invoice from the cNFacturaS cell. Only Archivado is read from the
        ' invoice row; if no row is found, the form keeps its default.
        If CStr(dgNumsSerie.SelectedRows(0).Cells(cNFacturaS.Name).Value) <> "" Then
            f2 = New frmDetalleFactura
            f2.NFactura = CStr(dgNumsSerie.SelectedRows(0).Cells(cNFacturaS.Name).Value)
            ConsultaSQL("SELECT * FROM Facturas WHERE NFactura='" & Replace(CStr(dgNumsSerie.SelectedRows(0).Cells(cNFacturaS.Name).Value), "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                f2.Archivado = ExtraeCampo(rs.Tables(0).Rows(0)("Archivado"), False)
            End If
            Principal.AbrirForm(f2, "Factura " & CStr(dgNumsSerie.SelectedRows(0).Cells(cNFacturaS.Name).Value))
        End If
    End Sub

    Private Sub VerFacturaEntradaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerFacturaEntradaToolStripMenuItem.Click
        Dim rs As DataSet
        Dim f2 As frmDetalleFacturaProveedor
        If dgNumsSerie.SelectedRows.Count <> 1 Then
            Exit Sub
        End If
        ' Opens the supplier invoice from the cNFacturaE cell, following the same single-selection
        ' and non-empty rules.
        If CStr(dgNumsSerie.SelectedRows(0).Cells(cNFacturaE.Name).Value) <> "" Then
            f2 = New frmDetalleFacturaProveedor
            f2.NFactura = CStr(dgNumsSerie.SelectedRows(0).Cells(cNFacturaE.Name).Value)
            ConsultaSQL("SELECT * FROM FacturasProveedor WHERE NFactura='" & Replace(CStr(dgNumsSerie.SelectedRows(0).Cells(cNFacturaE.Name).Value), "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                f2.Archivado = ExtraeCampo(rs.Tables(0).Rows(0)("Archivado"), False)
            End If
            Principal.AbrirForm(f2, "Fact. Ent. " & CStr(dgNumsSerie.SelectedRows(0).Cells(cNFacturaE.Name).Value))
        End If
    End Sub

    Private Sub VerTicketToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerTicketToolStripMenuItem.Click
        Dim f2 As dlgVerTicket
        If dgNumsSerie.SelectedRows.Count <> 1 Then
            Exit Sub
        End If
        If CStr(dgNumsSerie.SelectedRows(0).Cells(cTicket.Name).Value) <> "" Then
            f2 = New dlgVerTicket
            f2.Owner = Me
            f2.CodTicket = CStr(dgNumsSerie.SelectedRows(0).Cells(cTicket.Name).Value)
            ' A ticket code that starts with "D" is titled as a return. Any other code is titled
            ' as a ticket. The dialog opens modeless and is owned by this form.
            If Mid(CStr(dgNumsSerie.SelectedRows(0).Cells(cTicket.Name).Value), 1, 1) = "D" Then
                f2.Text = "Devolución Nº " & CStr(dgNumsSerie.SelectedRows(0).Cells(cTicket.Name).Value)
            Else
                f2.Text = "Ticket Nº " & CStr(dgNumsSerie.SelectedRows(0).Cells(cTicket.Name).Value)
            End If
            f2.Show()
        End If
    End Sub

#End Region

#Region "Control dgConceptos"

    ''' <summary>
    ''' Reloads dgConceptos with the fees linked to the article. Guardar reads back the fee number
    ''' from the cNombre cell Tag and the price from cPrecioTasa, and saves only non-zero prices.
    ''' </summary>
    Private Sub CargaTasas(ByVal NArticulo As String)
        Dim dr As DataRow
        Dim ds As DataSet

        dgConceptos.Rows.Clear()
        ' The Where on NArticulo keeps only fees linked to this article.
        ConsultaSql("Select Tasas.*,TasasArticulos.Precio AS PrecioArt from Tasas LEFT OUTER JOIN TasasArticulos ON TasasArticulos.NTasa=TAsas.NTasa Where NArticulo='" & Replace(NArticulo, "'", "''") & "' Order By NTasa", ds)
        For Each dr In ds.Tables(0).Rows
            dgConceptos.Rows.Add()
            ' The cell Tag holds the fee number.
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cNombre.Name).Tag = ExtraeCampo(dr("NTasa"), "")
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cNombre.Name).Value = ExtraeCampo(dr("Nombre"), "")
            ' A missing article price is shown as 0.
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cPrecioTasa.Name).Value = ExtraeCampo(dr("PrecioArt"), 0)
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Called on every tmrRelacionados tick. It applies the family, subfamily and group combo
    ''' selections to the rel table, sorts the result and loads it into the Relacionados list. A new
    ''' pass waits until CargaDatosOnline has cleared cargandoRelacionados, unless forzarFiltrado
    ''' asks for one.
    ''' </summary>
    Private Sub CompruebaRelacionados()
        ' Runs only once per load unless forzarFiltrado is set, and never while the combos are
        ' being filled, so filling them does not trigger a refilter.
        If (Not forzarFiltrado = True) AndAlso (cargandoRelacionados = True Or relacionadosCargados = True) Then Exit Sub
        If cargandoCombos = True Then Exit Sub
        ' Row colours are reset on every pass; preferred products are highlighted.
        For Each r As DataRow In rel.Rows
            If ExtraeCampo(r.Item("Preferido"), False) Then
                r("ColorFila") = Drawing.Color.LightSteelBlue.ToArgb()
            Else
                r("ColorFila") = Drawing.Color.White.ToArgb()
            End If
        Next

        Dim Filtro As String = ""
        ' The code is taken from the end of the combo text, so each item's text must end with the
        ' code: 2 characters for family, 4 for subfamily, 6 for group. Index 0 and no selection
        ' add no condition.
        If cbFamilia.SelectedIndex > 0 Then Filtro = " NFamilia='" & Microsoft.VisualBasic.Right(cbFamilia.Text, 2) & "' and"
        If cbSubfamilia.SelectedIndex > 0 Then Filtro &= " NSubfamilia='" & Microsoft.VisualBasic.Right(cbSubfamilia.Text, 4) & "' and"
        If cbGrupo.SelectedIndex > 0 Then Filtro &= " NGrupo='" & Microsoft.VisualBasic.Right(cbGrupo.Text, 6) & "' and"
        ' Drops the trailing "and", e.g. " NFamilia='01' and" becomes " NFamilia='01' ".
        If Filtro <> "" Then Filtro = Mid(Filtro, 1, Filtro.Length - 3)
        ' Preferred products come first, then ascending reference.
        Dim dv As DataView = New DataView(rel, Filtro, "Preferido DESC,Referencia ASC", DataViewRowState.CurrentRows)
        ' ToTable copies only the filtered rows, in the view's sort order.
        Dim dt As DataTable = dv.ToTable
        ActualizarDatosTabla(dt, Relacionados, "ColorFila", 0, "", "")
        ' Setting relacionadosCargados makes later ticks return early. Clearing forzarFiltrado
        ' means each request forces exactly one extra pass.
        relacionadosCargados = True
        forzarFiltrado = False
        ' The family combo is filled only after the first filter pass, and only once.
        If combosCargados = False Then
            CargaComboFamilias()
            combosCargados = True
        End If

    End Sub

    ''' <summary>
    ''' Called on every tmrRelacionados tick. It returns while loading is under way or once it has
    ''' finished. Otherwise it reloads the reference prices and then fills the description, name,
    ''' links and feature tree from car, once per load.
    ''' </summary>
    Private Sub CompruebaCaracteristicas()
        If cargandoCaracteristicas = True Or caracteristicasCargadas = True Then Exit Sub
        CargaPreciosReferencia()
        If car.General.Rows.Count > 0 Then
            lbDescripcion.Text = Replace(Replace(Replace(ExtraeCampo(car.General.Rows(0).Item("Descripcion"), ""), "<b>", ""), "</b>", ""), "\n", vbCrLf)
            ' This text, with the listed tags and entities removed, is what the label shows.
            lbDescripcion.Text = Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(ExtraeCampo(car.General.Rows(0).Item("Descripcion"), ""), "<br />", ""), "\n&bull;", ""), "</i>", ""), "&nbsp;", ""), "<span style=""font-size: larger; font-weight: bold;"">Overview</span>", ""), "<br />", ""), "<i>", ""), "<span style=""font-size: larger; font-weight: bold;"">Features</span>", ""), "</span>", ""), "<b>", ""), "</b>", "")
            lbNombreFicha.Text = ExtraeCampo(car.General.Rows(0).Item("Nombre"), "")
            ' The link Tags feed the LinkClicked handlers. An empty URL hides the link and clears
            ' its Tag, so clicking it opens nothing.
            If ExtraeCampo(car.General.Rows(0).Item("URL"), "") <> "" Then
                lbPaginaProducto.Visible = True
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
            ' With no general row, only the description and name are cleared; both links keep
            ' their previous visibility and Tag.
            lbDescripcion.Text = ""
            lbNombreFicha.Text = ""
        End If

        ' The tree is rebuilt from scratch: one top node per group, with one child node per
        ' feature in that group.
        Caracteristicas.Nodes.Clear()
        For Each r As DataRow In car.Grupos.Rows
            ' Groups with no features add no node; each child reads "Texto > valor".
            Dim dvCaracteristicas As DataView = New DataView(car.Caracteristicas, "IdGrupo='" & r.Item("IdGrupo") & "'", "", DataViewRowState.CurrentRows)
            If dvCaracteristicas.ToTable.Rows.Count > 0 Then
                Caracteristicas.Nodes.Add(ExtraeCampo(r.Item("Texto"), ""))
                For Each rr As DataRow In dvCaracteristicas.ToTable.Rows
                    Caracteristicas.Nodes(Caracteristicas.Nodes.Count - 1).Nodes.Add(ExtraeCampo(rr.Item("Texto"), "") & " > " & ExtraeCampo(rr.Item("valor"), ""))
                Next
            End If
        Next
        ' Marks the features as loaded, so later calls return at once.
        caracteristicasCargadas = True
    End Sub

    ''' <summary>
    ''' Downloads the article picture and the brand thumbnail into temp files and copies them into
    ''' the imagenArt and imagenMarca fields, which Timer1_Tick places on the form. It then calls
    ''' CargarRelacionados. Each step has its own handler, so a failed image leaves that field as
    ''' Nothing and the steps after it still run.
    ''' </summary>
    Public Sub CargaDatosOnline()
        cargandoOnline = True
        hayConexion = False
        Dim e As Exception
        Try
            ' A failed name lookup means no connection; then nothing is downloaded and only the
            ' final flag resets run.
            ipICECAT = Dns.Resolve("icecat.biz").AddressList(0).ToString
            hayConexion = True
        Catch e
            hayConexion = False
        End Try

        If hayConexion = True Then
            Dim c As Integer = 0
            ' Retries deleting the temp files from earlier runs, up to five attempts with 500 ms
            ' pauses (at most about 2.5 s), then downloads even if a file could not be removed.
            While c>=0
                Try
                    If File.Exists(Application.StartupPath & "\temp.xml") = True Then File.Delete(Application.StartupPath & "\temp.xml")
                    If File.Exists(Application.StartupPath & "\temp.jpg") = True Then File.Delete(Application.StartupPath & "\temp.jpg")
                    If File.Exists(Application.StartupPath & "\tempMarca.jpg") = True Then File.Delete(Application.StartupPath & "\tempMarca.jpg")
                    Exit While
                Catch ex As Exception
                    descargando = False
                    Thread.Sleep(500)
                    If c<=3 then
                        c+=1
                    else
                        exit while
                    end if
                    
                End Try
            End While
            Try
                ' With no urlOnline, imagenArt becomes Nothing, and the next tick clears the
                ' picture on the form.
                If ExtraeCampo(urlOnline, "") <> "" Then
                    descargando = True
                    DownloadFileFromHttpOrFtp(urlOnline, Application.StartupPath & "\temp.jpg", False, "", "")
                    ' Image.FromFile keeps the file locked until disposed, so the bitmap is copied
                    ' and the original disposed, which lets the next run delete temp.jpg.
                    img = Image.FromFile(Application.StartupPath & "\temp.jpg")
                    imagenArt = New Bitmap(img)
                    img.Dispose()
                    descargando = False
                Else
                    imagenArt = Nothing
                End If
            Catch ex As System.Threading.ThreadAbortException
                descargando = False
                imagenMarca = Nothing
                imagenArt = Nothing
            Catch ex As Exception
                descargando = False
                imagenArt = Nothing
            End Try

            Try
                descargando = True
                ' The brand thumbnail address is built from NMarcaOnline. Any failure leaves
                ' imagenMarca as Nothing.
                DownloadFileFromHttpOrFtp("http://images.icecat.biz/thumbs/SUP" & NMarcaOnline & ".jpg", Application.StartupPath & "\tempMarca.jpg", False, "", "")
                imgM = Image.FromFile(Application.StartupPath & "\tempMarca.jpg")
                imagenMarca = New Bitmap(imgM)
                imgM.Dispose()
                descargando = False
            Catch ex As System.Threading.ThreadAbortException
                descargando = False
                imagenMarca = Nothing
                imagenArt = Nothing
                Exit Sub
            Catch ex As Exception
                descargando = False
                imagenMarca = Nothing
            End Try
            ' An abort here resets the loading flags inside its own handler, because its Exit Sub
            ' skips the resets at the end of the method.
            Try
                CargarRelacionados(NArticuloOnline)
            Catch ex As System.Threading.ThreadAbortException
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
        ' These resets run on every path that reaches the end, so later checks see loading as
        ' finished.
        descargando = False
        ' Clearing cargandoRelacionados lets the next tick's CompruebaRelacionados pass its
        ' loading check.
        cargandoRelacionados = False
        cargandoOnline = False
    End Sub

    Private Sub CargaRelacionados2(ByVal NArticulo As String)
    End Sub

#End Region

End Class
