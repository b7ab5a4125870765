' Builds a Facturae electronic invoice (schema 3.2) for one invoice number from database rows and
' writes it as an XML file in a given folder. The constructor gets the seller from DatosVendedor.
' It then runs three queries for the buyer and invoice header, the invoice lines, and the due
' dates that have not been returned, and saves an intermediate "_aux.xml" file. RepasaFactura then
' rereads that file line by line and overwrites amounts in selected elements with figures taken
' from the stored invoice. It writes the final "<NFactura>.xml" and deletes the auxiliary file.
' Every query embeds the invoice number through TextoSQL, and the outcome is reported to the user
' with message boxes rather than return values.
Imports System.IO

Public Class FacturaE

    ''' <summary>
    ''' Holds the document built by the full constructor; it stays Nothing when the parameterless
    ''' constructor is used, and the other methods here never read it.
    ''' </summary>
    Private factura As GarreTo.Facturae

    ''' <summary>
    ''' Builds no invoice: it only calls InicializarVariables.
    ''' </summary>
    Public Sub New()
        ' Inicializaciones entre formularios.
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' All the work happens inside this constructor. RutaDestino must not end in a backslash
    ''' because one is appended before each file name. When the customer row is missing, or a
    ''' transfer due date has no bank account, the early Exit Sub leaves no file on disk.
    ''' </summary>
    Public Sub New(ByVal NFactura As String, ByVal Original As Boolean, ByVal RutaDestino As String)
        ' Constructor que crea la factura electrónica y la guarda con el nombre y la ruta indicada.

        ' Inicializaciones entre formularios.
        InicializarVariables()
        ' Crea un nuevo objeto para la factura electrónica.
        factura = New GarreTo.Facturae()

        ' DatosVendedor returns an empty InterlocutorJuridico when DatosEmpresa has no rows, so
        ' the seller is always set even without company data.
        factura.Vendedor = DatosVendedor()

        ' Crea un nuevo objeto para la factura.
        Dim laFactura As GarreTo.Factura = New GarreTo.Factura()

        ' Direcciones de lenguaje, moneda, etc.
        laFactura.NumeroFactura = NFactura
        laFactura.LenguajeFactura = GarreTo.LanguageCodeType.Spanish
        laFactura.TipoMoneda = GarreTo.CurrencyCodeType.Eur
        laFactura.TipoFactura = GarreTo.InvoiceDocumentTypeType.Factura

        ' Original = False marks the invoice as a duplicate; True marks it as the original.
        If Not Original Then
            laFactura.ClaseFactura = GarreTo.InvoiceClassType.Duplicate
        Else
            laFactura.ClaseFactura = GarreTo.InvoiceClassType.Original
        End If

        ' Cuenta Bancaria
        Dim CuentaBanco As GarreTo.CuentaBancaria = New GarreTo.CuentaBancaria()
        ' Becomes True only when the customer account has a non-empty IBAN; the due-date loop
        ' depends on it to allow transfers and to attach the account.
        Dim DatosBancario As Boolean = False

        Dim DatosFacturasSQL As DataSet
        Dim HayIRPF As Boolean = False
        Dim PorcRet As Double
        Dim tieneDtoComercial As Boolean

        ' Returns at most the row for this invoice, and only row 0 is read. The bank account must
        ' match both the customer and the invoice's NCuenta. The series is matched on the first
        ' character of the invoice number. The invoice date is aliased as FechaFact so the header
        ' date can be read by that name.
        ConsultaSQL("SELECT Clientes.*,Facturas.Fecha AS FechaFact,Facturas.Descuento2,Facturas.*, SeriesFacturas.Proforma, CuentasBancarias.Nombre AS NombreCuenta, CuentasBancarias.IBAN ,CuentasBancarias.Entidad , CuentasBancarias.Oficina , TiposIVA.Valor as ValorI,TiposIva.valorRecargo as RecargoEq,TiposRetencion.Nombre As NomRet, TiposRetencion.Valor as ValorRet,  CuentasBancarias.DC, CuentasBancarias.Cuenta  FROM Clientes INNER JOIN Facturas ON Clientes.NCliente = Facturas.NCliente LEFT OUTER JOIN TiposRetencion ON TiposRetencion.NRetencion=Facturas.NRetencion  LEFT OUTER JOIN TiposIVA ON TiposIVA.NIVA=Facturas.TipoIVA LEFT OUTER JOIN CuentasBancarias ON Facturas.NCliente = CuentasBancarias.NCliente AND Facturas.NCuenta = CuentasBancarias.NCuenta LEFT OUTER JOIN SeriesFacturas ON SeriesFacturas.Serie=SubString(NFactura,1,1)  WHERE Facturas.NFactura='" & TextoSQL(NFactura) & "'", DatosFacturasSQL)
        ' Because Clientes is joined with INNER JOIN, an invoice whose customer does not exist
        ' also returns no row and ends here without a file.
        If DatosFacturasSQL.Tables(0).Rows.Count > 0 Then

            Dim Receptor As GarreTo.InterlocutorJuridico = New GarreTo.InterlocutorJuridico()

            Receptor.NombreComercial = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("NomComercial"), "")
            Receptor.RazonSocial = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Nombre"), "")
            Receptor.IdentificacionFiscal = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("nif"), "")
            Receptor.DatosAdicionalRegistroMercantil = String.Empty
            Receptor.Folio = String.Empty
            Receptor.Tomo = String.Empty
            Receptor.RegistroMercantil = String.Empty
            Receptor.Seccion = String.Empty
            Receptor.Hoja = String.Empty
            Receptor.Libro = String.Empty
            Receptor.TipoResidencia = GarreTo.ResidenceTypeCodeType.Residente

            ' Crear el objeto Dirección y meterlo dentro del Receptor.
            Dim dirReceptor As GarreTo.Direccion = New GarreTo.Direccion()

            dirReceptor.CodPostal = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("CPostal"), "")
            dirReceptor.DireccionLugar = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Direccion"), "")
            dirReceptor.Pais = GarreTo.CountryType.ES
            dirReceptor.Provincia = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Provincia"), "")
            dirReceptor.Poblacion = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Poblacion"), "")
            Receptor.Direccion = dirReceptor

            factura.Comprador = Receptor

            laFactura.FechaExpedicion = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("FechaFact"), "")

            ' A non-zero Descuento2 becomes one invoice-level early-payment discount; for example,
            ' Descuento2 = 2 adds a 2% "DtoPPago" entry.
            If ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Descuento2"), 0) <> 0 Then
                'Hay un descuento por pronto pago
                Dim dto As GarreTo.Descuento = New GarreTo.Descuento

                dto.Razon_Descripcion = "DtoPPago"
                dto.Porcentaje = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Descuento2"), 0)

                laFactura.AddDescuento(dto)
            End If

            ' Descuento is only used as a flag. Any non-zero value makes every line carry its own
            ' Dto percentage as a commercial discount.
            tieneDtoComercial = CBool(ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Descuento"), 0))

            ' Whether withholding applies depends on the stored ImporteRetencion amount, not on
            ' the rate. The rate comes from ValorRet and is applied identically to every line.
            If ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("ImporteRetencion"), 0) <> 0 Then
                HayIRPF = True
                PorcRet = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("ValorRet"), "")
            End If


            ' The account is filled only when an IBAN exists. The same CuentaBanco object is later
            ' used as both the debit and the credit account of each due date.
            If ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("IBAN"), "") <> "" Then

                CuentaBanco.CodigoCuenta = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Cuenta"), "")
                CuentaBanco.CodigoEntidad = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Entidad"), "")
                CuentaBanco.CodigoOficina = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Oficina"), "")
                CuentaBanco.IBAN = RellenaCar2(ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("IBAN"), ""), 5, " ")

                DatosBancario = True

            End If

        Else
            MsgBox("Debe indicar los datos del cliente de la factura para poder generarla.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Reuses DatosFacturasSQL for the detail rows. They are ordered by NConcepto, so the lines
        ' are added in stored order, and each line's VAT rate and surcharge come from its own
        ' TipoIva.
        ConsultaSQL("SELECT NConcepto,NArticulo,Cantidad,Referencia,Concepto,Dto,Precio,Importe,TiposIVA.Nombre AS Iva,TiposIva.Valor AS ValorIva,TiposIva.ValorRecargo  FROM DetalleFactura LEFT OUTER JOIN TiposIVA ON DetalleFactura.TipoIva = TiposIVA.NIVA WHERE NFactura='" & TextoSQL(NFactura) & "' ORDER BY NConcepto", DatosFacturasSQL)

        Dim posConcepto As Long = 0

        For Each Rr As DataRow In DatosFacturasSQL.Tables(0).Rows
            ' Rows with an empty Concepto produce no invoice line at all.
            If ExtraeCampo(Rr("Concepto"), "") <> "" Then
                Dim linea As GarreTo.LineaFactura = New GarreTo.LineaFactura()

                linea.Cantidad = ExtraeCampo(Rr("Cantidad"), 0)
                linea.CodigoArticulo = ExtraeCampo(Rr("Referencia"), 0)
                linea.DescripcionArticulo = ExtraeCampo(Rr("Concepto"), "")
                linea.PrecioUnitarioSinImpuesto = ExtraeCampo(Rr("Precio"), 0)

                Dim iva1 As GarreTo.ImpuestoRepercutido = New GarreTo.ImpuestoRepercutido()

                iva1.TipoTasa = GarreTo.TaxTypeCodeType.IVA
                iva1.Porcentaje = ExtraeCampo(Rr("ValorIva"), 0)
                iva1.RecargoEquivalencia = ExtraeCampo(Rr("ValorRecargo"), 0)
                linea.AddImpuestoRepercutido(iva1)

                ' When the commercial flag is set, a line whose Dto is 0 still receives a 0%
                ' discount entry.
                If tieneDtoComercial Then
                    ' Hay un descuento comercial
                    Dim dto As GarreTo.Descuento = New GarreTo.Descuento

                    dto.Razon_Descripcion = "Dto Comercial"
                    dto.Porcentaje = ExtraeCampo(Rr("Dto"), 0)
                    linea.AddDescuento(dto)
                End If

                ' Every line gets the same withholding percentage read from the header row.
                If HayIRPF Then
                    ' Retención IRPF
                    Dim irpf As GarreTo.ImpuestoRetenido = New GarreTo.ImpuestoRetenido()

                    irpf.TipoTasa = GarreTo.TaxTypeCodeType.IRPF
                    irpf.Porcentaje = PorcRet
                    linea.AddImpuestoRetenido(irpf)
                End If

                ' Añade la línea a la lista de conceptos de la factura.
                posConcepto = posConcepto + 1

                laFactura.AddLinea(linea)

            End If
        Next Rr

        ' The left join with IS NULL keeps only the due dates that have no matching row in
        ' DevolucionesVencimientos, so returned instalments are left out; the rest are taken in
        ' Numero order.
        ConsultaSQL("SELECT  VencimientosFacturas.Numero, VencimientosFacturas.Fecha, VencimientosFacturas.Total,  VencimientosFacturas.Clase  FROM VencimientosFacturas LEFT OUTER JOIN  DevolucionesVencimientos ON VencimientosFacturas.NFactura = DevolucionesVencimientos.NFactura AND   VencimientosFacturas.Numero = DevolucionesVencimientos.NVto  WHERE (DevolucionesVencimientos.Numero IS NULL) and   VencimientosFacturas.NFactura='" & TextoSQL(NFactura) & "' ORDER BY  VencimientosFacturas.Numero", DatosFacturasSQL)
        For Each Rr As DataRow In DatosFacturasSQL.Tables(0).Rows

            Dim vencimiento As GarreTo.Vencimiento = New GarreTo.Vencimiento()

            ' The payment method is taken from the due date's Clase (0 Talón to 5 Tarjeta). Values 2, 4
            ' and 5 all map to transfer, and values outside 0 to 5 leave FormaPago at its default.
            Dim formapago As Object = ExtraeCampo(Rr("Clase"), "")
            If formapago = 0 Then
                vencimiento.FormaPago = GarreTo.PaymentMeansType.Cheque
            Else
                If formapago = 1 Then
                    vencimiento.FormaPago = GarreTo.PaymentMeansType.Pagare
                Else
                    If formapago = 2 Then
                        vencimiento.FormaPago = GarreTo.PaymentMeansType.Transferencia
                    Else
                        If formapago = 3 Then
                            vencimiento.FormaPago = GarreTo.PaymentMeansType.Efectivo
                        Else
                            If formapago = 4 Then
                                vencimiento.FormaPago = GarreTo.PaymentMeansType.Transferencia
                            Else
                                If formapago = 5 Then
                                    vencimiento.FormaPago = GarreTo.PaymentMeansType.Transferencia
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Checked for each due date in turn. The first transfer due date without bank data
            ' stops the constructor before AddFactura and Guardar, so the due dates already built
            ' are discarded.
            If vencimiento.FormaPago = GarreTo.PaymentMeansType.Transferencia And DatosBancario = False Then
                MsgBox("No se puede generar la factura electronica debido a que la forma de pago requiere que se indique la cuenta bancaria del cliente.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' Now is the fallback handed to ExtraeCampo for the payment date, and 0 is the
            ' fallback for the amount.
            vencimiento.FechaPago = ExtraeCampo(Rr("Fecha"), Now)
            vencimiento.Importe = ExtraeCampo(Rr("Total"), 0)
            ' When bank data exists it is attached to every due date, whatever its payment method.
            If DatosBancario Then
                vencimiento.CuentaDebito = CuentaBanco
                vencimiento.CuentaCredito = CuentaBanco
            End If

            laFactura.AddVencimiento(vencimiento)
        Next Rr

        factura.AddFactura(laFactura)
        ' The file is written under the "_aux" name because RepasaFactura still has to correct its
        ' amounts before the final name is produced.
        factura.Guardar(RutaDestino & "\" & NFactura & "_aux.xml", False, GarreTo.SchemaVersionType.V_3_2)

        ' Must run after Guardar, since it opens the file that call just wrote.
        RepasaFactura(NFactura, RutaDestino)

        MsgBox("Factura generada correctamente", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Copies the aux file to "&lt;NFactura&gt;.xml" one text line at a time. Flags record which
    ''' XML section the current line belongs to, and some lines have their value replaced. Each
    ''' rewrite keeps everything up to the first "&gt;" and from the last "&lt;" onward, so it
    ''' relies on the element's opening tag, value and closing tag sharing one line.
    ''' </summary>
    Private Sub RepasaFactura(ByVal NFactura As String, ByVal Ruta As String)

        Dim DatosFacturasSQL As DataSet
        ' Encoding.Default is used both here and for the writer, so characters pass through
        ' unchanged.
        Dim sr As New System.IO.StreamReader(Ruta & "\" & NFactura & "_aux.xml", System.Text.Encoding.Default)
        Dim sw As StreamWriter
        Dim cadena As String = ""

        ' Returns the invoice total, the summed CuotaIva of all its IvaFactura rows, the
        ' withholding and the taxable base. The left join still yields a row when there are no IVA
        ' rows.
        ConsultaSQL("Select Facturas.Total,Sum(CuotaIva)AS CuotaIva, Facturas.ImporteRetencion,Facturas.BaseImponible From Facturas LEFT OUTER JOIN IvaFactura ON IvaFactura.NFactura=Facturas.NFactura Where Facturas.NFactura='" & TextoSQL(NFactura) & "' Group By Facturas.Total, Facturas.ImporteRetencion,Facturas.BaseImponible", DatosFacturasSQL)

        'OBTENER LA SUMA DEL IVA PARA CUADRAR LAS DIFERENCIAS POR DECIMALES
        Dim Vdto As Double
        Dim PorcentajeIva As Double
        Dim tot As Object = 0
        Dim tBase As Object = 0
        Dim tRet As Object = 0
        Dim tNoSuj As Double = 0
        Dim baseL As Double

        ' With no matching row, all four totals stay 0 and are written as "0.00".
        If DatosFacturasSQL.Tables(0).Rows.Count > 0 Then
            tot = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("Total"), 0)
            tBase = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("BaseImponible"), 0)
            ' tNoSuj actually carries the summed VAT amount, which is later written into
            ' TotalTaxOutputs.
            tNoSuj = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("CuotaIva"), 0)
            tRet = ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("ImporteRetencion"), 0)
        End If

        ' Overwrites any existing final file (append = False) and uses a 10000-character buffer.
        sw = New StreamWriter(Ruta & "\" & NFactura & ".xml", False, System.Text.Encoding.Default, 10000)
        ' Each flag is 0 before its element is first met, 1 while inside it and 2 after its
        ' closing tag. If an opening and a closing tag share one line, the closing check runs
        ' second and leaves the flag at 2.
        Dim nLote As Object = 0
        Dim nImpRep As Object = 0
        Dim nBase As Object = 0
        Dim nCuota As Object = 0
        Dim nTotales As Object = 0
        Dim nLinea As Object = 0
        Dim nReiniciar As Integer = 0
        Dim vDto1 As Double = 0
        Dim IvaAdic As Double = 0

        Do

            ' The body runs before EndOfStream is tested, so the first line is always processed.
            cadena = sr.ReadLine()

            If cadena.Contains("<Batch>") Then
                nLote = 1
            End If
            If cadena.Contains("</Batch>") Then
                nLote = 2
            End If

            If cadena.Contains("<TaxesOutputs>") Then
                nImpRep = 1
            End If
            If cadena.Contains("</TaxesOutputs>") Then
                nImpRep = 2
            End If

            If cadena.Contains("<TaxableBase>") Then
                nBase = 1
            End If
            If cadena.Contains("</TaxableBase>") Then
                nBase = 2
            End If

            If cadena.Contains("<TaxAmount>") Then
                nCuota = 1
            End If
            If cadena.Contains("</TaxAmount>") Then
                nCuota = 2
            End If

            If cadena.Contains("<InvoiceTotals>") Then
                nTotales = 1
            End If
            If cadena.Contains("</InvoiceTotals>") Then
                nTotales = 2
            End If

            If cadena.Contains("<TaxesWithheld>") Then
                nReiniciar = 1
            End If
            If cadena.Contains("</TaxesWithheld>") Then
                nReiniciar = 2
            End If
            If cadena.Contains("<InvoiceLine>") Then
                nLinea = 1
            End If
            If cadena.Contains("</InvoiceLine>") Then
                nLinea = 2
            End If

            ' Inside Batch, the TotalAmount value becomes the invoice total. For example, tot =
            ' 121.5 formats as "121,50" in a comma-decimal culture, and the Replace turns it into
            ' "121.50" between the kept "<TotalAmount>" and "</TotalAmount>".
            If nLote = 1 And cadena.Contains("<TotalAmount>") Then
                cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format(tot, "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
            End If

            'CUADRAR LA SUMA DE IVAS
            If nLinea <> 1 And nImpRep = 1 Then
                'BASE 
                If cadena.Contains("<TaxRate>") Then
                    ' The dot is turned into a comma before the text is assigned to a Double, so
                    ' the conversion expects a comma-decimal culture. The same value of PorcentajeIva is
                    ' later compared as text with TiposIva.Valor in the query.
                    PorcentajeIva = Replace(cadena.Split(">")(1).Split("<")(0), ".", ",")
                End If
                ' This is the invoice-level tax summary, outside any line. The base TotalAmount is
                ' replaced by the summed BaseImponible of the IvaFactura rows whose rate text
                ' equals the last TaxRate read. With no such row, the generated value is kept.
                If nBase = 1 And cadena.Contains("<TotalAmount>") Then
                    'base 
                    Dim consulta As String = "Select Sum(CuotaIva) As CuotaIva,Sum(BaseImponible) AS BaseImponible, IvaFactura.TipoIva, TiposIva.Valor AS ValorIva " & _
                                             "From IvaFactura LEFT OUTER JOIN TiposIva ON TiposIva.NIva=IvaFactura.TipoIva Where NFactura='" & TextoSQL(NFactura) & "' and TiposIva.Valor='" & PorcentajeIva & "' GROUP BY IvaFactura.TipoIva,TiposIva.Valor "
                    ' Overwrites the shared DatosFacturasSQL; nothing after this point reads the
                    ' earlier totals query, because they were already copied into locals.
                    ConsultaSQL(consulta, DatosFacturasSQL)
                    If DatosFacturasSQL.Tables(0).Rows.Count > 0 Then
                        cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format(CDbl(ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("BaseImponible"), 0)), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
                    End If
                End If
                ' Same lookup as for the base, but the tax TotalAmount receives the summed
                ' CuotaIva of the matching rate.
                If nCuota = 1 And cadena.Contains("<TotalAmount>") Then
                    'cuota 
                    Dim consulta As String = "Select Sum(CuotaIva) As CuotaIva,Sum(BaseImponible) AS BaseImponible, IvaFactura.TipoIva, TiposIva.Valor AS ValorIv " & _
                                             "From IvaFactura LEFT OUTER JOIN TiposIva ON TiposIva.NIva=IvaFactura.TipoIva Where NFactura='" & TextoSQL(NFactura) & "' and TiposIva.Valor='" & PorcentajeIva & "' GROUP BY IvaFactura.TipoIva,TiposIva.Valor "
                    ConsultaSQL(consulta, DatosFacturasSQL)
                    If DatosFacturasSQL.Tables(0).Rows.Count > 0 Then
                        cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format(CDbl(ExtraeCampo(DatosFacturasSQL.Tables(0).Rows(0)("CuotaIva"), 0)), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
                    End If
                End If
            End If

            'EL IMPORTE RETENCION
            If nReiniciar = 1 Then
                ' Inside withheld taxes, the base becomes the invoice's taxable base and the
                ' amount becomes its stored withholding, replacing the per-line figures.
                If nBase = 1 And cadena.Contains("<TotalAmount>") Then
                    cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((tBase), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
                End If
                If nCuota = 1 And cadena.Contains("<TotalAmount>") Then
                    cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((tRet), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
                End If
            End If

            'LO DE LA FACTURA E IGUAL 
            If nLinea = 1 Then
                'BASEs
                If cadena.Contains("<DiscountRate>") Then
                    ' The discount rate of the current line is kept for the DiscountAmount
                    ' recomputation below, so it must appear before that element in the file.
                    Vdto = Replace(cadena.Split(">")(1).Split("<")(0), ".", ",")
                End If
                If cadena.Contains("<TotalCost>") Then
                    ' TotalCost is the line's cost before discount and drives the recalculated
                    ' discount, gross amount and tax.
                    baseL = Replace(cadena.Split(">")(1).Split("<")(0), ".", ",")
                End If

                If cadena.Contains("<DiscountAmount>") Then
                    ' The discount is recomputed from cost and rate; for example, baseL = 200 and
                    ' Vdto = 10 give 20, which is written as "20.00".
                    vDto1 = (baseL) * Vdto / 100
                    cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((vDto1), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
                End If

                If cadena.Contains("<TaxRate>") Then
                    PorcentajeIva = Replace(cadena.Split(">")(1).Split("<")(0), ".", ",")
                End If
                If cadena.Contains("<TaxRate>") Then
                    PorcentajeIva = Replace(cadena.Split(">")(1).Split("<")(0), ".", ",")
                End If

                ' The gross line amount is the cost minus the recomputed discount; 200 - 20 gives
                ' "180.00".
                If cadena.Contains("<GrossAmount>") Then
                    cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((baseL - vDto1), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
                End If
                If nBase And cadena.Contains("<TotalAmount>") Then
                    cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((baseL - vDto1), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
                End If
                ' The line tax is recomputed from the rate and the discounted base; 21% of 180
                ' gives 37.8, which is written as "37.80".
                If nCuota = 1 And cadena.Contains("<TotalAmount>") Then
                    IvaAdic = PorcentajeIva * (baseL - vDto1) / 100
                    cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((IvaAdic), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
                End If

            End If


            ' In InvoiceTotals, both gross totals take the stored taxable base. The tax outputs
            ' take the summed VAT, and the withheld total takes the stored withholding. The
            ' invoice, outstanding and executable amounts all take the stored invoice total.
            If nTotales = 1 And cadena.Contains("<TotalGrossAmount>") Then
                cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((tBase), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
            End If
            If nTotales = 1 And cadena.Contains("<TotalGrossAmountBeforeTaxes>") Then
                cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((tBase), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
            End If
            If nTotales = 1 And cadena.Contains("<TotalTaxOutputs>") Then
                cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((tNoSuj), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
            End If
            If nTotales = 1 And cadena.Contains("<TotalTaxesWithheld>") Then
                cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((tRet), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
            End If
            If nTotales = 1 And cadena.Contains("<InvoiceTotal>") Then
                cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((tot), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
            End If
            If nTotales = 1 And cadena.Contains("<TotalOutstandingAmount>") Then
                cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((tot), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
            End If
            If nTotales = 1 And cadena.Contains("<TotalExecutableAmount>") Then
                cadena = Mid(cadena, 1, cadena.IndexOf(">") + 1) & Replace(Format((tot), "0.00"), ",", ".") & Mid(cadena, cadena.LastIndexOf("<") + 1, cadena.Length)
            End If

            ' Every line is written, whether or not it was rewritten, so the output keeps the
            ' structure of the aux file.
            sw.WriteLine(cadena)

        Loop While Not sr.EndOfStream

        ' Both streams are closed before the Delete below; otherwise the open reader would keep
        ' the aux file in use.
        sw.Flush()
        sw.Close()
        sr.Close()

        ' Reached only when the whole pass completes, so an exception earlier leaves the aux file
        ' in place.
        System.IO.File.Delete(Ruta & "\" & NFactura & "_aux.xml")

    End Sub

    ''' <summary>
    ''' Reads the first row of DatosEmpresa into a legal-entity interlocutor. Residence and country
    ''' are fixed to resident and ES regardless of the data, and the registry fields are copied as
    ''' stored.
    ''' </summary>
    Private Function DatosVendedor() As GarreTo.IInterlocutor

        Dim Ds As System.Data.DataSet = New System.Data.DataSet()
        ConsultaSQL("Select * from DatosEmpresa", Ds)
        ' Crea un interlocutor jurídico(empresa) para la factura.
        Dim Vendedor As GarreTo.InterlocutorJuridico = New GarreTo.InterlocutorJuridico()
        ' Assigned before the row check so that an empty DatosEmpresa still returns an object
        ' whose fields stay unset.
        DatosVendedor = Vendedor
        If Ds.Tables(0).Rows.Count > 0 Then


            'PARAMETROS OBLIGATORIOS PARA LA EMISIÓN DE FACTURAS
            Vendedor.IdentificacionFiscal = ExtraeCampo(Ds.Tables(0).Rows(0)("Cif"), "")
            Vendedor.TipoResidencia = GarreTo.ResidenceTypeCodeType.Residente 'Residente en España
            Vendedor.NombreComercial = ExtraeCampo(Ds.Tables(0).Rows(0)("Nombre"), "")
            'numero en el registro mercantil
            Vendedor.DatosAdicionalRegistroMercantil = String.Empty

            Vendedor.Folio = ExtraeCampo(Ds.Tables(0).Rows(0)("Folio"), "")
            Vendedor.Tomo = ExtraeCampo(Ds.Tables(0).Rows(0)("Tomo"), "")
            Vendedor.RegistroMercantil = ExtraeCampo(Ds.Tables(0).Rows(0)("RegistroMercantil"), "")
            Vendedor.Seccion = ExtraeCampo(Ds.Tables(0).Rows(0)("Seccion"), "")                       '   Ningún campo es obligatorio
            Vendedor.Hoja = ExtraeCampo(Ds.Tables(0).Rows(0)("Hoja"), "")
            Vendedor.Libro = ExtraeCampo(Ds.Tables(0).Rows(0)("Libro"), "")


            Vendedor.RazonSocial = ExtraeCampo(Ds.Tables(0).Rows(0)("RazonSocial"), "")

            ' Crear el objeto Dirección y meterlo dentro del Vendedor.
            'rellenar los datos de la dirección
            Dim dirVendedor As GarreTo.Direccion = New GarreTo.Direccion()

            dirVendedor.CodPostal = ExtraeCampo(Ds.Tables(0).Rows(0)("cPostal"), "")
            dirVendedor.DireccionLugar = ExtraeCampo(Ds.Tables(0).Rows(0)("Direccion"), "")
            dirVendedor.Pais = GarreTo.CountryType.ES
            dirVendedor.Provincia = ExtraeCampo(Ds.Tables(0).Rows(0)("Provincia"), "")
            dirVendedor.Poblacion = ExtraeCampo(Ds.Tables(0).Rows(0)("Poblacion"), "")
            Vendedor.Direccion = dirVendedor
            DatosVendedor = Vendedor
        End If



    End Function

    ''' <summary>
    ''' For example, "A'1" becomes "A''1", so the quote inside the value does not end the SQL
    ''' literal.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As String) As String
        ' Duplica las comillas simples para usar el valor dentro de un literal SQL.
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Has an empty body, so the calls in both constructors change no state.
    ''' </summary>
    Private Sub InicializarVariables()

    End Sub

End Class
