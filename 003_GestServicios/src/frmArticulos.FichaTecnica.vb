' Fills a grid with supplier prices and stock for the article's reference, builds and distributes
' the article's technical sheet, and handles a set of smaller form events. CargaPreciosReferencia
' adds one grid row per source: first from an HTTP XML lookup (PrecioReferencia) for each matching
' server row, then from each configured Excel price list. ImprimirFicha turns the print-options
' dialog into a Crystal report and then mails it, previews it, or exports it to PDF. In the export
' case, GuardarDocCliente or GuardarDocPresupuesto stores the PDF as a blob, numbered by a
' MAX(Indice)+1 helper. The habilitado flag gates image loading and fee adding, and the fee grid
' attaches and detaches a text formatter on each edit.
Imports System.Data.SqlClient

Imports Microsoft.Win32
Imports System.Net
Imports System.IO
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    ''' <summary>
    ''' Edit-mode flag; the image picker and the fee picker both return at once while it is False.
    ''' </summary>
    Private habilitado As Boolean


#Region "Conexión con el Ordenador"

    ''' <summary>
    ''' Rebuilds the grid from nothing: web sources in server order first, then Excel lists in
    ''' supplier order, following the two ORDER BY clauses. A web source that fails still adds a row
    ''' (coloured salmon), while an Excel list that is missing, unreadable or has no matching
    ''' reference adds none.
    ''' </summary>
    Private Sub CargaPreciosReferencia()
        '------------------------------------
        'Propósito: Cargar en el grid los precios de los proveedores
        '------------------------------------
        Dim DatosProveedor As DataSet
        Dim DatosFila As DataRow
        ' Column positions from FicherosPrecios are 1-based and each use subtracts 1; NombreHoja
        ' is a String holding a sheet number and is converted implicitly when 1 is subtracted from
        ' it.
        Dim ColStock As Integer, ColReferencia As Integer, ColPrecio As Integer, NombreHoja As String

        Dim Servidor As DataSet, DatosFilaServidor As DataRow
        ' Outputs filled ByRef by PrecioReferencia; they are reused across iterations, which works
        ' because PrecioReferencia sets all three on every path.
        Dim PrecioRef As Double, Disponibilidad As Integer, StockReferencia As Integer, ConectaPrecios As Boolean


        ConsultaSQL("Select * from ServidoresPrecios order by Servidor", Servidor)
        ' Cleared before any source is queried, so loading another reference does not append to
        ' the previous results.
        dgPreciosReferencia.Rows.Clear()
        For Each DatosFilaServidor In Servidor.Tables(0).Rows()
            ' Only server rows whose Servidor equals this literal go to the web lookup, with the
            ' Usuario column sent as the customer id.
            If ExtraeCampo(DatosFilaServidor("Servidor"), "") = "TECHDATA" Then
                ' Each new row is then addressed as Rows.Count - 1, the row just added.
                dgPreciosReferencia.Rows.Add()
                dgPreciosReferencia.Rows(dgPreciosReferencia.Rows.Count - 1).Cells(0).Value = "TECHDATA"
                PrecioReferencia(ExtraeCampo(DatosFilaServidor("Usuario"), ""), txtReferencia.Text, ConectaPrecios, StockReferencia, PrecioRef)
                dgPreciosReferencia.Rows(dgPreciosReferencia.Rows.Count - 1).Cells(1).Value = Format(PrecioRef, "0.00")
                dgPreciosReferencia.Rows(dgPreciosReferencia.Rows.Count - 1).Cells(2).Value = StockReferencia
                ' On failure PrecioReferencia returns 0 and 0, so the row shows 0.00 and 0; the
                ' salmon background is what tells it apart from a real zero price.
                If Not ConectaPrecios Then dgPreciosReferencia.Rows(dgPreciosReferencia.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Salmon
            End If
        Next

        ' Each price list is an Excel file; FicherosPrecios gives its path, its sheet number and
        ' the 1-based columns for reference, price and stock.
        ConsultaSQL("Select * from FicherosPrecios ORDER By Proveedor", DatosProveedor)
        For Each DatosFila In DatosProveedor.Tables(0).Rows
            './Comprobamos la existencia del fichero
            If Not System.IO.File.Exists(ExtraeCampo(DatosFila("Ruta"), "")) Then Continue For

            '.Abrimos Excel y obtenemos la tabla a consultar
            Dim conn As OleDb.OleDbConnection
            Dim dt As DataTable
            Dim Conectado As Boolean
            dt = New DataTable
            ' Stored positions are 1-based: a colReferencia of 3 later selects table column index
            ' 2.
            ColReferencia = ExtraeCampo(DatosFila("colReferencia"), "") : NombreHoja = ExtraeCampo(DatosFila("hoja"), "")
            ColPrecio = ExtraeCampo(DatosFila("colPrecio"), "") : ColStock = ExtraeCampo(DatosFila("colStock"), "")

            Try
                ' This first connection only reads the workbook schema, turning the sheet number
                ' into a sheet name; if it cannot be opened, Conectado stays False and the list is
                ' skipped without any message.
                conn = New _
                OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & ExtraeCampo(DatosFila("Ruta"), "") & " '; " & "Extended Properties=Excel 8.0;")
                conn.Open()
                ' Tables_Info returns one row per sheet or named range with a TABLE_NAME column;
                ' the sheet number indexes these rows in the order the provider returns them.
                dt = conn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables_Info, Nothing)
                conn.Close()
                Conectado = True
            Catch ex As Exception
                Conectado = False
            End Try
            Try
                If Conectado Then
                    Dim Existe As Boolean, NHoja As String
                    ' Example: NombreHoja "2" with three schema rows gives 3 >= 1, so Existe is
                    ' True and schema row index 1 supplies the sheet name.
                    Existe = (dt.Rows.Count >= (NombreHoja - 1))
                    If Existe Then
                        NHoja = dt.Rows(NombreHoja - 1)("TABLE_NAME") 'con la hoja 1
                    Else
                        NHoja = ""
                    End If
                    If NHoja <> "" Then
                        './Abrimos la hoja del excel
                        conn = New _
                        OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & ExtraeCampo(DatosFila("Ruta"), "") & " '; " & "Extended Properties=Excel 8.0;")
                        ' The adapter opens the closed connection for Fill and closes it again
                        ' afterwards.
                        Dim da As New OleDb.OleDbDataAdapter("select * from [" & NHoja & "]", conn)
                        da.TableMappings.Add("Table", "Tabla")
                        Dim ds As New DataSet()
                        ' The whole sheet is read into memory; the reference is then searched with
                        ' DataView filters instead of a SQL WHERE.
                        da.Fill(ds)
                        Dim Posicion As Integer
                        Posicion = 0
                        Try
                            Dim Datos As DataTable, MiDataView As DataView
                            Dim FiladeLaTabla As DataRow
                            Datos = ds.Tables(0)
                            ' The first pass is an exact match, and only the first matching row is
                            ' used.
                            MiDataView = New DataView(Datos, "[" & ds.Tables(0).Columns(ColReferencia - 1).ColumnName & "]='" & Replace(txtReferencia.Text, "'", "''") & "'", "", DataViewRowState.CurrentRows)
                            ' Only the first filtered row is used, so when a list has duplicates
                            ' the sheet's row order decides which price is shown.
                            If MiDataView.ToTable.Rows.Count > 0 Then
                                FiladeLaTabla = MiDataView.ToTable.Rows(0)
                                dgPreciosReferencia.Rows.Add()
                                dgPreciosReferencia.Rows(dgPreciosReferencia.Rows.Count - 1).Cells(0).Value = ExtraeCampo(DatosFila("Proveedor"), "")
                                Dim PrecioCoste As Double
                                Dim StockCoste As Integer
                                Try
                                    ' Price and stock are read by 1-based position; a blank cell
                                    ' (DBNull) or a value that does not convert falls back to 0,
                                    ' so the supplier row is still added.
                                    PrecioCoste = FiladeLaTabla(ColPrecio - 1)
                                Catch ex As Exception
                                    PrecioCoste = 0
                                End Try
                                Try
                                    StockCoste = FiladeLaTabla(ColStock - 1)
                                Catch ex As Exception
                                    StockCoste = 0
                                End Try
                                ' Format "0.00" writes 12.5 as 12.50, using the current culture's
                                ' decimal separator.
                                dgPreciosReferencia.Rows(dgPreciosReferencia.Rows.Count - 1).Cells(1).Value = Format(PrecioCoste, "0.00")
                                dgPreciosReferencia.Rows(dgPreciosReferencia.Rows.Count - 1).Cells(2).Value = StockCoste

                            Else
                                ' A contains match, so reference "AB1" also matches "XAB12", is
                                ' tried only when no row equals the reference.
                                MiDataView = New DataView(Datos, "[" & ds.Tables(0).Columns(ColReferencia - 1).ColumnName & "] like '%" & Replace(txtReferencia.Text, "'", "''") & "%'", "", DataViewRowState.CurrentRows)

                                ' The same first-row and zero-fallback rules apply to the contains
                                ' match; when neither filter matches, this supplier gets no row.
                                If MiDataView.ToTable.Rows.Count > 0 Then
                                    FiladeLaTabla = MiDataView.ToTable.Rows(0)
                                    dgPreciosReferencia.Rows.Add()
                                    dgPreciosReferencia.Rows(dgPreciosReferencia.Rows.Count - 1).Cells(0).Value = ExtraeCampo(DatosFila("Proveedor"), "")
                                    Dim PrecioCoste As Double
                                    Dim StockCoste As Integer

                                    Try
                                        PrecioCoste = FiladeLaTabla(ColPrecio - 1)
                                    Catch ex As Exception
                                        PrecioCoste = 0
                                    End Try
                                    Try
                                        StockCoste = FiladeLaTabla(ColStock - 1)
                                    Catch ex As Exception
                                        StockCoste = 0
                                    End Try
                                    dgPreciosReferencia.Rows(dgPreciosReferencia.Rows.Count - 1).Cells(1).Value = Format(PrecioCoste, "0.00")
                                    dgPreciosReferencia.Rows(dgPreciosReferencia.Rows.Count - 1).Cells(2).Value = StockCoste
                                End If
                            End If

                        Catch ex As Exception
                            ' An error while filtering a sheet (a numeric reference column) adds no
                            ' row for this price list; the load goes on with the next one.
                            Continue For
                        End Try
                        conn.Close()
                    End If

                    conn.Close()
                End If
            Catch ex As Exception
                ' Errors outside the inner filtering block, such as a failed Fill, end up here,
                ' and the loop moves on to the next price list.
                conn.Close()
            End Try

        Next
    End Sub

    ''' <summary>
    ''' Looks up one reference in the supplier's XML service and returns price, stock and a found
    ''' flag through ByRef parameters, giving 0, 0 and False if both attempts fail. The reference is
    ''' tried as typed, then once more with every hyphen removed, e.g. "AB-12-C" becomes "AB12C".
    ''' </summary>
    Private Sub PrecioReferencia(ByVal Usuario As String, ByVal Referencia As String, ByRef Encontrado As Boolean, ByRef Stock As Integer, ByRef Precio As Double)
        Try
            Dim datas As New DataSet
            Dim Credentials As New NetworkCredential
            Dim Credenciales As New CredentialCache
            ' The credential cache registers Basic authentication for exactly the request URI;
            ' only the reference is URI-escaped, and Usuario is inserted as it is.
            Credenciales.Add(New System.Uri("http://newintouch.techdata.com/xml/xmlonl.asp?custid=" & Usuario & "&vp=" & System.Uri.EscapeDataString(Referencia) & "&Country=40"), "Basic", Credentials)
            Dim request2 As HttpWebRequest = DirectCast(WebRequest.Create("http://newintouch.techdata.com/xml/xmlonl.asp?custid=" & Usuario & "&vp=" & System.Uri.EscapeDataString(Referencia) & "&Country=40"), HttpWebRequest)
            request2.Credentials = Credenciales

            Dim response As HttpWebResponse = DirectCast(request2.GetResponse, HttpWebResponse)
            ' XmlResolver is Nothing, so DTDs and external entities named in the response are not
            ' fetched while loading; xmlRead is typed Object, so Load and Save are late-bound.
            Dim xmlRead As Object = New Xml.XmlDocument With {.XmlResolver = Nothing}
            xmlRead.Load(response.GetResponseStream)

            ' The response passes through temp2.xml in the startup folder, which each lookup
            ' overwrites, including the retry.
            xmlRead.Save(Application.StartupPath & "\temp2.xml")
            response.Close()

            Dim xmlcargado As New Xml.XmlDocument With {.XmlResolver = Nothing}
            xmlcargado.Load(Application.StartupPath & "\temp2.xml")

            ' A RealData element containing ITEM elements is expected; without one, RealData(0) is
            ' Nothing, the call on it throws, and control goes to the hyphen-free retry.
            Dim RealData As Xml.XmlNodeList = xmlcargado.GetElementsByTagName("RealData")
            Dim Datosarticulo As Xml.XmlNodeList = CType(RealData(0), Xml.XmlElement).GetElementsByTagName("ITEM")

            ' Price and stock are read by position, as the third and fourth child nodes of the
            ' first ITEM and not by tag name, so a change in child order changes the values read.
            Dim StrPrecio As String = Datosarticulo(0).ChildNodes(2).InnerText
            Dim StrStock As String = Datosarticulo(0).ChildNodes(3).InnerText

            ' The text is converted implicitly using the current culture; text that does not parse
            ' throws and also triggers the retry.
            Precio = StrPrecio
            Stock = StrStock

            Encontrado = True

        Catch ex As Exception
            ' The outputs are reset before the retry, so a first attempt that set Precio and then
            ' failed on Stock cannot leak a partial result.
            Precio = 0
            Stock = 0
            Encontrado = False
            Try
                Dim datas As New DataSet
                Dim Credentials As New NetworkCredential
                Dim Credenciales As New CredentialCache
                ' The second attempt matches the first except that hyphens are stripped from the
                ' reference, in both the credential URI and the request URI.
                Credenciales.Add(New System.Uri("http://newintouch.techdata.com/xml/xmlonl.asp?custid=" & Usuario & "&vp=" & System.Uri.EscapeDataString(Referencia.Replace("-", "")) & "&Country=40"), "Basic", Credentials)
                Dim request2 As HttpWebRequest = DirectCast(WebRequest.Create("http://newintouch.techdata.com/xml/xmlonl.asp?custid=" & Usuario & "&vp=" & System.Uri.EscapeDataString(Referencia.Replace("-", "")) & "&Country=40"), HttpWebRequest)
                request2.Credentials = Credenciales

                Dim response As HttpWebResponse = DirectCast(request2.GetResponse, HttpWebResponse)
                Dim xmlRead As Object = New Xml.XmlDocument With {.XmlResolver = Nothing}
                xmlRead.Load(response.GetResponseStream)

                xmlRead.Save(Application.StartupPath & "\temp2.xml")
                response.Close()

                Dim xmlcargado As New Xml.XmlDocument With {.XmlResolver = Nothing}
                xmlcargado.Load(Application.StartupPath & "\temp2.xml")

                Dim RealData As Xml.XmlNodeList = xmlcargado.GetElementsByTagName("RealData")
                Dim Datosarticulo As Xml.XmlNodeList = CType(RealData(0), Xml.XmlElement).GetElementsByTagName("ITEM")

                Dim StrPrecio As String = Datosarticulo(0).ChildNodes(2).InnerText
                Dim StrStock As String = Datosarticulo(0).ChildNodes(3).InnerText

                Precio = StrPrecio
                Stock = StrStock

                Encontrado = True

            Catch ex2 As Exception
                Precio = 0
                Stock = 0
                Encontrado = False
            End Try
        End Try

    End Sub

#End Region

    Private Sub cmsRelacionado_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsRelacionado.Opening

    End Sub

    Private Sub Button2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The flag is set first so that it is already True when CompruebaRelacionados runs.
        forzarFiltrado = True
        CompruebaRelacionados()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' Only the first two tabs lead to printing the article sheet.
        Select Case TabControl1.SelectedIndex
            Case 0, 1
                ImprimirFicha()
            Case 2

            Case Else
        End Select
    End Sub

#Region "Ficha Tecnica"
    ''' <summary>
    ''' Stores the PDF bytes as a new DocumentosPresupuesto row named Ficha.pdf under the budget,
    ''' using the shared Conexion, which it opens and closes itself. Conexion must therefore be
    ''' closed when this is called, since opening an already open SqlConnection throws.
    ''' </summary>
    Private Sub GuardarDocPresupuesto(ByVal NPresupuesto As String, ByVal Bits() As [Byte])
        '------------------------------------
        'Propósito: Guardar la ficha del articulo en el presupuesto
        '------------------------------------
        Dim Comando As SqlCommand
        Dim NuevoIndice As String
        Dim TamanyoIMg As Integer

        Comando = Conexion.CreateCommand
        ' The index is computed by a separate query before the insert, as MAX(Indice)+1 at that
        ' moment.
        NuevoIndice = AsignarCodigoDocPresu(NPresupuesto)
        'Añadimos el registro a la tabla de documentos del presupuesto

        Conexion.Open()
        ' The Image type carries the byte array as variable-length binary data.
        Dim parValorImage As New SqlParameter("@Documento", SqlDbType.Image)
        Comando.Parameters.Clear()
        Comando.CommandText = "INSERT INTO DocumentosPresupuesto (NPresupuesto,Indice,Concepto,Nombre,Documento) VALUES (@NPresupuesto,@Indice,'Ficha.pdf','Ficha.pdf',@Documento)"
        ' If(x, "") binds an empty string in place of a Nothing argument.
        Comando.Parameters.AddWithValue("@NPresupuesto", If(NPresupuesto, ""))
        Comando.Parameters.AddWithValue("@Indice", If(NuevoIndice, ""))

        With parValorImage
            TamanyoIMg = Bits.Length
            TamanyoIMg = Bits.Length
            .Value = Bits
        End With
        Comando.Parameters.Add(parValorImage)
        Comando.ExecuteNonQuery()

        Comando.Parameters.Clear()
        Conexion.Close()
    End Sub

    ''' <summary>
    ''' Records the sheet in the customer's follow-up in three steps: it adds a SeguimientoClientes
    ''' entry dated today with subject FICHA DE ARTICULO, deletes any attachments already filed
    ''' under that follow-up index, then inserts the PDF as attachment FICHA.pdf. For example, a
    ''' customer whose highest follow-up index is 4 gets entry 5.
    ''' </summary>
    Private Sub GuardarDocCliente(ByVal NCliente As String, ByVal Bits() As [Byte])
        '------------------------------------
        'Propósito: Guardar la ficha del articulo en el seguimiento del cliente
        '------------------------------------
        Dim Comando As SqlCommand
        Dim NuevoIndice As Integer
        Dim TamanyoIMg As Integer


        Comando = Conexion.CreateCommand
        NuevoIndice = AsignarCodigoHistorico(NCliente)

        'Insertamos el Histurico
        Dim ConsultaInsertHist As SqlCommand, ItmX As ListViewItem
        ConsultaInsertHist = Conexion.CreateCommand
        ' Fecha is sent as Now.ToShortDateString, a culture-dependent text date that the server
        ' has to interpret.
        EjecutaSQL("INSERT INTO SeguimientoClientes (NCliente,Indice,Fecha,Asunto) VALUES ('" & Replace(NCliente, "'", "''") & "','" & NuevoIndice & "','" & Now.ToShortDateString & "','" & "FICHA DE ARTICULO" & "')")

        'borramos los documentos adjuntos al seguimiento si tuviera
        EjecutaSQL("DELETE AdjuntosSeguimientoClientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND IndiceSeguimiento='" & NuevoIndice & "'")
        ConsultaInsertHist = Conexion.CreateCommand
        './Insertamos en la tabla de documentos del cliente el adjunto
        Dim ConsultaInsertDoc As String, ParDoc1 As SqlParameter, ParDoc2 As SqlParameter, ParDoc3 As SqlParameter, ParDoc4 As SqlParameter, ParDoc5 As SqlParameter, indice As Integer
        ' The attachment insert is parameterised; its parameters are bound to Comando, the first
        ' command created.
        ConsultaInsertDoc = "INSERT INTO AdjuntosSeguimientoClientes (NCliente,IndiceSeguimiento,Indice,Nombre,Documento) VALUES (@NCliente,@IndiceSeguimiento,@Indice,@Nombre,@Documento)"
        ParDoc1 = New SqlParameter("@NCliente", SqlDbType.Int)
        ParDoc2 = New SqlParameter("@IndiceSeguimiento", SqlDbType.Int)
        ParDoc3 = New SqlParameter("@Indice", SqlDbType.Int)
        ParDoc4 = New SqlParameter("@Nombre", SqlDbType.Char)
        ParDoc5 = New SqlParameter("@Documento", SqlDbType.Image)
        ParDoc1.Value = NCliente
        ParDoc2.Value = NuevoIndice
        ' indice is not assigned before this point, so the attachment's Indice is written as 0,
        ' the Integer default.
        ParDoc3.Value = indice
        ParDoc4.Value = "FICHA.pdf"
        Dim codigos As String
        With ParDoc5
            TamanyoIMg = Bits.Length
            TamanyoIMg = Bits.Length
            .Value = Bits
        End With
        Comando.Parameters.Add(ParDoc1)
        Comando.Parameters.Add(ParDoc2)
        Comando.Parameters.Add(ParDoc3)
        Comando.Parameters.Add(ParDoc4)
        Comando.Parameters.Add(ParDoc5)

        ' Conexion is opened only after all parameters are built and is closed at the end, so it
        ' must be closed on entry.
        Conexion.Open()
        Comando.CommandText = ConsultaInsertDoc
        Comando.ExecuteNonQuery()

        Comando.Parameters.Clear()
        Conexion.Close()
    End Sub

    ''' <summary>
    ''' The next document index for a budget is its MAX(Indice)+1, or 1 when the maximum reads as 0
    ''' (no documents yet); a maximum of 7 gives 8.
    ''' </summary>
    Private Function AsignarCodigoDocPresu(ByVal NPresupuesto As String) As Integer
        '------------------------------------
        'Propósito: Asignar un código al registro que estamos metiendo
        '------------------------------------

        Dim DatosMaximoRegistro As DataSet

        ConsultaSQL("SELECT MAX(Indice) as Maximo FROM DocumentosPresupuesto WHERE NPresupuesto='" & Replace(NPresupuesto, "'", "''") & "'", DatosMaximoRegistro)
        If ExtraeCampo(DatosMaximoRegistro.Tables(0).Rows(0).Item(0), 0) = 0 Then
            Return 1
        Else
            Return ExtraeCampo(DatosMaximoRegistro.Tables(0).Rows(0).Item(0), "") + 1
        End If
    End Function

    ''' <summary>
    ''' Same rule over SeguimientoClientes for one customer: the first follow-up gets 1, and a
    ''' highest Indice of 4 gives 5.
    ''' </summary>
    Private Function AsignarCodigoHistorico(ByVal NCliente As String) As Integer
        '------------------------------------
        'Propósito: Asignar un código al registro que estamos metiendo
        '------------------------------------

        Dim DatosMaximoRegistro As DataSet

        ConsultaSQL("SELECT MAX(Indice) as Maximo FROM SeguimientoClientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", DatosMaximoRegistro)
        If ExtraeCampo(DatosMaximoRegistro.Tables(0).Rows(0).Item(0), 0) = 0 Then
            Return 1
        Else
            Return ExtraeCampo(DatosMaximoRegistro.Tables(0).Rows(0).Item(0), "") + 1
        End If
    End Function

    ''' <summary>
    ''' Ficha del artículo cargado con las opciones de dlgOpcionesImpresion: se muestra para
    ''' imprimir, se envía por correo o se guarda como Ficha.pdf en el cliente o el presupuesto.
    ''' </summary>
    Private Sub ImprimirFicha()
        Dim Opciones As dlgOpcionesImpresion
        Dim Ficha As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim TipoPrecio As Integer

        ' lbCodigo holds the loaded article's code; if it is empty, nothing is generated.
        If lbCodigo.Text = "" Then
            MsgBox("Debe seleccionar un artículo", MsgBoxStyle.Information)
            Exit Sub
        End If
        Opciones = New dlgOpcionesImpresion
        Opciones.Owner = Me
        Opciones.ShowDialog()
        ' ok is the dialog's own flag, so closing the dialog any other way cancels the whole
        ' action.
        If Not Opciones.ok Then Exit Sub

        ' TipoPrecio is 1 for the recommended PVP and 2 for a manual price, and stays 0 when
        ' neither is checked; it goes to GenerarFichaArticulo with the typed price and conditions.
        If Opciones.rbPvpRecomendado.Checked Then
            TipoPrecio = 1
        ElseIf Opciones.rbPvpManual.Checked Then
            TipoPrecio = 2
        End If
        Ficha = GenerarFichaArticulo(lbCodigo.Text, Opciones.chImprimirPrecio.Checked, Opciones.chImprimirCaracteristicas.Checked, TipoPrecio, Opciones.chIvaIncluido.Checked, Opciones.txtPrecio.Text, Opciones.txtCondiciones.Text)
        If Ficha Is Nothing Then
            MsgBox("No se pudo generar la ficha del artículo", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The outputs are taken in a fixed order: e-mail wins over saving, and saving wins over
        ' preview. If both save boxes are checked, both selections are validated but only the
        ' customer copy is stored.
        If Opciones.chEnviarEMail.Checked Then
            Dim Correo As New dlgCorreo2
            Correo.Owner = Me
            Correo.tipoEnvio = "Ficha"
            Correo.ficha = Ficha
            Correo.Articulo = lbCodigo.Text
            Correo.ShowDialog()
        ElseIf Opciones.chGuardarDocCliente.Checked Or Opciones.chEnviarPresupuesto.Checked Then
            If Opciones.chGuardarDocCliente.Checked And CStr(Opciones.lblNombre.Tag) = "" Then
                MsgBox("Debe seleccionar un cliente", MsgBoxStyle.Information)
                Exit Sub
            End If
            If Opciones.chEnviarPresupuesto.Checked And CStr(Opciones.lblNPresupuesto.Tag) = "" Then
                MsgBox("Debe seleccionar un presupuesto", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The report is exported to ficha.pdf in the startup folder, overwriting any earlier
            ' file, and read back as bytes for the database insert.
            Ficha.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Application.StartupPath & "\" & "ficha" & ".pdf")
            If Opciones.chGuardarDocCliente.Checked Then
                ' The dialog labels' Tag holds the selected customer or budget number, which was
                ' checked as non-empty just above.
                GuardarDocCliente(Opciones.lblNombre.Tag, IO.File.ReadAllBytes(Application.StartupPath & "\" & "ficha" & ".pdf"))
            Else
                GuardarDocPresupuesto(Opciones.lblNPresupuesto.Tag, IO.File.ReadAllBytes(Application.StartupPath & "\" & "ficha" & ".pdf"))
            End If
            MsgBox("Ficha guardada correctamente", MsgBoxStyle.Information)
        Else
            ' With no output option checked, the report opens in frmImprimir for preview and
            ' printing.
            Dim Pantalla As New frmImprimir
            Pantalla.Text = "Vista Previa"
            Pantalla.Impresora.ReportSource = Ficha
            Pantalla.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Listado de los productos relacionados que muestra la lista, con el filtro aplicado.
    ''' </summary>
    Private Sub ImprimirRel()
        Dim Datos As New dsRelacionados
        If Relacionados.Items.Count = 0 Then
            MsgBox("No hay productos relacionados que imprimir", MsgBoxStyle.Information)
            Exit Sub
        End If
        For Each Item As ListViewItem In Relacionados.Items
            ' Columns 0 to 3 of each list item fill the report row; the remaining arguments are
            ' fixed as False and empty strings.
            Datos.Relacionados.AddRelacionadosRow(Item.SubItems(0).Text, Item.SubItems(1).Text, Item.SubItems(2).Text, False, "", "", "", "", Item.SubItems(3).Text)
        Next
        Dim Listado As New lstRelacionados
        Listado.SetDataSource(Datos)
        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Listado
        Pantalla.ShowDialog()
    End Sub

#End Region

    Private Sub chMostrarPrecios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chMostrarPrecios.CheckedChanged
        If chMostrarPrecios.Checked Then
            dgPreciosReferencia.Visible = True
        Else
            dgPreciosReferencia.Visible = False

        End If
    End Sub


    Private Sub txtPVP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPVP.TextChanged
        ' While BloqImp is True, price edits do not recalculate; otherwise price edits call
        ' CalculoImpuestos with 1 and tax-type changes call it with 0.
        If BloqImp Then Exit Sub
        CalculoImpuestos(1)


    End Sub

    Private Sub imgWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgWeb.Click

    End Sub

    Private Sub chPreciosCoste_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPreciosCoste.CheckedChanged
        If chPreciosCoste.Checked Then
            pCostes.Visible = True
        Else
            pCostes.Visible = False

        End If
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        If BloqImp Then Exit Sub
        CalculoImpuestos(0)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Picking an image needs edit mode and an empty lbCodigo.Tag.
        If habilitado = False Then Exit Sub
        If CStr(lbCodigo.Tag) <> "" Then Exit Sub

        If abrir.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The file image is copied into a new Bitmap and the original is disposed, so the
                ' file is not left locked; imgWeb.Tag keeps the path. A file that cannot be read
                ' is ignored and the previous image stays.
                img = Image.FromFile(abrir.FileName)
                imagenArt = New Bitmap(img)
                img.Dispose()
                imgWeb.Tag = abrir.FileName
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub CopiarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarToolStripMenuItem.Click
        If imgWeb.Image Is Nothing Then Exit Sub
        Clipboard.SetImage(imgWeb.Image)
    End Sub

    Private Sub GuardarComoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarComoToolStripMenuItem.Click
        If imgWeb.Image Is Nothing Then Exit Sub

        If guardarImg.ShowDialog = Windows.Forms.DialogResult.OK Then
            imgWeb.Image.Save(guardarImg.FileName)
        End If
    End Sub


    Private Sub btnVolverAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolverAnterior.Click
        ' NArticuloRel holds the article to return to; when it is empty the button does nothing.
        If NArticuloRel <> "" Then
            CargarArticulo(NArticuloRel)
        End If
    End Sub

    Private Sub escaner_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs)

    End Sub

    ''' <summary>
    ''' Polls the DatosEscaner buffer, acting only when this form is the active MDI child and
    ''' btnNuevo is enabled. The timer is stopped while the article loads, so no tick is raised
    ''' during the load, and it is restarted at the end.
    ''' </summary>
    Private Sub tmrEscaner_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEscaner.Tick
        Dim CodigoBarras As String

        If Principal.ActiveMdiChild Is Nothing Then Exit Sub
        If Principal.ActiveMdiChild.Name <> Me.Name Then Exit Sub
        If Not btnNuevo.Enabled Then Exit Sub
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False

        If DatosEscaner <> "" Then
            CodigoBarras = LeerCodigoBarrasArticulo(DatosEscaner)
            CargarArticulo(CodigoBarras)
            ' The navigation and edit buttons are enabled only when a code was decoded; the buffer
            ' is cleared either way, so the same scan is not processed twice.
            If CodigoBarras <> "" Then
                btnModificar.Enabled = True
                btnEliminar.Enabled = True
                btnAnterior.Enabled = True
                btnSiguiente.Enabled = True
                btnEnviarTPV.Enabled = True
            End If
            DatosEscaner = ""
        End If
        tmrEscaner.Enabled = True
        tmrEscaner.Start()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ImprimirRel()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim dTasas As New dlgTasas


        dTasas.Owner = Me

        dTasas.ShowDialog()
        ' Fees are reloaded for the current article after the dialog closes, so changes made there
        ' show in the grid.
        CargaTasas(lbCodigo.Text)
    End Sub

    Private Sub btnAñadirAdjunto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirAdjunto.Click
        Dim Dlg As New dlgBuscador
        Dim ds As DataSet
        If habilitado = False Then Exit Sub
        Dlg.TipoBuscador = 29
        Dlg.Owner = Me
        Dlg.ShowDialog()
        If Dlg.Codigo = "" Then Exit Sub
        ' A fee code is rejected if any grid row already carries it in the name cell's Tag.
        For Each rowd As DataGridViewRow In dgConceptos.Rows
            If CStr(rowd.Cells(cNombre.Name).Tag) = Dlg.Codigo Then
                MsgBox("La tasa ya está asignada al artículo", MsgBoxStyle.Information)
                Exit Sub
            End If
        Next
        ' The fee is read with a parameterised query, and an unknown code adds nothing; the new
        ' row keeps NTasa in the Tag and shows the fee's name and price.
        Dim Comando As New SqlCommand("SELECT * FROM Tasas WHERE NTasa=@NTasa", Conexion)
        Comando.Parameters.AddWithValue("@NTasa", Dlg.Codigo)
        ds = New DataSet
        Dim Adaptador As New SqlDataAdapter(Comando)
        Adaptador.Fill(ds)
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        dgConceptos.Rows.Add()
        dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cNombre.Name).Tag = ExtraeCampo(ds.Tables(0).Rows(0)("NTasa"), "")
        dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cNombre.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "")
        dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cPrecioTasa.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0)("Precio"), 0)
    End Sub

    Private Sub tmrImg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrImg.Tick
        ' The timer puts imagenArt into imgWeb whenever they differ, so Button3_Click only needs
        ' to set imagenArt; the reference check avoids reassigning the same bitmap on every tick.
        If Not imgWeb.Image Is imagenArt Then imgWeb.Image = imagenArt
    End Sub



#Region "Datagrid de conceptos"
    ''' <summary>
    ''' The price cell's editing TextBox, kept so that its TextChanged handler can be removed when
    ''' the edit ends.
    ''' </summary>
    Dim TextodgConceptos As DataGridViewTextBoxEditingControl

    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        If TextodgConceptos IsNot Nothing Then
            ' The grid reuses one editing control, so without this removal each edit would add
            ' another handler and FormatoTextBox would run several times per keystroke.
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
        End If
    End Sub

    Private Sub dgConceptos_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles dgConceptos.CellValidating
        If e.ColumnIndex <> cPrecioTasa.Index Then Exit Sub
        ' A fee price whose Value is not numeric is set to 0; validation is never cancelled, so
        ' the user can always leave the cell.
        If Not IsNumeric(CStr(dgConceptos.Rows(e.RowIndex).Cells(cPrecioTasa.Name).Value)) Then dgConceptos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
    End Sub

    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        If Not dgConceptos.SelectedCells.Count > 0 Then Exit Sub


        ' The column is taken from the first selected cell rather than from e, and only the price
        ' column gets the formatter.
        Select Case dgConceptos.Columns(dgConceptos.SelectedCells(0).ColumnIndex).Name
            Case cPrecioTasa.Name
                TextodgConceptos = e.Control
                TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                AddHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
        End Select
    End Sub
    Private Sub TextodgNumeroConceptos_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' FormatoTextBox runs with 6 on every text change in the price cell.
        FormatoTextBox(sender, 6)
    End Sub

#End Region

    Private Sub btnDuplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicar.Click
        Duplicar()
    End Sub

    ''' <summary>
    ''' Puts the form into new-article mode from the loaded article: Bloquear and Habilitar run
    ''' first, then a fresh code replaces lbCodigo and Modificado is reset.
    ''' </summary>
    Private Sub Duplicar()
        '------------------------------------
        'Propósito: Dar de alta un nuevo artículo
        '------------------------------------

        'Habilitamos los campos para su edicion 
        Bloquear(True)
        Habilitar(True)


        'Asignamos un nuevo codigo para el nuevo artículo
        lbCodigo.Text = AsignarCodigoArticulo() 'Asignacion del codigo
        Modificado = False
        txtReferencia.Enabled = True
        txtReferencia.BackColor = Color.White

        txtReferencia.Focus() 'Foco en la referencia
    End Sub

End Class
