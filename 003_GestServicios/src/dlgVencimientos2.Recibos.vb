' Prints and updates the due-date entries listed in the Tabla ListView, reading each entry's
' values by fixed subitem position: 1 is the invoice number, 5 the entry number, 6 the due date, 7
' the amount, 8 the amount collected and 9 the collection date. Imprimir puts every row and a text
' summary of the active filters into a Crystal report. ImprimirRecibos builds one receipt per
' selected row, adding company header data and a logo shrunk by ReduceImagen. Cobrado edits the
' collection of the first selected entry through dlgCobrarVencimiento, then writes
' VencimientosFacturas and may archive the invoice. The KeyDown handler ties function keys to
' these actions.
Imports System.io
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

#End Region

    Private Sub Imprimir()

        ' Note that you will have to repeate the line below for each additional
        ' table in your report.  In this report only one table is used.
        ' Also, the report uses a dataset that has been created at design time.
        Dim ds1 As New DataSet1

        Try
            Dim i As Integer
            For i = 0 To Tabla.Items.Count - 1
                ' Subitem 8 goes in twice, once as text and once converted with CDbl. A
                ' non-numeric cell in columns 5 to 8 throws and ends up in the Catch below.
                ds1.Vencimientos3.AddVencimientos3Row(Tabla.Items(i).SubItems(1).Text, "", Tabla.Items(i).SubItems(2).Text, CInt(Tabla.Items(i).SubItems(5).Text), CDate(Tabla.Items(i).SubItems(6).Text), CDbl(Tabla.Items(i).SubItems(7).Text), Tabla.Items(i).SubItems(8).Text, Tabla.Items(i).SubItems(9).Text, CDbl(Tabla.Items(i).SubItems(8).Text))
            Next
            Dim Condiciones As String = "Vencimientos "
            If chCobrados.Checked Then
                If opCobrados.Checked Then
                    Condiciones += "Cobrados " & vbCrLf
                Else
                    Condiciones += "No Cobrados " & vbCrLf
                End If
            Else
                Condiciones = "Todos los " & Condiciones & vbCrLf
            End If
            If chCliente.Checked Then Condiciones += "Cliente :" & lblNombre.Text & vbCrLf
            If chFecha.Checked Then Condiciones += "Vencimientos a cobrar entre " & dtInicioDesde.Value.ToShortDateString & " y " & dtInicioFin.Value.ToShortDateString & vbCrLf
            If chNFactura.Checked Then Condiciones += "Factura Nº " & txtNFactura.Text & vbCrLf
            If chTipo.Checked Then Condiciones += "Clase de los vencimientos : " & cmbTipo.Text & vbCrLf
            If chOrden.Checked Then Condiciones += "Orden :" & lbAsuntoOrden.Text & vbCrLf
            ds1.Condiciones.AddCondicionesRow(Condiciones)
            ' The totals come from the labels that are already on screen, not from recalculating
            ' the rows.
            ds1.TotalVencim.AddTotalVencimRow(TextoNumerico(lblTotalCobrado.Text, "0"), TextoNumerico(lblTotalNoCobrado.Text, "0"), TextoNumerico(lblTotal.Text, "0"))
        Catch ex As System.Exception
            MsgBox("Error cargando datos en el listado.", MsgBoxStyle.Critical)
        End Try

        ' Create a new instance of our ReportDocument class
        Dim listado As New ListaVencimientos
        ' The Runtime assembly simply called CrystalDecisions.CrystalReports.Engine
        ' contains all of the functionality to load and use your report
        ' The next line will load your Crystal Report into the Report Document
        listado.SetDataSource(ds1)

        'Después realizaremos la carga del reporte en el CrystalReportViewer, al que llamaremos, "Impresora"
        ' Asignamos la propiedad ReportSource de "Impresora" al reporte.
        Dim visor As New frmImprimir
        visor.Text = "Vista Previa"
        visor.Impresora.ReportSource = listado
        visor.ShowDialog()
    End Sub
    ''' <summary>
    ''' Scales an image down to fit a 120 by 71 box, keeping its proportions and never enlarging it.
    ''' The smaller of the two ratios picks the side that limits the size. Example: 240x71 gives
    ''' ratios 0.5 and 1, so the width becomes 120 and the height becomes 71*0.5=35.5, which is
    ''' stored in an Integer as 36. Returns Nothing after showing a message if the image can't be
    ''' processed.
    ''' </summary>
    Private Function ReduceImagen(ByVal img As Image) As Image
        Try
            Dim bmp As Bitmap
            Dim newbmp As Bitmap
            bmp = New Bitmap(img)
            ' Cargamos las dimensiones originales
            Dim nWidth As Integer = bmp.Width
            Dim nHeight As Integer = bmp.Height

            If nWidth > 0 And nHeight > 0 Then
                ' Width is the tighter limit. The image is resized only when the ratio is below 1,
                ' so images that already fit keep their size.
                If 120 / nWidth < 71 / nHeight Then
                    If 120 / nWidth < 1 Then
                        Dim Porcentaje As Double
                        Porcentaje = 120 / nWidth
                        nWidth = 120
                        nHeight = nHeight * Porcentaje
                    End If
                ElseIf 120 / nWidth > 71 / nHeight Then
                    If 71 / nHeight < 1 Then
                        Dim Porcentaje As Double
                        Porcentaje = 71 / nHeight
                        nHeight = 71
                        nWidth = nWidth * Porcentaje
                    End If
                Else
                    ' Both ratios are equal, so both sides are set exactly to the box size.
                    nHeight = 71
                    nWidth = 120
                End If
            End If
            newbmp = New Bitmap(nWidth, nHeight)
            ' Cargamos la imagen original en memoria.
            Dim ogrfx As Graphics = Graphics.FromImage(newbmp)
            ' The image is drawn one pixel larger than the target bitmap so the scaled picture
            ' reaches its right and bottom edges.
            ogrfx.DrawImage(bmp, 0, 0, newbmp.Width + 1, newbmp.Height + 1)
            Return newbmp
        Catch ex As System.Exception
            MsgBox("Error cargando la imagen seleccionada." & vbCrLf & "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Builds one receipt row per selected ListView item. The company header and logo come from the
    ''' first row of DatosEmpresa, and each receipt's client and bank data come from its invoice.
    ''' The preview uses a per-company .rpt file when moduloDiseñoFacturas is set, and the compiled
    ''' Recibos report otherwise.
    ''' </summary>
    Private Sub ImprimirRecibos()


        ' With nothing selected, no queries run and no preview opens.
        If Tabla.SelectedItems.Count = 0 Then Exit Sub
        Dim ds1 As New DatosImp2
        Dim Direccion As String
        Dim Entidad As String
        Dim Cuenta As String
        Dim RazonSocial As String
        Dim DireccionPostal As String
        Dim Provincia As String
        Dim FechaFactura As String
        Dim NombreEmpresa As String
        Dim Poblacion As String
        Dim Letra As String
        Dim Concepto As String

        ' Cogemos los datos de la empresa;
        Dim res As New DataSet
        ConsultaSQL("Select * from DatosEmpresa", res)
        ' With no company row, the header gets a one-byte logo and empty texts, and Poblacion
        ' stays unset for every receipt.
        If res.Tables(0).Rows.Count > 0 Then
            'Cargamos el logo en alguna parte
            Dim bLogo() As Byte = Nothing
            If IsDBNull(res.Tables(0).Rows(0)("Logo")) = False Then
                bLogo = CType(res.Tables(0).Rows(0)("logo"), Byte())
                Dim intLength As Integer = Nothing
                intLength = bLogo.GetUpperBound(0)
                Dim ms As New System.IO.MemoryStream(bLogo)
                Dim ms2 As New System.IO.MemoryStream
                Dim imagen As Image
                imagen = Image.FromStream(ms)
                Dim I As Image = ReduceImagen(imagen)
                ' The logo is rotated 270 degrees and re-encoded as JPEG so the report gets
                ' rotated image bytes.
                I.RotateFlip(RotateFlipType.Rotate270FlipNone)
                I.Save(ms2, System.Drawing.Imaging.ImageFormat.Jpeg)
                Dim ChartData() As Byte = New Byte((ms2.Length) - 1) {}
                'carga los datos devueltos en la secuencia en el flujo
                ms2.Position = 0

                ' The stream is rewound first so Read copies the whole JPEG into the array, which
                ' is sized to the stream length.
                ms2.Read(ChartData, 0, ms2.Length)
                ds1.Cabecera1.AddCabecera1Row(ChartData, ExtraeCampo(res.Tables(0).Rows(0)("texto"), ""), ExtraeCampo(res.Tables(0).Rows(0)("PieFactura"), ""))
                Poblacion = ExtraeCampo(res.Tables(0).Rows(0)("poblacion"), "")
            Else
                ' A one-byte placeholder keeps the Cabecera1 logo column filled when the company
                ' has no logo.
                Dim ChartData() As Byte = New Byte(0) {}
                ds1.Cabecera1.AddCabecera1Row(ChartData, ExtraeCampo(res.Tables(0).Rows(0)("texto"), ""), ExtraeCampo(res.Tables(0).Rows(0)("PieFactura"), ""))
                Poblacion = ExtraeCampo(res.Tables(0).Rows(0)("poblacion"), "")
            End If

        Else
            Dim ChartData() As Byte = New Byte(0) {}
            ds1.Cabecera1.AddCabecera1Row(ChartData, "", "")
        End If

        Dim resFactura As DataSet
        For Each LI As ListViewItem In Tabla.SelectedItems
            ' The LEFT OUTER JOIN keeps the invoice row even when no bank account matches both the
            ' client and the invoice's account number. Quotes in the invoice number are doubled to
            ' fit the SQL string literal.
            ConsultaSQL("SELECT Facturas.Fecha, Clientes.*, CuentasBancarias.Nombre AS Ent, CuentasBancarias.* FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN CuentasBancarias ON Facturas.NCliente = CuentasBancarias.NCliente AND Facturas.NCuenta = CuentasBancarias.NCuenta WHERE NFactura='" & Replace(LI.SubItems(1).Text, "'", "''") & "'", resFactura)
            If resFactura.Tables(0).Rows.Count > 0 Then
                FechaFactura = ExtraeCampo(resFactura.Tables(0).Rows(0)("Fecha"), "")
                NombreEmpresa = ExtraeCampo(resFactura.Tables(0).Rows(0)("Nombre"), "")
                RazonSocial = ExtraeCampo(resFactura.Tables(0).Rows(0)("NCliente"), "")
                Direccion = ExtraeCampo(resFactura.Tables(0).Rows(0)("Direccion"), "")
                DireccionPostal = ExtraeCampo(resFactura.Tables(0).Rows(0)("CPostal"), "") + " " + ExtraeCampo(resFactura.Tables(0).Rows(0)("Poblacion"), "")
                Provincia = ExtraeCampo(resFactura.Tables(0).Rows(0)("Provincia"), "")
                Entidad = ExtraeCampo(resFactura.Tables(0).Rows(0)("Ent"), "")
                ' The account text joins the Entidad, Oficina and DC columns with spaces. Concepto
                ' takes the Cuenta column.
                Cuenta = ExtraeCampo(resFactura.Tables(0).Rows(0)("Entidad"), "") + " " + ExtraeCampo(resFactura.Tables(0).Rows(0)("Oficina"), "") + " " + ExtraeCampo(resFactura.Tables(0).Rows(0)("DC"), "")
                Concepto = ExtraeCampo(resFactura.Tables(0).Rows(0)("Cuenta"), "")
            End If
            ' The amount is also written out in words by Moneda_A_Letras and uppercased for the
            ' receipt.
            Letra = Moneda_A_Letras(CDbl(LI.SubItems(7).Text)).ToUpper
            ' The amount is padded with asterisks and formatted with two decimals under the
            ' current culture, for example 1234.5 becomes "********1,234.50 EUR" with comma
            ' grouping.
            ds1.Recibo.AddReciboRow(Poblacion, FechaFactura, "********" & Format(CDbl(LI.SubItems(7).Text), "#,##0.00") & " EUR", LI.SubItems(6).Text, NombreEmpresa, Direccion, DireccionPostal, Provincia, LI.SubItems(1).Text, Letra, Entidad, Cuenta, Concepto, RazonSocial)
        Next

        If moduloDiseñoFacturas Then
            'Asignamos el report al control CrystalReportViewer
            Dim Recibos As New ReportDocument
            ' The path is Informes\Recibos.rpt for company "00" and Informes\<Empresa>\Recibos.rpt
            ' otherwise. OpenReportByTempCopy makes Crystal work on a temporary copy of the file.
            Recibos.Load(Application.StartupPath & "\Informes\" & IIf(Empresa = "00", "", Empresa & "\") & "Recibos.rpt", CrystalDecisions.Shared.OpenReportMethod.OpenReportByTempCopy)
            Recibos.SetDataSource(ds1)
            Dim Pantalla As New frmImprimir
            Pantalla.Text = "Vista Previa"
            Pantalla.Impresora.ReportSource = Recibos
            Pantalla.ShowDialog()
        Else
            Dim Recibos As New Recibos
            Recibos.SetDataSource(ds1)
            Dim Pantalla As New frmImprimir
            Pantalla.Text = "Vista Previa"
            Pantalla.Impresora.ReportSource = Recibos
            Pantalla.ShowDialog()

        End If


    End Sub
    ''' <summary>
    ''' Records the collection of the first selected entry. Entries shown as "Sí" in the first
    ''' column are refused. The payment type text in subitem 4 maps to Tipo 0 to 5, and any other
    ''' text leaves the dialog's default. After the dialog is accepted, the row is updated, any
    ''' unpaid remainder may become a new entry, and the invoice is archived once all its entries
    ''' are both posted and collected.
    ''' </summary>
    Private Sub Cobrado()

        If Tabla.SelectedItems.Count = 0 Then Exit Sub

        If Tabla.SelectedItems(0).Text = "Sí" Then
            MsgBox("No se pueden modificar vencimientos contabilizados", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim dialogo As New dlgCobrarVencimiento
        dialogo.Owner = Me
        If Tabla.SelectedItems(0).SubItems(4).Text = "Talón" Then
            dialogo.Tipo = 0
        ElseIf Tabla.SelectedItems(0).SubItems(4).Text = "Pagaré" Then
            dialogo.Tipo = 1
        ElseIf Tabla.SelectedItems(0).SubItems(4).Text = "Remesa" Then
            dialogo.Tipo = 2
        ElseIf Tabla.SelectedItems(0).SubItems(4).Text = "Contado" Then
            dialogo.Tipo = 3
        ElseIf Tabla.SelectedItems(0).SubItems(4).Text = "Transferencia" Then
            dialogo.Tipo = 4
        ElseIf Tabla.SelectedItems(0).SubItems(4).Text = "Tarjeta" Then
            dialogo.Tipo = 5
        End If
        dialogo.FechaVto = Tabla.SelectedItems(0).SubItems(6).Text
        dialogo.ImporteVto = CDbl(Tabla.SelectedItems(0).SubItems(7).Text)
        dialogo.CantidadCobrada = CDbl(Tabla.SelectedItems(0).SubItems(8).Text)
        dialogo.FechaCobro = Tabla.SelectedItems(0).SubItems(9).Text
        Dim res2 As DataSet
        Dim procedeEnDevolucion As Boolean
        Dim vtoEnDev As String
        ' Every type except Contado (3) and unmatched text loads the document, bank and
        ' promissory-note fields from the stored entry. The other branch loads only the return
        ' fields and clears the document fields.
        If dialogo.Tipo = 0 Or dialogo.Tipo = 1 Or dialogo.Tipo = 2 Or dialogo.Tipo = 4 Or dialogo.Tipo = 5 Then
            ConsultaSQL("SELECT * FROM VencimientosFacturas WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' AND numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'", res2)
            If res2.Tables(0).Rows.Count > 0 Then
                dialogo.Documento = ExtraeCampo(res2.Tables(0).Rows(0).Item("Documento"), "")
                dialogo.NEntidad = ExtraeCampo(res2.Tables(0).Rows(0).Item("NEntidad"), "")
                dialogo.BancoEmisor = ExtraeCampo(res2.Tables(0).Rows(0).Item("BancoEmisor"), "")
                ' If the stored promissory-note due date is empty, the entry's due date is used
                ' instead.
                dialogo.FechaVtoPagare = ExtraeCampo(res2.Tables(0).Rows(0).Item("FechaVtoPagare"), dialogo.FechaVto)
                procedeEnDevolucion = ExtraeCampo(res2.Tables(0).Rows(0).Item("procedeDev"), False)
                vtoEnDev = ExtraeCampo(res2.Tables(0).Rows(0).Item("VtoDev"), "")
            End If
        Else
            ConsultaSQL("SELECT * FROM VencimientosFacturas WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' AND numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'", res2)
            If res2.Tables(0).Rows.Count > 0 Then
                procedeEnDevolucion = ExtraeCampo(res2.Tables(0).Rows(0).Item("procedeDev"), False)
                vtoEnDev = ExtraeCampo(res2.Tables(0).Rows(0).Item("VtoDev"), "")
            End If
            dialogo.Documento = ""
            dialogo.NEntidad = ""
            dialogo.BancoEmisor = ""
        End If
        Dim fechaConsulta As String
        dialogo.ShowDialog()
        Dim N As Integer
        If dialogo.ok Then
            If dialogo.FechaCobro <> "" Then
                ' The collection date is sent as a dd/MM/yy text literal, and no date means SQL
                ' NULL.
                fechaConsulta = "'" & Format(CDate(dialogo.FechaCobro), "dd/MM/yy") & "'"
            Else
                fechaConsulta = " NULL "
            End If
            ' An empty collection date marks the entry as not collected and keeps Total at the
            ' full amount. Otherwise Total becomes the amount collected. Decimal commas are
            ' changed to dots so the server reads the numbers.
            EjecutaSQL("UPDATE VencimientosFacturas SET BancoEmisor='" & Replace(dialogo.BancoEmisor, "'", "''") & "', " & _
            "NEntidad='" & Replace(dialogo.NEntidad, "'", "''") & "', " & _
            "Cobrado='" & IIf(dialogo.FechaCobro = "", 0, 1) & "'," & _
            "Total='" & Replace(IIf(dialogo.FechaCobro = "", dialogo.ImporteVto, dialogo.CantidadCobrada), ",", ".") & "'," & _
            "Fecha='" & Replace(dialogo.FechaVto, "'", "''") & "' ," & _
            "FechaCobro=" & fechaConsulta & "," & _
            "FechaVtoPagare='" & Replace(dialogo.FechaVtoPagare, "'", "''") & "', " & _
            "CantidadCobrada='" & Replace(dialogo.CantidadCobrada, ",", ".") & "', " & _
            "Clase='" & dialogo.Tipo & "', " & _
            "Documento='" & Replace(dialogo.Documento, "'", "''") & "' " & _
            "WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "' " & _
            "AND Numero='" & Replace(Tabla.SelectedItems(0).SubItems(5).Text, "'", "''") & "'")

            ' A partial collection moves the remainder into a new entry. Example: amount 100,
            ' collected 60 leaves this row with Total 60 and inserts a row with Total 40 and
            ' CantidadCobrada 0.
            If dialogo.Cobrado = False And dialogo.FechaCobro <> "" Then

                ' Using ISNULL gives number 1 when the invoice has no entries, and MAX+1
                ' otherwise.
                ConsultaSQL("SELECT ISNULL(MAX(Numero),0)+1 as Num FROM VencimientosFacturas WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", res2)
                If res2.Tables(0).Rows.Count > 0 Then N = CInt(res2.Tables(0).Rows(0)("Num"))

                EjecutaSQL("INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,Total,CantidadCobrada,Clase,Documento,NEntidad,FechaVtoPagare,ProcedeDev,VtoDev,GastosPasados) VALUES ('" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & _
                "','" & N & _
                "','" & Replace(dialogo.FechaVto, "'", "''") & _
                "','" & Replace(dialogo.ImporteVto - dialogo.CantidadCobrada, ",", ".") & _
                "','0" & _
                "','" & dialogo.Tipo & _
                "','" & Replace(dialogo.Documento, "'", "''") & "','" & Replace(dialogo.NEntidad, "'", "''") & "','" & Replace(dialogo.FechaVtoPagare, "'", "''") & "','" & IIf(procedeEnDevolucion, "True", "False") & "','" & Replace(vtoEnDev, "'", "''") & "','True')")
            End If
            ' Rereads every entry of the invoice after the writes, so the archive check also sees
            ' the row just inserted.
            ConsultaSQL("SELECT * FROM VencimientosFacturas WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", res2)
            Dim Archivar As Boolean = True
            Dim Row As DataRow
            For Each Row In res2.Tables(0).Rows
                If Not ExtraeCampo(Row.Item("Contabilizado"), False) Then Archivar = False
                If Not ExtraeCampo(Row.Item("Cobrado"), False) Then Archivar = False
            Next
            ' The invoice and its delivery notes are archived only if every entry is both
            ' Contabilizado and Cobrado.
            If Archivar Then
                EjecutaSQL("UPDATE Facturas SET Archivado='1' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
                EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NFactura='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
            End If
            inicializeTimer()


        End If
    End Sub

    ''' <summary>
    ''' F5, F6 and F8 act only while their buttons are enabled, so the shortcuts follow the same
    ''' state as the buttons. F6 runs the full listing, not the receipts.
    ''' </summary>
    Private Sub dlgVencimientos2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                If btnEliminar.Enabled Then
                    Eliminar()
                End If
            Case Keys.F6
                If btnImprimir.Enabled Then
                    Imprimir()
                End If
            Case Keys.F7

            Case Keys.F8
                If btnCobrado.Enabled Then
                    Cobrado()
                End If
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                ' Enter is left alone in the notes box and the list. Elsewhere SendEnter(Me)
                ' handles it.
                If Me.ActiveControl.Name = "txtObservaciones" Or Me.ActiveControl.Name = "Tabla" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub
End Class
