' Manages a supplier purchase order ("pedido de entrada") on this form: it loads the order or
' starts a new one, fills the supplier's contact data, numbers new orders and sends the saved
' order through a Crystal Reports document. The numbers for new orders depend on the series combo
' and the order date. Shared form state (NPedido, NuevoPedido, Total, DatosPedido, Archivado)
' links the load, edit and send paths. Enviar builds a DatosImp dataset from the database in three
' parts: header and logo, detail lines, then order and supplier. It then previews the order,
' prints it to the fax printer, exports it as a PDF for e-mail, or prints it on the general
' printer. Keyboard shortcuts call the same methods as the toolbar, but only while the matching
' button is enabled and visible.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.Threading


Partial Public Class frmDetallePedidoEntrada
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Each activation, including a return from any dialog this form opens, clears the scanner
    ''' buffer and starts a new background thread that runs CargaDatosBusquedas.
    ''' </summary>
    Private Sub frmDetallePedidoEntrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DatosEscaner = ""
        Dim thrHilo As New Thread(AddressOf CargaDatosBusquedas)
        thrHilo.Start()
    End Sub

    Private Sub frmDetalleAlbaran_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again on every resize, so closing is left to the form's own
        ' commands, such as btnCerrar or Escape.
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Fills cbSerie from SeriesPedidosEntrada in series order and selects the first entry. With an
    ''' empty table nothing is selected, and cbSerie.Text stays empty for AsignarCodigoPedido.
    ''' </summary>
    Private Sub CargarCombos()
        Dim DatosSerie As DataSet
        Dim dr As DataRow
        ConsultaSQL("SELECT * FROM SeriesPedidosEntrada ORDER BY Serie", DatosSerie)
        cbSerie.Items.Clear()

        For Each dr In DatosSerie.Tables(0).Rows
            cbSerie.Items.Add(dr("Serie"))
        Next

        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The combos are loaded before Nuevo runs, because AsignarCodigoPedido reads cbSerie.Text.
    ''' CargarPedido runs before the total is computed, because the branch below reads DatosPedido.
    ''' An empty NPedido means a new order for the preselected NProveedor.
    ''' </summary>
    Private Sub frmDetallePedido_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtFoco.Focus()
        CargarCombos()
        lbPrecioTotal.Text = "0,00"
        dpFecha.Value = Now.Date
        dpFechaServicio.Value = Now.Date
        CargarPedido()
        Bloquear(False)
        Habilitar(False)
        If NPedido = "" Then
            Nuevo()
            txtNProveedor.Text = NProveedor
            CargarDatosProveedor()
        Else
            If DatosPedido.Tables(0).Rows.Count > 0 Then
                Dim DatosTotal As DataSet
                ' SUM returns NULL when the order has no detail lines, which is why a fallback
                ' value of 0 is passed to ExtraeCampo.
                ConsultaSQL("SELECT SUM(Importe) as Total FROM DetallePedidoEntrada WHERE NPedido='" & Replace(NPedido, "'", "''") & "'", DatosTotal)
                Total = ExtraeCampo(DatosTotal.Tables(0).Rows(0)("Total"), 0)
                ' Format follows the current culture. With a comma decimal separator, 1234.5 shows
                ' as "1.234,50", which matches the "0,00" used for empty orders.
                lbPrecioTotal.Text = Format(Total, "#,##0.00")
            Else
                lbPrecioTotal.Text = "0,00"
                Total = 0
            End If
        End If

        ' An archived order keeps these buttons disabled. F2 and F3 check Enabled as well, so the
        ' shortcuts are blocked too.
        If Archivado = True Then
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
            btnEstado.Enabled = False
        End If
        ' The scanner timer starts only after the order and its total are loaded.
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub

    ''' <summary>
    ''' Looks for the highest existing number that starts with the series plus the year's last two
    ''' digits; for 2024 with series "A", the filter is 'A24%'. With no match it returns "240001".
    ''' Otherwise characters 4 to 7 of that maximum are read as the counter: for "A240017" this is
    ''' "0017", which gives "240018". MAX compares strings, so the zero padding keeps the order
    ''' correct up to 9999; a counter of 9999 plus 1 formats as "10000".
    ''' </summary>
    Private Function AsignarCodigoPedido() As String
        Dim DatosSerie As DataSet

        ConsultaSQL("SELECT MAX(NPedido) as Maximo FROM PedidosEntrada WHERE NPedido LIKE '" & Replace(cbSerie.Text, "'", "''") & Mid(dpFecha.Value.Year, 3, 4) & "%'", DatosSerie)

        If ExtraeCampo(DatosSerie.Tables(0).Rows(0).Item(0), "") = "" Then
            Return Mid(dpFecha.Value.Year, 3, 4) & "0001"
        Else
            Return Mid(dpFecha.Value.Year, 3, 4) & Format(CDbl(Mid(ExtraeCampo(DatosSerie.Tables(0).Rows(0).Item(0), ""), 4, 4)) + 1, "0000")
        End If
    End Function

    ''' <summary>
    ''' TipoBuscador 2 opens the search dialog modally. An empty Codigo afterwards means no supplier
    ''' was picked, and the form is left unchanged.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlgBusProveedor As New dlgBuscador
        dlgBusProveedor.Owner = Me
        dlgBusProveedor.TipoBuscador = 2
        dlgBusProveedor.ShowDialog()
        If dlgBusProveedor.Codigo <> "" Then
            txtNProveedor.Text = dlgBusProveedor.Codigo
            lblNombre.Text = dlgBusProveedor.Nombre

            'asignamos valores fax y e-mail
            Dim DatosProveedores As DataSet
            ' Rows(0) is read directly, so the chosen code must exist in Proveedores.
            ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(dlgBusProveedor.Codigo, "'", "''") & "'", DatosProveedores)
            txtFax.Text = ExtraeCampo(DatosProveedores.Tables(0).Rows(0)("Fax"), "")
            txtEMail.Text = ExtraeCampo(DatosProveedores.Tables(0).Rows(0)("EMail"), "")

            'Carga de primer contacto
            CargarPrimerContacto(dlgBusProveedor.Codigo)


            dpFecha.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Takes the contact with the lowest NContacto. If the supplier has no contacts, txtAtencion
    ''' and txtEMail keep their current values.
    ''' </summary>
    Private Sub CargarPrimerContacto(ByVal NProveedor As String)
        Dim DatosContacto As DataSet
        ConsultaSQL("SELECT * FROM ContactosProveedor WHERE NProveedor='" & Replace(NProveedor, "'", "''") & "' order by NContacto", DatosContacto)
        If DatosContacto.Tables(0).Rows.Count > 0 Then
            txtAtencion.Text = ExtraeCampo(DatosContacto.Tables(0).Rows(0)("Nombre"), "")
            txtEMail.Text = ExtraeCampo(DatosContacto.Tables(0).Rows(0)("EMail"), "")
        End If
    End Sub



    Private Sub txtNProveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNProveedor.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Shift combinations are ignored. Each function key acts only when its toolbar button is
    ''' enabled and visible, so the shortcuts follow the same state as the buttons.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btBoton As ToolStripButton = Nothing

        If e.Shift = True Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F2
                btBoton = btnNuevo
                If Not btBoton Is Nothing Then If btBoton.Enabled And btBoton.Visible Then Nuevo()

            Case Keys.F3
                btBoton = btnModificar
                If Not btBoton Is Nothing Then If btBoton.Enabled And btBoton.Visible Then Modificar(sender, e)

            ' Escape cancels the edit while Cancelar is available, and otherwise closes the form.
            Case Keys.Escape
                If btnCancelar.Enabled = True Then
                    btBoton = btnCancelar
                    If Not btBoton Is Nothing Then If btBoton.Enabled And btBoton.Visible Then Cancelar(sender, e)
                Else
                    btBoton = btnCerrar
                    If Not btBoton Is Nothing Then If btBoton.Enabled And btBoton.Visible Then Close()
                End If

            Case Keys.F4
                btBoton = btnGuardar
                If Not btBoton Is Nothing Then If btBoton.Enabled And btBoton.Visible Then Guardar(sender, e)

            Case Keys.F7
                btBoton = btnEnviar
                If Not btBoton Is Nothing Then If btBoton.Enabled And btBoton.Visible Then Enviar()

            ' Enter moves through the controls via SendEnter, except in txtObservaciones, where it
            ' must stay available for typing.
            Case Keys.Return
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub


    ''' <summary>
    ''' In the demo version, creation stops once PedidosEntrada already holds three rows.
    ''' </summary>
    Private Sub Nuevo()

        If VersionDemostrativa Then
            Dim DatosPedidos As New DataSet
            ConsultaSQL("Select Count(*) From PedidosEntrada", DatosPedidos)
            If DatosPedidos.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(DatosPedidos.Tables(0).Rows(0)(0), 0) >= 3 Then
                    MsgBox("En la versión demo no es posible crear mas de tres pedidos de entrada.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Habilitar(True)
        Bloquear(True)
        Limpiar()
        txtNProveedor.Focus()
        ' The number is taken from the currently selected series and date, and then shown in
        ' lbNPedido.
        NPedido = AsignarCodigoPedido()
        lbNPedido.Text = NPedido
        ' Marks the order on screen as new; Modificar sets the same flag to False for an existing
        ' order.
        NuevoPedido = True
    End Sub

    ''' <summary>
    ''' Unlocks the fields for editing, but NPedido keeps the number of the loaded order.
    ''' </summary>
    Public Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)

        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        NuevoPedido = False

    End Sub



    ''' <summary>
    ''' SoloImprimir skips the fax and e-mail paths, and Previsualizar overrides every other route.
    ''' The order must already be saved with an existing supplier, because the header query below
    ''' reads Rows(0) from an inner join.
    ''' </summary>
    Public Sub Enviar(Optional ByVal SoloImprimir As Boolean = False, Optional ByVal Previsualizar As Boolean = False)

        'creamos nuevas instancias de los objetos
        Dim rptPedido As New ReportDocument
        Dim rptPedidoSinValorar As New ReportDocument
        If moduloDiseñoFacturas Then
            ' With Empresa "03" the template is StartupPath\Informes\03\Pedido.rpt, and with "00"
            ' it is StartupPath\Informes\Pedido.rpt. Otherwise the report classes built into the
            ' program are used.
            rptPedido.Load(System.Windows.Forms.Application.StartupPath & "\Informes\" & IIf(Empresa = "00", "", Empresa & "\") & "Pedido.rpt", OpenReportMethod.OpenReportByTempCopy)
            rptPedidoSinValorar.Load(System.Windows.Forms.Application.StartupPath & "\Informes\" & IIf(Empresa = "00", "", Empresa & "\") & "PedidoSinValorar.rpt", OpenReportMethod.OpenReportByTempCopy)
        Else
            rptPedido = New Pedido
            rptPedidoSinValorar = New PedidoSinValorar
        End If

        Dim Imp As New DatosImp

        'Cargamos la imagen y el pie de factura
        Dim DatosDatosEmpresa As DataSet
        Dim img As Image

        ConsultaSQL("Select * from DatosEmpresa", DatosDatosEmpresa)

        If DatosDatosEmpresa.Tables(0).Rows.Count > 0 Then
            Dim Buffer() As Byte = Nothing
            If Not IsDBNull(DatosDatosEmpresa.Tables(0).Rows(0)("Logo")) Then
                Buffer = DatosDatosEmpresa.Tables(0).Rows(0)("logo")
                Dim limite As Integer = Nothing
                limite = Buffer.GetUpperBound(0)
                Dim tam As New System.IO.MemoryStream(Buffer)
                Dim ImgArray(CInt(tam.Length) - 1) As Byte
                tam.Position = 0
                tam.Read(ImgArray, 0, CInt(tam.Length))
                tam.Position = 0
                ' The memory stream is not closed here, because GDI+ needs the source stream to
                ' stay open for as long as an Image created from it is in use.
                img = Image.FromStream(tam)
                Imp.Cabecera.AddCabeceraRow(AdaptarImagenImpresion(img, 2500, 420, 300, 300), ExtraeCampo(DatosDatosEmpresa.Tables(0).Rows(0)("texto"), ""), ExtraeCampo(DatosDatosEmpresa.Tables(0).Rows(0)("PieFactura"), ""))
            Else
                Dim nulo(0) As Byte
                ' With no logo, img stays Nothing, so AdaptarImagenImpresion returns its single
                ' zero byte while the company text and footer are still filled.
                Imp.Cabecera.AddCabeceraRow(AdaptarImagenImpresion(img, 2500, 420, 300, 300), ExtraeCampo(DatosDatosEmpresa.Tables(0).Rows(0)("texto"), ""), ExtraeCampo(DatosDatosEmpresa.Tables(0).Rows(0)("PieFactura"), ""))
            End If
        Else
            Dim nulo(0) As Byte
            ' Without a DatosEmpresa row, the header gets the empty image and blank text.
            Imp.Cabecera.AddCabeceraRow(AdaptarImagenImpresion(img, 2500, 420, 300, 300), "", "")
        End If
        'Recuperamos los datos del pedido
        Dim DatosPedido As DataSet
        ConsultaSQL("SELECT * FROM DetallePedidoEntrada WHERE NPedido='" & Replace(NPedido, "'", "''") & "' ORDER BY NConcepto", DatosPedido)
        For Each dr As DataRow In DatosPedido.Tables(0).Rows
            ' Detail lines go to the report in NConcepto order, and the last five columns of each
            ' row are filled with fixed zeros and an empty string.
            Imp.DetallePedido.AddDetallePedidoRow(ExtraeCampo(dr("Cantidad"), 0), ExtraeCampo(dr("Recibido"), 0), ExtraeCampo(dr("Referencia"), ""), ExtraeCampo(dr("Concepto"), ""), ExtraeCampo(dr("Descuento"), 0), ExtraeCampo(dr("Precio"), 0), ExtraeCampo(dr("Importe"), 0), ExtraeCampo(dr("NConcepto"), ""), 0, 0, 0, 0, "")
        Next

        ' DatosPedido is reused for the order header joined to its supplier, replacing the detail
        ' rows already copied into Imp.
        ConsultaSQL("SELECT *, Proveedores.Nombre AS Proveedor, Proveedores.Direccion AS Direccion, Proveedores.Poblacion AS Poblacion,Proveedores.Provincia AS Provincia,Proveedores.Telefono as Telefono FROM PedidosEntrada INNER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor WHERE NPedido='" & Replace(NPedido, "'", "''") & "'", DatosPedido)

        Dim Recibo As String = ""
        Dim Transferencia As String = ""
        Dim Efectivo As String = ""
        Dim Fax As String = ""
        Dim Mensaje As String
        Dim Valorado As Boolean = ExtraeCampo(DatosPedido.Tables(0).Rows(0)("Valorado"), False)
        ' The TipoEnvio values 0 to 3 each mark one box with "X" (fax, transfer, cash, receipt)
        ' and pick a closing message. Any other value leaves every mark blank and Mensaje unset.
        Select Case ExtraeCampo(DatosPedido.Tables(0).Rows(0)("TipoEnvio"), 0)
            Case 0
                Fax = "X"
                Mensaje = "Rogamos devuelva este fax firmado y nos informen de cualquier posible falta"
            Case 1
                Transferencia = "X"
                Mensaje = "Rogamos nos informen de cualquier posible falta"
            Case 2
                Efectivo = "X"
                Mensaje = "Rogamos nos informen de cualquier posible falta"
            Case 3
                Recibo = "X"
                Mensaje = "Rogamos nos informen de la recepción de este correo y de cualquier posible falta"
        End Select

        ' The address is built as street, town and province, joined with single spaces.
        Imp.Pedido.AddPedidoRow(ExtraeCampo(DatosPedido.Tables(0).Rows(0)("NPedido"), ""), Fax, Transferencia, Efectivo, Recibo, ExtraeCampo(DatosPedido.Tables(0).Rows(0)("Proveedor"), ""), ExtraeCampo(DatosPedido.Tables(0).Rows(0)("Direccion"), "") + " " + ExtraeCampo(DatosPedido.Tables(0).Rows(0)("Poblacion"), "") + " " + ExtraeCampo(DatosPedido.Tables(0).Rows(0)("Provincia"), ""), ExtraeCampo(DatosPedido.Tables(0).Rows(0)("Telefono"), ""), ExtraeCampo(DatosPedido.Tables(0).Rows(0)("Fax"), ""), ExtraeCampo(DatosPedido.Tables(0).Rows(0)("EMail"), ""), ExtraeCampo(DatosPedido.Tables(0).Rows(0)("Atencion"), ""), ExtraeCampo(DatosPedido.Tables(0).Rows(0)("Fecha"), ""), ExtraeCampo(DatosPedido.Tables(0).Rows(0)("FechaServicio"), ""), ExtraeCampo(DatosPedido.Tables(0).Rows(0)("Observaciones"), ""), Mensaje, OperarioActual)


        ' Only the report chosen by Valorado receives the data, and every branch below uses that
        ' same report.
        If Valorado Then
            rptPedido.SetDataSource(Imp)
        Else
            rptPedidoSinValorar.SetDataSource(Imp)
        End If

        If Previsualizar Then
            MostrarInforme(IIf(Valorado, rptPedido, rptPedidoSinValorar), "Pedido " & NPedido, False)
        ElseIf opFax.Checked And Not SoloImprimir Then

            Dim Encontrada As Boolean = False
            ' The configured fax printer name must exactly match an installed printer; otherwise
            ' nothing is sent.
            For I As Integer = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
                If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(I) = ImpresoraFax Then Encontrada = True
            Next
            If Not Encontrada Then
                MsgBox("Debe configurar una impresora del sistema como impresora predeterminada para fax", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                If Valorado Then
                    rptPedido.PrintOptions.PrinterName = ImpresoraFax
                    ' Prints one collated copy of pages 1 to 99.
                    rptPedido.PrintToPrinter(1, True, 1, 99)
                Else
                    rptPedidoSinValorar.PrintOptions.PrinterName = ImpresoraFax
                    rptPedidoSinValorar.PrintToPrinter(1, True, 1, 99)
                End If
            End If
        ElseIf opEMail.Checked And Not SoloImprimir Then
            Dim dlgCorreo As New dlgCorreo
            ' The array has two slots, but only the first one is filled with the PDF path.
            Dim Archivos(1) As String
            If Valorado Then
                ' For series "A" and number "240018", this writes StartupPath\Pedido A240018.pdf,
                ' overwriting any earlier export of the same order.
                rptPedido.ExportToDisk(ExportFormatType.PortableDocFormat, System.Windows.Forms.Application.StartupPath & ("\Pedido " & cbSerie.Text & lbNPedido.Text & ".pdf"))
                Archivos(0) = System.Windows.Forms.Application.StartupPath & ("\Pedido " & cbSerie.Text & lbNPedido.Text & ".pdf")
            Else
                rptPedidoSinValorar.ExportToDisk(ExportFormatType.PortableDocFormat, System.Windows.Forms.Application.StartupPath & ("\Pedido " & cbSerie.Text & lbNPedido.Text & ".pdf"))
                Archivos(0) = System.Windows.Forms.Application.StartupPath & ("\Pedido " & cbSerie.Text & lbNPedido.Text & ".pdf")
            End If

            dlgCorreo.Archivos = Archivos
            dlgCorreo.Owner = Me
            dlgCorreo.Valorado = Valorado
            ' The recipient is the current txtEMail, which btnBuscar and CargarPrimerContacto may
            ' already have filled in.
            dlgCorreo.Para = txtEMail.Text
            dlgCorreo.Asunto = "Pedido " & cbSerie.Text & lbNPedido.Text
            dlgCorreo.ShowDialog()

        Else
            Dim Encontrada As Boolean = False
            For I As Integer = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
                If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(I) = ImpresoraGeneral Then Encontrada = True
            Next
            If Not Encontrada Then
                MsgBox("Debe configurar una impresora del sistema como impresora para impresión general", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                If Valorado Then
                    rptPedido.PrintOptions.PrinterName = ImpresoraGeneral
                    rptPedido.PrintToPrinter(1, True, 1, 99)
                Else
                    rptPedidoSinValorar.PrintOptions.PrinterName = ImpresoraGeneral
                    rptPedidoSinValorar.PrintToPrinter(1, True, 1, 99)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imprime el pedido guardado en la impresora general, o lo enseña en la vista previa.
    ''' </summary>
    Private Sub imprimir(ByVal Previsualizar As Boolean)
        ' Always passes SoloImprimir as True, so the fax and e-mail options are bypassed.
        Enviar(True, Previsualizar)
    End Sub

    ''' <summary>
    ''' El logo ajustado, sin deformarlo, a un recuadro de Ancho x Alto puntos a la resolución dada,
    ''' en PNG para la cabecera del informe. Sin imagen, un solo byte a cero.
    ''' </summary>
    Private Function AdaptarImagenImpresion(ByVal Imagen As Image, ByVal Ancho As Integer, ByVal Alto As Integer, ByVal ResolucionX As Integer, ByVal ResolucionY As Integer) As Byte()
        If Imagen Is Nothing Then Return New Byte(0) {}
        ' The smaller ratio keeps the aspect. A 1000x300 logo in a 2500x420 box gives min(2.5,
        ' 1.4) = 1.4, so the result is 1400x420.
        Dim Escala As Double = Math.Min(Ancho / Imagen.Width, Alto / Imagen.Height)
        ' Math.Max keeps each side at least one pixel when a very small logo dimension scales down
        ' to zero.
        Using Ajustada As New Bitmap(Math.Max(1, CInt(Imagen.Width * Escala)), Math.Max(1, CInt(Imagen.Height * Escala)))
            ' This sets only the DPI metadata, which controls the printed size; the pixel
            ' dimensions stay as computed above.
            Ajustada.SetResolution(ResolucionX, ResolucionY)
            Using Grafico As Graphics = Graphics.FromImage(Ajustada)
                Grafico.DrawImage(Imagen, 0, 0, Ajustada.Width, Ajustada.Height)
            End Using
            Using Salida As New System.IO.MemoryStream
                Ajustada.Save(Salida, System.Drawing.Imaging.ImageFormat.Png)
                ' The PNG bytes are copied out before the stream and the bitmap are disposed.
                Return Salida.ToArray()
            End Using
        End Using
    End Function

End Class
