Imports System.Data.SqlClient

''' <summary>
''' Dialog that turns one day's point-of-sale tickets into sales invoices. Tickets are read with
''' ConsultaSQLTPV, and invoice rows are written through Conexion inside a single transaction.
''' Consecutive tickets of the same client are merged into one invoice. The chosen ticket series is
''' kept in the current user's registry between sessions.
''' </summary>
Public Class dlgImportarVentasTPV

    ''' <summary>
    ''' The invoice series combo is filled from the database first. Setting index 0 on cmbSerie then
    ''' throws if that combo has no items at this point.
    ''' </summary>
    Private Sub dlgImportarVentasTPV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarCombos()
        cmbSerie.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Adds each Serie of SeriesFacturas to cbSerieFacturas in ascending order and selects the
    ''' first one. If the table is empty, nothing is selected and the combo stays empty.
    ''' </summary>
    Private Sub CargarCombos()
        Dim Dr As DataRow
        Dim Ds As DataSet

        ' Ds is declared without New, so this call must supply the DataSet before Tables(0) is
        ' read below.
        ConsultaSQL("SELECT * FROM SeriesFacturas ORDER BY Serie", Ds)
        For Each Dr In Ds.Tables(0).Rows
            cbSerieFacturas.Items.Add(Dr("Serie"))
        Next
        If cbSerieFacturas.Items.Count > 0 Then
            cbSerieFacturas.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The new transaction is handed back through the ByRef parameter, and the caller then attaches
    ''' it to its command. BeginTransaction needs an open connection, so Conexion is opened before
    ''' this is called. ReadCommitted means this session does not read other sessions' uncommitted
    ''' rows.
    ''' </summary>
    Public Sub IniciaTransaccion(ByRef Con As SqlConnection, ByRef Transaccion As SqlTransaction)
        Transaccion = Con.BeginTransaction(IsolationLevel.ReadCommitted, "Transaccion")
    End Sub


    ''' <summary>
    ''' Restores the last ticket series stored under the current user's Exportar key, creating the
    ''' key on first use. "T" is used when no value has been saved. FindStringExact returns -1 when
    ''' the stored text is not in cmbSerie, and assigning -1 leaves nothing selected.
    ''' </summary>
    Private Sub LeerRegistro()
        Dim RegW As Microsoft.Win32.RegistryKey

        RegW = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Fabrikam Sistemas\\GestServicios\\Exportar", True)
        If RegW Is Nothing Then
            RegW = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Fabrikam Sistemas\\GestServicios\\Exportar")
        End If
        If Not (RegW Is Nothing) Then
            cmbSerie.SelectedIndex = cmbSerie.FindStringExact(CStr(RegW.GetValue("Serie", "T")))
        End If
        RegW.Close()
    End Sub
    ''' <summary>
    ''' Counterpart of LeerRegistro: stores cmbSerie.Text as the "Serie" value. The key is opened
    ''' writable (True) because SetValue needs write access.
    ''' </summary>
    Private Sub GuardarRegistro()
        Dim RegW As Microsoft.Win32.RegistryKey

        RegW = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Fabrikam Sistemas\\GestServicios\\Exportar", True)
        If RegW Is Nothing Then
            RegW = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Fabrikam Sistemas\\GestServicios\\Exportar")
        End If
        If Not (RegW Is Nothing) Then
            RegW.SetValue("Serie", cmbSerie.Text)
            RegW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns the next invoice number for the selected series and the current year, without the
    ''' series prefix: two year digits followed by a four-digit counter. The caller prepends
    ''' cbSerieFacturas.Text.
    ''' </summary>
    Private Function AsignarCodigoFactura() As String
        Dim Ds As DataSet

        ' Mid(Year, 3, 4) on 2024 yields "24", because Mid stops at the end of the string. The
        ' LIKE pattern is therefore series & "24" & "%". MAX works on the text, which orders
        ' correctly because the counter always has four digits.
        ConsultaSQL("SELECT MAX(NFactura) as Maximo FROM Facturas WHERE NFactura LIKE '" & cbSerieFacturas.Text & Mid(Year(Date.Now), 3, 4) & "%'", Ds)

        ' A null or empty MAX means the series has no invoice for this year yet, so numbering
        ' starts at 0001.
        If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "") = "" Then
            Return Mid(Year(Date.Now), 3, 4) & "0001"
        Else
            ' The counter is read from characters 4 to 7, which fits a one-character series
            ' followed by two year digits. For example, MAX "A240017" gives "0017", so the result
            ' is "24" & Format(18, "0000") = "240018".
            Return Mid(Year(Date.Now), 3, 4) & Format(CDbl(Mid(CStr(ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "")), 4, 4)) + 1, "0000")
        End If

    End Function


    ''' <summary>
    ''' Exports the day chosen in dtFecha. It reads the terminal code, the last ticket already
    ''' exported and the tax tables, then walks the qualifying tickets ordered by client. Each run
    ''' of same-client tickets becomes one Facturas header with its DetalleFactura lines, up to
    ''' three IvaFactura rows and one VencimientosFacturas row. Each ticket is recorded in TICKETS2,
    ''' and everything commits together at the end.
    ''' </summary>
    Private Sub btnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportar.Click
        Dim DsTickets As New DataSet
        Dim DsLineas As New DataSet
        Dim DrTicket As DataRow
        Dim DrLinea As DataRow
        Dim DrConcepto As DataRow
        Dim DrTipoIVA As DataRow
        Dim DsTipoIVA As DataSet
        Dim DsTiposIva As DataSet
        Dim IvaLinea As Double
        Dim Concepto As String
        Dim Cantidad As Double
        Dim Precio As Double
        Dim Descuento As Double
        Dim IrpfTotal As Double
        Dim ImporteBruto As Double
        Dim ImporteNeto As Double
        Dim TotalIva As Double
        Dim TotalTicket As Double
        Dim Impuestos As String
        Dim PorcDto As Double
        Dim SerieTicket As String
        Dim FechaTickets As String
        Dim Año As String = Now.Year
        Dim Fecha As String
        Dim NumeroTicket As String
        Dim NumeroTickets As Integer
        Dim Tickets As Integer = 0
        Dim Ordinal As Integer = 0
        Dim FechaCobro As String
        Dim TpvAlmacen As String
        Dim Terminal As String
        Dim Base As Double
        Dim BaseImponible As Double
        Dim BaseImponibleS As Double
        Dim BaseImponibleT As Double
        Dim BaseImponibleR As Double
        Dim ImpuestosS As String
        Dim ImpuestosT As String
        Dim ImpuestosR As String
        Dim TipoIvaS As String
        Dim TipoIvaT As String
        Dim TipoIvaR As String
        Dim Unidades As Double
        Dim TotalFactura As Double
        Dim IvaFacturaS As Double
        Dim IvaFacturaT As Double
        Dim IvaFacturaR As Double
        Dim BaseFacturaS As Double
        Dim BaseFacturaT As Double
        Dim BaseFacturaR As Double
        Dim Consulta As String
        Dim comm As SqlCommand
        Dim CodigoFactura As String
        Dim Codigo As String
        Dim TipoIva As String
        Dim TipoRecargoEquivalencia As String
        Dim PrimaryKey(1) As DataColumn
        Dim Serie As String
        Dim Tran As SqlTransaction
        Dim CodigoCliente As String
        Dim ClienteAct As String
        Dim CodigoPostalCliente As String
        Dim NombreCliente As String
        Dim IvaFact As String
        Dim PrecioCod0 As Double
        Dim CodigoAnt As String

        ' The series is saved before exporting, so it is kept even if the export later fails.
        GuardarRegistro()
        ' DsTickets is reused for several lookups, and each Tables(0) read after a call is taken
        ' as that call's result. The first terminal code found is used, or "01" when the table has
        ' no rows.
        ConsultaSQLTPV("SELECT Codigo FROM Terminal", DsTickets)
        If DsTickets.Tables(0).Rows.Count > 0 Then
            Terminal = ExtraeCampo(DsTickets.Tables(0).Rows(0).Item("Codigo"), "01")
        Else
            Terminal = "01"
        End If
        ' The highest ticket NUMERO already recorded for this date and series is the resume point.
        ' Tickets at or below it are skipped, and with no record it is 0, so the whole day
        ' qualifies.
        ConsultaSQL("SELECT MAX(NUMERO) FROM TICKETS2 WHERE Fecha='" & dtFecha.Text & "' AND SERIE='" & cmbSerie.Text & "'", DsTickets)
        If DsTickets.Tables(0).Rows.Count > 0 Then
            NumeroTickets = ExtraeCampo(DsTickets.Tables(0).Rows(0).Item(0), 0)
        Else
            NumeroTickets = 0
        End If
        ' IvaFact is the tax percentage used in the line query for articles that have none of
        ' their own. The literal shown is the fallback when no default row exists.
        ConsultaSQLTPV("SELECT Valor FROM TiposIva WHERE Defecto=1", DsTickets)
        If DsTickets.Tables(0).Rows.Count > 0 Then
            IvaFact = ExtraeCampo(DsTickets.Tables(0).Rows(0).Item("Valor"), 16)
        Else
            IvaFact = "16"
        End If

        ' Only the first invoice number is queried. Later ones are produced by incrementing this
        ' code in memory after each invoice is written.
        CodigoFactura = cbSerieFacturas.Text & AsignarCodigoFactura()

        ' A ticket qualifies when it starts with 'T', has dtFecha's two year digits at positions
        ' 2-3 and the terminal at 4-5, and has a FechaCobro within the chosen day. Its last six
        ' characters must also exceed the padded resume number: 123 becomes "000123", and
        ' equal-length digit strings compare in numeric order. Ordering by client keeps each
        ' client's tickets consecutive, which the grouping loop needs. Total is aliased TotTicket.
        ConsultaSQLTPV("SELECT Cabticket.Total AS TotTicket,Cabticket.*,Clientes.CIF,Clientes.Nombre,Clientes.Direccion,Clientes.CPostal,Clientes.Poblacion,Clientes.Provincia,Clientes.Pais FROM CabTicket LEFT OUTER JOIN Clientes ON CabTicket.Cliente=Clientes.NCliente WHERE RIGHT(NTicket,6) > '" & CStr(NumeroTickets).PadLeft(6, "0") & "' AND (SUBSTRING(NTicket, 1, 1)='T') and (SUBSTRING(NTicket, 2, 2) = '" & Format(dtFecha.Value, "yy") & "') AND (SUBSTRING(NTicket, 4, 2) = '" & Terminal & "') AND FechaCobro between '" & dtFecha.Value.ToShortDateString & " 00:00:00' and '" & dtFecha.Value.ToShortDateString & " 23:59:59' ORDER BY ncLIENTE, NTicket", DsTickets)
        ' The NIva of the row flagged Predefinido becomes the fallback tax code for any rate
        ' missing from the sales table. It is empty when no row is flagged.
        ConsultaSQL("Select * from TiposIva Where Predefinido='True'", DsTipoIVA)
        If DsTipoIVA.Tables(0).Rows.Count > 0 Then
            Impuestos = ExtraeCampo(DsTipoIVA.Tables(0).Rows(0).Item("NIva"), "")
            TipoRecargoEquivalencia = ExtraeCampo(DsTipoIVA.Tables(0).Rows(0).Item("NIva"), "")
        Else
            Impuestos = ""
            TipoRecargoEquivalencia = ""
        End If

        ' Only sales rates without a surcharge are loaded. A line whose percentage matches one of
        ' them gets that row's NIva.
        ConsultaSQL("Select * from TiposIva Where ventas='True' and ValorRecargo=0", DsTiposIva)

        PrimaryKey(0) = DsTiposIva.Tables(0).Columns("Valor")

        ' Keying the table on Valor lets Rows.Find look up a rate directly by its percentage.
        DsTiposIva.Tables(0).PrimaryKey = PrimaryKey
        ' The connection stays open for the whole export and is closed in Finally whether it
        ' succeeds or fails.
        Conexion.Open()
        Try
        SerieTicket = ""

        ' Iniciar transaccion
        comm = New SqlCommand
        ' One command is reused for every INSERT. Binding it to the transaction makes all invoices
        ' commit or roll back as a unit.
        comm.Connection = Conexion
        IniciaTransaccion(Conexion, Tran)
        comm.Transaction = Tran


        ' The bar's maximum is the number of qualifying tickets, and DoEvents lets the label
        ' repaint before the loop starts.
        barra.Value = 0
        barra.Maximum = DsTickets.Tables(0).Rows.Count
        lblProgreso.Text = "Exportando Tickets: ticket " & Tickets & " de " & DsTickets.Tables(0).Rows.Count
        Application.DoEvents()

        ' These are the per-invoice accumulators. S, T and R are three slots for up to three
        ' different tax percentages, each holding the rate text, net base, tax amount and tax
        ' code. CodigoAnt stays empty until an invoice has received article lines, so there is
        ' nothing to flush before that.
        CodigoAnt = "" : ClienteAct = ""
        TipoIvaS = "" : TipoIvaT = "" : TipoIvaR = ""
        ImpuestosS = "" : ImpuestosT = "" : ImpuestosR = ""
        IvaFacturaS = 0 : IvaFacturaT = 0 : IvaFacturaR = 0
        BaseFacturaS = 0 : BaseFacturaT = 0 : BaseFacturaR = 0
        Unidades = 0 : TotalFactura = 0 : Ordinal = 0

        For Each DrTicket In DsTickets.Tables(0).Rows
            NumeroTicket = ExtraeCampo(DrTicket.Item("NTicket"), "")
            ' A null client falls back to 9999 and an empty one is set to "9999" below.
            CodigoCliente = ExtraeCampo(DrTicket.Item("Cliente"), 9999)

            If CodigoCliente = "" Then
                CodigoCliente = "9999"
            Else
                ' Leading zeros are dropped so that codes compare consistently: "000042" becomes
                ' "42". The invoice header pads the code back to "000042". CInt throws on a
                ' non-numeric code.
                CodigoCliente = CStr(CInt(CodigoCliente))
            End If

            ' A different client closes the open invoice and starts a new one. On the first ticket
            ' ClienteAct is empty, so this branch runs without flushing anything.
            If CodigoCliente <> ClienteAct Then
                ' The previous invoice is written only if it received lines. Its header uses
                ' ClienteAct, the client of the tickets just finished.
                If CodigoAnt <> "" Then

                    ' Insertar cabecera factura anterior
                    Base = Math.Round(IvaFacturaS, 2) + Math.Round(IvaFacturaT, 2) + Math.Round(IvaFacturaR, 2)
                    ' Base is the tax of the three slots, each rounded to cents, and BaseImponible
                    ' is the summed ticket totals minus that tax. For example, a total of 21.78
                    ' with tax 3.78 gives 18.00 net.
                    BaseImponible = TotalFactura - Base
                    ' The Importe and BaseImponible columns take the net, ImporteIVA takes the tax
                    ' and Total takes the gross. The Double-to-text conversion follows the current
                    ' culture, and the Replace calls turn a decimal comma into the dot SQL
                    ' expects, so 18,5 is written as 18.5.
                    Consulta = "INSERT INTO Facturas (NFactura,Fecha,NCliente,NOrden,NComercial,PorcentajeComercial,Observaciones,ImprimirObservaciones,Importe,Descuento,DtoPPago,PorcDto,DtoTotal,Valor,Descuento2,BaseImponible,IvaXLinea,TipoIVA,ImporteIVA,NRetencion,ImporteRetencion,Total,FPago,CPago,NCuenta) VALUES ('" & CodigoFactura & "','" & dtFecha.Value & "','" & ClienteAct.PadLeft(6, "0") & "','','','0','','0','" & Replace(Replace(BaseImponible, ".", ""), ",", ".") & "','1','0','0','0','0','0','" & Replace(Replace(BaseImponible, ".", ""), ",", ".") & "','1','','" & Replace(Replace(Base, ".", ""), ",", ".") & "',null,'0','" & Replace(Replace(TotalFactura, ".", ""), ",", ".") & "','0','','')"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()

                    ' Each slot that holds a nonzero base gets one IvaFactura row. Its Total is
                    ' base plus tax, for example 18.00 + 3.78 = 21.78.
                    If BaseFacturaS <> 0 Then
                        BaseImponibleS = BaseFacturaS + IvaFacturaS
                        Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaS & "','" & Replace(BaseFacturaS, ",", ".") & "','" & Replace(IvaFacturaS, ",", ".") & "','0','" & Replace(BaseImponibleS, ",", ".") & "')"
                        comm.CommandText = Consulta
                        comm.ExecuteNonQuery()
                    End If
                    If BaseFacturaT <> 0 Then
                        BaseImponibleT = BaseFacturaT + IvaFacturaT
                        Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaT & "','" & Replace(BaseFacturaT, ",", ".") & "','" & Replace(IvaFacturaT, ",", ".") & "','0','" & Replace(BaseImponibleT, ",", ".") & "')"
                        comm.CommandText = Consulta
                        comm.ExecuteNonQuery()
                    End If
                    If BaseFacturaR <> 0 Then
                        BaseImponibleR = BaseFacturaR + IvaFacturaR
                        Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaR & "','" & Replace(BaseFacturaR, ",", ".") & "','" & Replace(IvaFacturaR, ",", ".") & "','0','" & Replace(BaseImponibleR, ",", ".") & "')"
                        comm.CommandText = Consulta
                        comm.ExecuteNonQuery()
                    End If

                    ' One maturity row is written per invoice, marked as collected for the full
                    ' gross total.
                    Consulta = "INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,Clase,Total,Cobrado,CantidadCobrada) VALUES ('" & CodigoFactura & "','0','" & Me.dtFecha.Text & "','3','" & Replace(TotalFactura, ",", ".") & "','1','" & Replace(TotalFactura, ",", ".") & "')"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()

                    'Justificar numero factura
                    CodigoFactura = cbSerieFacturas.Text & Mid(CodigoFactura, 2, 2) & Format(CDbl(Mid(CodigoFactura, 4, 4)) + 1, "0000")
                    ' CodigoAnt becomes non-empty here even though the new invoice has no lines
                    ' yet. A client whose tickets add no lines still triggers a header write on
                    ' the next client change.
                    CodigoAnt = CodigoFactura

                    ' All accumulators are cleared so the next client's invoice starts from zero.
                    ' Ordinal returns to 0, so NConcepto restarts for the new invoice.
                    TipoIvaS = "" : TipoIvaT = "" : TipoIvaR = ""
                    ImpuestosS = "" : ImpuestosT = "" : ImpuestosR = ""
                    IvaFacturaS = 0 : IvaFacturaT = 0 : IvaFacturaR = 0
                    BaseFacturaS = 0 : BaseFacturaT = 0 : BaseFacturaR = 0
                    Unidades = 0 : TotalFactura = 0 : Ordinal = 0
                End If

                CodigoPostalCliente = ExtraeCampo(DrTicket.Item("CIF"), "")
                NombreCliente = ExtraeCampo(DrTicket.Item("Nombre"), "")
                ' A ticket with client 9999 and no client name is labelled as a counter sale.
                If NombreCliente = "" And CodigoCliente = "9999" Then
                    NombreCliente = "VENTA CONTADO MOSTRADOR"
                End If

                TotalTicket = ExtraeCampo(DrTicket.Item("Total"), 0)
                ' The discount percentage comes from the ticket totals. For example,
                ' TotalSinDescuento 50 and Total 45 give (50 - 45) * 100 / 50 = 10. The guard
                ' avoids dividing by zero when the undiscounted total is 0 or null.
                If ExtraeCampo(DrTicket.Item("TotalSinDescuento"), 0) <> 0 Then
                    PorcDto = (ExtraeCampo(DrTicket.Item("TotalSinDescuento"), 0) - ExtraeCampo(DrTicket.Item("Total"), 0)) * 100 / ExtraeCampo(DrTicket.Item("TotalSinDescuento"), 0)
                Else
                    PorcDto = 0
                End If

                ' This is a text-only heading line with every amount 0. It shows the ticket
                ' number, the date and, if nonzero, the discount rounded to two decimals.
                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "'," & "'" & Ordinal & "','1',null,' Ticket Nº " & NumeroTicket & " Fecha: " & dtFecha.Text & " " & IIf(PorcDto <> 0, " Dto. " & Math.Round(PorcDto, 2) & "%", "") & " ','0','0','0','0','0','0','0',null)"
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
                ' Ordinal is bumped after each detail row, so NConcepto values within an invoice
                ' run 0, 1, 2, … without gaps.
                Ordinal = Ordinal + 1
                'Insertar linea concepto

                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',null,'','0','0','0','0','0','0','0',null)"
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
                Ordinal = Ordinal + 1

                ' The invoice total accumulates each ticket's stored total rather than a sum of
                ' the computed lines, so it already reflects the ticket discount.
                TotalFactura = TotalFactura + ExtraeCampo(DrTicket.Item("TotTicket"), 0)

                ' The left join keeps lines whose article is missing. Their tax percentage falls
                ' back to IvaFact through isnull.
                Consulta = "SELECT Tickets.*,isnull(Articulos.Impuestos," & IvaFact & ") AS Impuestos, Tickets.PVP/(1 + (isnull(Articulos.Impuestos," & IvaFact & ")/100)) as BaseImponible, Articulos.CodigoBarras,Articulos.Reffab" & " FROM Tickets LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.CodArticulo WHERE NTicket='" & NumeroTicket & "'"
                ConsultaSQLTPV(Consulta, DsLineas)
                ' A ticket with no lines gets neither a closing line nor a TICKETS2 record, and
                ' CodigoAnt is left as it was.
                If DsLineas.Tables(0).Rows.Count > 0 Then
                    For Each DrLinea In DsLineas.Tables(0).Rows
                        Cantidad = ExtraeCampo(DrLinea.Item("Cantidad"), 0)
                        ' Quantities on a ticket numbered with a leading "D" are negated, so those
                        ' lines subtract from the invoice totals.
                        If Mid(NumeroTicket, 1, 1) = "D" Then
                            Cantidad = Cantidad * -1
                        End If
                        Impuestos = ExtraeCampo(DrLinea.Item("Impuestos"), IvaFact)
                        ImporteBruto = ExtraeCampo(DrLinea.Item("PVP"), 0) * Cantidad
                        ' The line's percentage text is converted to Double to match the key, and
                        ' a rate not found in the sales table falls back to the predefined tax
                        ' code.
                        DrTipoIVA = DsTiposIva.Tables(0).Rows.Find(New Object() {CDbl(Impuestos)})
                        If Not DrTipoIVA Is Nothing Then
                            TipoIva = ExtraeCampo(DrTipoIVA.Item("NIva"), TipoRecargoEquivalencia)
                        Else
                            TipoIva = TipoRecargoEquivalencia
                        End If
                        ' The discount is applied to the gross, then tax is removed. For example,
                        ' PVP 12.10 × 2 = 24.20, then 24.20 × 0.9 / 1.21 = 18.00 net and 18.00 ×
                        ' 0.21 = 3.78 tax when the rate is 21.
                        ImporteNeto = ImporteBruto * (1 - PorcDto / 100) / (1 + CDbl(Impuestos) / 100)
                        IvaLinea = ImporteNeto * (CDbl(Impuestos) / 100)
                        ' A line whose Cobrar is false (a null counts as true) contributes zero
                        ' amounts but still gets a detail row.
                        If Not ExtraeCampo(DrLinea.Item("Cobrar"), True) Then
                            ImporteNeto = 0 : ImporteBruto = 0 : IvaLinea = 0
                        End If
                        ' The first percentage seen fills slot S, the second T and the third R. A
                        ' line with a fourth distinct percentage matches no slot and adds to none
                        ' of the tax totals, though its detail row is still written.
                        If ImpuestosS = "" Or ImpuestosS = Impuestos Then
                            ImpuestosS = Impuestos
                            BaseFacturaS = BaseFacturaS + ImporteNeto
                            IvaFacturaS = IvaFacturaS + IvaLinea
                            TipoIvaS = TipoIva
                        ElseIf ImpuestosT = "" Or ImpuestosT = Impuestos Then
                            ImpuestosT = Impuestos
                            BaseFacturaT = BaseFacturaT + ImporteNeto
                            IvaFacturaT = IvaFacturaT + IvaLinea
                            TipoIvaT = TipoIva
                        ElseIf ImpuestosR = "" Or ImpuestosR = Impuestos Then
                            ImpuestosR = Impuestos
                            BaseFacturaR = BaseFacturaR + ImporteNeto
                            IvaFacturaR = IvaFacturaR + IvaLinea
                            TipoIvaR = TipoIva
                        End If
                        Unidades = Unidades + Cantidad
                        If Cantidad <> 0 Then
                            ' Precio is the net per unit, for example 18.00 / 2 = 9. A zero
                            ' quantity gives a price of 0 instead of dividing by zero.
                            Precio = ImporteNeto / Cantidad
                        Else
                            Precio = 0
                        End If
                        ' Str always writes a dot as the decimal separator and a leading space for
                        ' non-negative numbers, whatever the culture. Reference and description
                        ' come from article text and go in as parameters.
                        Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',@Referencia,@Concepto,'" & Str(Cantidad) & "','" & Str(Precio) & "','0','" & Str(ImporteNeto) & "','0','0','0','" & TipoIva & "')"
                        comm.CommandText = Consulta
                        comm.Parameters.AddWithValue("@Referencia", ExtraeCampo(DrLinea.Item("refFab"), ""))
                        comm.Parameters.AddWithValue("@Concepto", ExtraeCampo(DrLinea.Item("Concepto"), ""))
                        comm.ExecuteNonQuery()
                        ' The reused command is emptied of parameters so that the next statement,
                        ' usually one without parameters, starts clean.
                        comm.Parameters.Clear()
                        Ordinal = Ordinal + 1
                    Next
                    ' A blank closing line ends the ticket's block within the invoice.
                    Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',null,'','0','0','0','0','0','0','0',null)"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()
                    Ordinal = Ordinal + 1

                    ' The exported ticket is recorded with its invoice. Characters 8 to 13 are the
                    ' same six digits that RIGHT(NTicket,6) compares for a 13-character number, so
                    ' "…000124" is stored as 124 and the next run's MAX skips it.
                    Consulta = "INSERT INTO TICKETS2(Fecha,SERIE,NUMERO,Factura) VALUES ('" & dtFecha.Text & "','" & cmbSerie.Text & "','" & CInt(Mid(NumeroTicket, 8, 6)) & "','" & CodigoFactura & "')"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()

                    ' The open invoice now has content and will be written on the next client
                    ' change or after the loop.
                    CodigoAnt = CodigoFactura
                End If
            Else
                ' Same client as the previous ticket: the open invoice continues without a flush
                ' or reset, and Ordinal keeps counting from where it was.
                CodigoPostalCliente = ExtraeCampo(DrTicket.Item("CIF"), "")
                NombreCliente = ExtraeCampo(DrTicket.Item("Nombre"), "")
                If NombreCliente = "" And CodigoCliente = "9999" Then
                    NombreCliente = "VENTA CONTADO MOSTRADOR"
                End If
                TotalTicket = ExtraeCampo(DrTicket.Item("Total"), 0)
                If ExtraeCampo(DrTicket.Item("TotalSinDescuento"), 0) <> 0 Then
                    PorcDto = (ExtraeCampo(DrTicket.Item("TotalSinDescuento"), 0) - ExtraeCampo(DrTicket.Item("Total"), 0)) * 100 / ExtraeCampo(DrTicket.Item("TotalSinDescuento"), 0)
                Else
                    PorcDto = 0
                End If
                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "'," & "'" & Ordinal & "','1',null,' Ticket Nº " & NumeroTicket & " Fecha: " & dtFecha.Text & IIf(PorcDto <> 0, " Dto. " & Math.Round(PorcDto, 2) & "%", "") & " ','0','0','0','0','0','0','0',null)"
                ' Ordinal is bumped here before execution, but the value was already built into
                ' Consulta, so the numbering matches the other branch.
                Ordinal = Ordinal + 1
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
                'Insertar linea concepto

                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',null,'','0','0','0','0','0','0','0',null)"
                Ordinal = Ordinal + 1
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()

                ' The ticket's total is added to the same open invoice.
                TotalFactura = TotalFactura + ExtraeCampo(DrTicket.Item("TotTicket"), 0)

                Consulta = "SELECT Tickets.*,isnull(Articulos.Impuestos," & IvaFact & ") AS Impuestos, Tickets.PVP/(1 + (isnull(Articulos.Impuestos," & IvaFact & ")/100)) as BaseImponible, Articulos.CodigoBarras,Articulos.Reffab" & " FROM Tickets LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.CodArticulo WHERE NTicket='" & NumeroTicket & "'"
                ConsultaSQLTPV(Consulta, DsLineas)
                If DsLineas.Tables(0).Rows.Count > 0 Then
                    For Each DrLinea In DsLineas.Tables(0).Rows
                        Cantidad = ExtraeCampo(DrLinea.Item("Cantidad"), 0)
                        If Mid(NumeroTicket, 1, 1) = "D" Then
                            Cantidad = Cantidad * -1
                        End If
                        Impuestos = ExtraeCampo(DrLinea.Item("Impuestos"), IvaFact)
                        ImporteBruto = ExtraeCampo(DrLinea.Item("PVP"), 0) * Cantidad
                        DrTipoIVA = DsTiposIva.Tables(0).Rows.Find(New Object() {CDbl(Impuestos)})
                        If Not DrTipoIVA Is Nothing Then
                            TipoIva = ExtraeCampo(DrTipoIVA.Item("NIva"), TipoRecargoEquivalencia)
                        Else
                            TipoIva = TipoRecargoEquivalencia
                        End If
                        ImporteNeto = ImporteBruto * (1 - PorcDto / 100) / (1 + CDbl(Impuestos) / 100)
                        IvaLinea = ImporteNeto * (CDbl(Impuestos) / 100)
                        If Not ExtraeCampo(DrLinea.Item("Cobrar"), True) Then
                            ImporteNeto = 0 : ImporteBruto = 0 : IvaLinea = 0
                        End If

                        ' Slots carry over from earlier tickets of the same client, so a
                        ' percentage already seen keeps adding to its slot.
                        If ImpuestosS = "" Or ImpuestosS = Impuestos Then
                            ImpuestosS = Impuestos
                            BaseFacturaS = BaseFacturaS + ImporteNeto
                            IvaFacturaS = IvaFacturaS + IvaLinea
                            TipoIvaS = TipoIva
                        ElseIf ImpuestosT = "" Or ImpuestosT = Impuestos Then
                            ImpuestosT = Impuestos
                            BaseFacturaT = BaseFacturaT + ImporteNeto
                            IvaFacturaT = IvaFacturaT + IvaLinea
                            TipoIvaT = TipoIva
                        ElseIf ImpuestosR = "" Or ImpuestosR = Impuestos Then
                            ImpuestosR = Impuestos
                            BaseFacturaR = BaseFacturaR + ImporteNeto
                            IvaFacturaR = IvaFacturaR + IvaLinea
                            TipoIvaR = TipoIva
                        End If
                        Unidades = Unidades + Cantidad
                        If Cantidad <> 0 Then
                            Precio = ImporteNeto / Cantidad
                        Else
                            Precio = 0
                        End If
                        Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',@Referencia,@Concepto,'" & Str(Cantidad) & "','" & Replace(Str(Precio), ",", ".") & "','0','" & Replace(Str(ImporteNeto), ",", ".") & "','0','0','0','" & TipoIva & "')"
                        comm.CommandText = Consulta
                        comm.Parameters.AddWithValue("@Referencia", ExtraeCampo(DrLinea.Item("refFab"), ""))
                        comm.Parameters.AddWithValue("@Concepto", ExtraeCampo(DrLinea.Item("Concepto"), ""))
                        comm.ExecuteNonQuery()
                        comm.Parameters.Clear()
                        Ordinal = Ordinal + 1
                    Next
                    Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',null,'','0','0','0','0','0','0','0',null)"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()
                    Ordinal = Ordinal + 1

                    Consulta = "INSERT INTO TICKETS2(Fecha,SERIE,NUMERO,Factura) VALUES ('" & dtFecha.Text & "','" & cmbSerie.Text & "','" & CInt(Mid(NumeroTicket, 8, 6)) & "','" & CodigoFactura & "')"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()

                    CodigoAnt = CodigoFactura
                End If
            End If
            ' ClienteAct is updated after each ticket so the next comparison sees this ticket's
            ' client. The bar value cannot exceed its maximum because it counts the same rows.
            Tickets = Tickets + 1
            barra.Value = Tickets
            ClienteAct = CodigoCliente
            lblProgreso.Text = "Exportando Tickets: ticket " & Tickets & " de " & DsTickets.Tables(0).Rows.Count
            Application.DoEvents()
        Next
        ' Headers are written only when the client changes, so the invoice still open after the
        ' loop is written here. The row check avoids creating an invoice when no ticket qualified.
        ' CodigoCliente now holds the last ticket's client, the same as ClienteAct.
        If CodigoFactura <> "" AndAlso DsTickets.Tables(0).Rows.Count > 0 Then
            'Insertar ultima factura
            Base = Math.Round(IvaFacturaS, 2) + Math.Round(IvaFacturaT, 2) + Math.Round(IvaFacturaR, 2)
            ' The net and tax are derived the same way as in the mid-loop flush.
            BaseImponible = TotalFactura - Base
            Consulta = "INSERT INTO Facturas (NFactura,Fecha,NCliente,NOrden,NComercial,PorcentajeComercial,Observaciones,ImprimirObservaciones,Importe,Descuento,DtoPPago,PorcDto,DtoTotal,Valor,Descuento2,BaseImponible,IvaXLinea,TipoIVA,ImporteIVA,NRetencion,ImporteRetencion,Total,FPago,CPago,NCuenta) VALUES ('" & CodigoFactura & "','" & dtFecha.Value & "','" & CodigoCliente.PadLeft(6, "0") & "','','','0','','0','" & Replace(Replace(BaseImponible, ".", ""), ",", ".") & "','1','0','0','0','0','0','" & Replace(Replace(BaseImponible, ".", ""), ",", ".") & "','1','','" & Replace(Replace(Base, ".", ""), ",", ".") & "',null,'0','" & Replace(Replace(TotalFactura, ".", ""), ",", ".") & "','0','','')"
            comm.CommandText = Consulta
            comm.ExecuteNonQuery()
            If BaseFacturaS <> 0 Then
                BaseImponibleS = BaseFacturaS + IvaFacturaS
                Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaS & "','" & Replace(BaseFacturaS, ",", ".") & "','" & Replace(IvaFacturaS, ",", ".") & "','0','" & Replace(BaseImponibleS, ",", ".") & "')"
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
            End If
            If BaseFacturaT <> 0 Then
                BaseImponibleT = BaseFacturaT + IvaFacturaT
                Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaT & "','" & Replace(BaseFacturaT, ",", ".") & "','" & Replace(IvaFacturaT, ",", ".") & "','0','" & Replace(BaseImponibleT, ",", ".") & "')"
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
            End If
            If BaseFacturaR <> 0 Then
                BaseImponibleR = BaseFacturaR + IvaFacturaR
                Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaR & "','" & Replace(BaseFacturaR, ",", ".") & "','" & Replace(IvaFacturaR, ",", ".") & "','0','" & Replace(BaseImponibleR, ",", ".") & "')"
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
            End If

            ' This maturity row also sets FechaCobro to the chosen date and uses Numero '1'.
            Consulta = "INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,FechaCobro,Clase,Total,Cobrado,CantidadCobrada) VALUES ('" & CodigoFactura & "','1','" & Me.dtFecha.Text & "','" & Me.dtFecha.Text & "','3','" & Replace(TotalFactura, ",", ".") & "','1','" & Replace(TotalFactura, ",", ".") & "')"
            comm.CommandText = Consulta
            comm.ExecuteNonQuery()
        End If


        ' The commit happens only after every invoice and ticket record is written, so another
        ' session sees either all of them or none.
        Tran.Commit()
        Catch
            ' Tran is Nothing if BeginTransaction itself failed. Throw rethrows the original
            ' exception after the rollback.
            If Not Tran Is Nothing Then Tran.Rollback()
            Throw
        Finally
            ' The connection is closed in Finally, after the commit or rollback.
            Conexion.Close()
        End Try

        ' The success message is reached only when no exception escaped the Try block.
        lblProgreso.Text = ""
        MsgBox("Los Tickets han sido exportados correctamente", MsgBoxStyle.Information)
        barra.Value = 0
    End Sub

    ''' <summary>
    ''' A second export routine with the same grouping, numbering and insert order. Amounts here
    ''' come from the query's per-unit base rather than the ticket totals, every step is rounded to
    ''' cents, and exported tickets are recorded in TICKETS instead of TICKETS2.
    ''' </summary>
    Private Sub btnExportar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim DsTickets As New DataSet
        Dim DsLineas As New DataSet
        Dim DrTicket As DataRow
        Dim DrLinea As DataRow
        Dim DrConcepto As DataRow
        Dim DrTipoIVA As DataRow
        Dim DsTipoIVA As DataSet
        Dim DsTiposIva As DataSet
        Dim ImporteLinea As Double
        Dim Concepto As String
        Dim Cantidad As Double
        Dim Descuento As Double
        Dim IrpfTotal As Double
        Dim ImporteBruto As Double
        Dim ImporteNeto As Double
        Dim TotalIva As Double
        Dim TotalTicket As Double
        Dim Impuestos As String
        Dim PorcDto As Double
        Dim SerieTicket As String
        Dim FechaTickets As String
        Dim Año As String = Now.Year
        Dim Fecha As String
        Dim NumeroTicket As String
        Dim NumeroTickets As Integer
        Dim Tickets As Integer = 0
        Dim Ordinal As Integer = 0
        Dim FechaCobro As String
        Dim TpvAlmacen As String
        Dim Terminal As String
        Dim Base As Double
        Dim BaseImponible As Double
        Dim BaseImponibleS As Double
        Dim BaseImponibleT As Double
        Dim BaseImponibleR As Double
        Dim ImpuestosS As String
        Dim ImpuestosT As String
        Dim ImpuestosR As String
        Dim TipoIvaS As String
        Dim TipoIvaT As String
        Dim TipoIvaR As String
        Dim Unidades As Double
        Dim TotalFactura As Double
        Dim IvaFacturaS As Double
        Dim IvaFacturaT As Double
        Dim IvaFacturaR As Double
        Dim BaseFacturaS As Double
        Dim BaseFacturaT As Double
        Dim BaseFacturaR As Double
        Dim Consulta As String
        Dim comm As SqlCommand
        Dim CodigoFactura As String
        Dim Codigo As String
        Dim TipoIva As String
        Dim TipoRecargoEquivalencia As String
        Dim PrimaryKey(1) As DataColumn
        Dim Serie As String
        Dim Tran As SqlTransaction
        Dim CodigoCliente As String
        Dim ClienteAct As String
        Dim CodigoPostalCliente As String
        Dim NombreCliente As String
        Dim IvaFact As String
        Dim PrecioCod0 As Double
        Dim CodigoAnt As String

        GuardarRegistro()
        ConsultaSQLTPV("SELECT Codigo FROM Terminal", DsTickets)
        If DsTickets.Tables(0).Rows.Count > 0 Then
            Terminal = ExtraeCampo(DsTickets.Tables(0).Rows(0).Item("Codigo"), "01")
        Else
            Terminal = "01"
        End If
        ' The resume point is taken from TICKETS, the table this routine writes to.
        ConsultaSQL("SELECT MAX(NUMERO) FROM TICKETS WHERE Fecha='" & dtFecha.Text & "' AND SERIE='" & cmbSerie.Text & "'", DsTickets)
        If DsTickets.Tables(0).Rows.Count > 0 Then
            NumeroTickets = ExtraeCampo(DsTickets.Tables(0).Rows(0).Item(0), 0)
        Else
            NumeroTickets = 0
        End If
        ConsultaSQLTPV("SELECT Valor FROM TiposIva WHERE Defecto=1", DsTickets)
        If DsTickets.Tables(0).Rows.Count > 0 Then
            IvaFact = ExtraeCampo(DsTickets.Tables(0).Rows(0).Item("Valor"), 16)
        Else
            IvaFact = "16"
        End If

        CodigoFactura = cbSerieFacturas.Text & AsignarCodigoFactura()

        ' The year digits matched here come from today's date rather than dtFecha. Total is not
        ' aliased, since this routine does not read ticket totals.
        ConsultaSQLTPV("SELECT Cabticket.*,Clientes.CIF,Clientes.Nombre,Clientes.Direccion,Clientes.CPostal,Clientes.Poblacion,Clientes.Provincia,Clientes.Pais FROM CabTicket LEFT OUTER JOIN Clientes ON CabTicket.Cliente=Clientes.NCliente WHERE RIGHT(NTicket,6) > '" & CStr(NumeroTickets).PadLeft(6, "0") & "' AND (SUBSTRING(NTicket, 1, 1)='T') and (SUBSTRING(NTicket, 2, 2) = '" & Format(Now, "yy") & "') AND (SUBSTRING(NTicket, 4, 2) = '" & Terminal & "') AND FechaCobro between '" & dtFecha.Value.ToShortDateString & " 00:00:00' and '" & dtFecha.Value.ToShortDateString & " 23:59:59' ORDER BY ncLIENTE, NTicket", DsTickets)
        ConsultaSQL("Select * from TiposIva Where Predefinido='True'", DsTipoIVA)
        If DsTipoIVA.Tables(0).Rows.Count > 0 Then
            Impuestos = ExtraeCampo(DsTipoIVA.Tables(0).Rows(0).Item("NIva"), "")
            TipoRecargoEquivalencia = ExtraeCampo(DsTipoIVA.Tables(0).Rows(0).Item("NIva"), "")
        Else
            Impuestos = ""
            TipoRecargoEquivalencia = ""
        End If

        ConsultaSQL("Select * from TiposIva Where ventas='True' and ValorRecargo=0", DsTiposIva)

        PrimaryKey(0) = DsTiposIva.Tables(0).Columns("Valor")

        DsTiposIva.Tables(0).PrimaryKey = PrimaryKey
        Conexion.Open()
        SerieTicket = ""

        ' Iniciar transaccion
        comm = New SqlCommand
        ' One command bound to the transaction carries every INSERT of this routine.
        comm.Connection = Conexion
        IniciaTransaccion(Conexion, Tran)
        comm.Transaction = Tran


        barra.Value = 0
        barra.Maximum = DsTickets.Tables(0).Rows.Count
        lblProgreso.Text = "Exportando Tickets: ticket " & Tickets & " de " & DsTickets.Tables(0).Rows.Count
        Application.DoEvents()

        CodigoAnt = "" : ClienteAct = ""
        TipoIvaS = "" : TipoIvaT = "" : TipoIvaR = ""
        ImpuestosS = "" : ImpuestosT = "" : ImpuestosR = ""
        IvaFacturaS = 0 : IvaFacturaT = 0 : IvaFacturaR = 0
        BaseFacturaS = 0 : BaseFacturaT = 0 : BaseFacturaR = 0
        Unidades = 0 : TotalFactura = 0 : Ordinal = 0

        For Each DrTicket In DsTickets.Tables(0).Rows
            NumeroTicket = ExtraeCampo(DrTicket.Item("NTicket"), "")
            CodigoCliente = ExtraeCampo(DrTicket.Item("Cliente"), 9999)

            If CodigoCliente = "" Then
                CodigoCliente = "9999"
            Else
                CodigoCliente = CStr(CInt(CodigoCliente))
            End If

            If CodigoCliente <> ClienteAct Then
                If CodigoAnt <> "" Then

                    ' Insertar cabecera factura anterior
                    BaseImponible = Math.Round(IvaFacturaS, 2) + Math.Round(IvaFacturaT, 2) + Math.Round(IvaFacturaR, 2)
                    ' Here the names swap roles: BaseImponible holds the summed tax and Base is
                    ' net plus tax. For example, net 20.00 plus tax 4.20 gives Base 24.20.
                    Base = Math.Round(TotalFactura, 2) + Math.Round(BaseImponible, 2)
                    ' Importe and the BaseImponible column take the net TotalFactura, ImporteIVA
                    ' takes the tax and Total takes the gross Base. Descuento is '0' here.
                    Consulta = "INSERT INTO Facturas (NFactura,Fecha,NCliente,NOrden,NComercial,PorcentajeComercial,Observaciones,ImprimirObservaciones,Importe,Descuento,DtoPPago,PorcDto,DtoTotal,Valor,Descuento2,BaseImponible,IvaXLinea,TipoIVA,ImporteIVA,NRetencion,ImporteRetencion,Total,FPago,CPago,NCuenta) VALUES ('" & CodigoFactura & "','" & dtFecha.Value & "','" & ClienteAct.PadLeft(6, "0") & "','','','0','','0','" & Replace(Replace(TotalFactura, ".", ""), ",", ".") & "','0','0','0','0','0','0','" & Replace(Replace(TotalFactura, ".", ""), ",", ".") & "','1','','" & Replace(Replace(BaseImponible, ".", ""), ",", ".") & "',null,'0','" & Replace(Replace(Base, ".", ""), ",", ".") & "','0','','')"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()

                    If BaseFacturaT <> 0 Then
                        BaseImponibleS = Math.Round(BaseFacturaS, 2) + Math.Round(IvaFacturaS, 2)
                        Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaS & "','" & Replace(Math.Round(BaseFacturaS, 2), ",", ".") & "','" & Replace(Math.Round(IvaFacturaS, 2), ",", ".") & "','0','" & Replace(Math.Round(BaseImponibleS, 2), ",", ".") & "')"
                        comm.CommandText = Consulta
                        comm.ExecuteNonQuery()
                    End If
                    If BaseFacturaT <> 0 Then
                        ' Each slot's row stores its base, tax and their sum, each rounded to
                        ' cents.
                        BaseImponibleT = Math.Round(BaseFacturaT, 2) + Math.Round(IvaFacturaT, 2)
                        Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaT & "','" & Replace(Math.Round(BaseFacturaT, 2), ",", ".") & "','" & Replace(Math.Round(IvaFacturaT, 2), ",", ".") & "','0','" & Replace(Math.Round(BaseImponibleT, 2), ",", ".") & "')"
                        comm.CommandText = Consulta
                        comm.ExecuteNonQuery()
                    End If
                    If BaseFacturaR <> 0 Then
                        BaseImponibleR = Math.Round(BaseFacturaR, 2) + Math.Round(IvaFacturaR, 2)
                        Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaS & "','" & Replace(Math.Round(BaseFacturaR, 2), ",", ".") & "','" & Replace(Math.Round(IvaFacturaR, 2), ",", ".") & "','0','" & Replace(Math.Round(BaseImponibleR, 2), ",", ".") & "')"
                        comm.CommandText = Consulta
                        comm.ExecuteNonQuery()
                    End If

                    ' The maturity row carries the gross Base as both total and collected amount.
                    Consulta = "INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,Clase,Total,Cobrado,CantidadCobrada) VALUES ('" & CodigoFactura & "','0','" & Me.dtFecha.Text & "','3','" & Replace(Base, ",", ".") & "','1','" & Replace(Base, ",", ".") & "')"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()

                    'Justificar numero factura
                    CodigoFactura = cbSerieFacturas.Text & Mid(CodigoFactura, 2, 2) & Format(CDbl(Mid(CodigoFactura, 4, 4)) + 1, "0000")
                    CodigoAnt = CodigoFactura

                    TipoIvaS = "" : TipoIvaT = "" : TipoIvaR = ""
                    ImpuestosS = "" : ImpuestosT = "" : ImpuestosR = ""
                    IvaFacturaS = 0 : IvaFacturaT = 0 : IvaFacturaR = 0
                    BaseFacturaS = 0 : BaseFacturaT = 0 : BaseFacturaR = 0
                    Unidades = 0 : TotalFactura = 0 : Ordinal = 0
                End If

                CodigoPostalCliente = ExtraeCampo(DrTicket.Item("CIF"), "")
                NombreCliente = ExtraeCampo(DrTicket.Item("Nombre"), "")
                If NombreCliente = "" And CodigoCliente = "9999" Then
                    NombreCliente = "VENTA CONTADO MOSTRADOR"
                End If

                TotalTicket = ExtraeCampo(DrTicket.Item("Total"), 0)
                ' The discount percentage is read directly from the ticket's Descuento column and
                ' appears only in the heading text. Amounts are not reduced by it.
                PorcDto = ExtraeCampo(DrTicket.Item("Descuento"), 0)

                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "'," & "'" & Ordinal & "','1',null,' Ticket Nº " & NumeroTicket & " Fecha: " & dtFecha.Text & "' Ticket Nº " & NumeroTicket & " Fecha: " & dtFecha.Text & IIf(PorcDto <> 0, " Descuento " & PorcDto & "%", "") & " ','0','0','0','0','0','0','0',null)"
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
                Ordinal = Ordinal + 1
                'Insertar linea concepto

                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',null,'','0','0','0','0','0','0','0',null)"
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
                Ordinal = Ordinal + 1

                Consulta = "SELECT Tickets.*,isnull(Articulos.Impuestos," & IvaFact & ") AS Impuestos, Tickets.PVP/(1 + (isnull(Articulos.Impuestos," & IvaFact & ")/100)) as BaseImponible, Articulos.CodigoBarras,Articulos.Reffab" & " FROM Tickets LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.CodArticulo WHERE NTicket='" & NumeroTicket & "'"
                ConsultaSQLTPV(Consulta, DsLineas)
                If DsLineas.Tables(0).Rows.Count > 0 Then
                    For Each DrLinea In DsLineas.Tables(0).Rows
                        Cantidad = ExtraeCampo(DrLinea.Item("Cantidad"), 0)
                        If Mid(NumeroTicket, 1, 1) = "D" Then
                            Cantidad = Cantidad * -1
                        End If
                        Impuestos = ExtraeCampo(DrLinea.Item("Impuestos"), IvaFact)
                        ' The net comes from the query's BaseImponible, PVP / (1 + rate / 100),
                        ' rounded and multiplied by the quantity. For example, 12.10 / 1.21 =
                        ' 10.00, and × 2 = 20.00.
                        ImporteNeto = Math.Round(ExtraeCampo(DrLinea.Item("BaseImponible"), 0), 2) * Math.Round(Cantidad, 2)
                        ImporteBruto = Math.Round(ExtraeCampo(DrLinea.Item("PVP"), 0), 2) * Math.Round(Cantidad, 2)
                        ' The tax is the rounded gross minus the rounded net: 24.20 - 20.00 =
                        ' 4.20.
                        ImporteLinea = Math.Round(ImporteBruto, 2) - Math.Round(ImporteNeto, 2)
                        If Not ExtraeCampo(DrLinea.Item("Cobrar"), True) Then
                            ImporteNeto = 0 : ImporteBruto = 0 : ImporteLinea = 0
                        End If
                        DrTipoIVA = DsTiposIva.Tables(0).Rows.Find(New Object() {CDbl(Impuestos)})
                        If Not DrTipoIVA Is Nothing Then
                            TipoIva = ExtraeCampo(DrTipoIVA.Item("NIva"), TipoRecargoEquivalencia)
                        Else
                            TipoIva = TipoRecargoEquivalencia
                        End If
                        If ImpuestosS = "" Or ImpuestosS = Impuestos Then
                            ImpuestosS = Impuestos
                            ' Totals are re-rounded on every addition so they stay at two decimals
                            ' as they grow.
                            BaseFacturaS = Math.Round(BaseFacturaS, 2) + Math.Round(ImporteNeto, 2)
                            IvaFacturaS = Math.Round(IvaFacturaS, 2) + Math.Round(ImporteLinea, 2)
                            TipoIvaS = TipoIva
                        ElseIf ImpuestosT = "" Or ImpuestosT = Impuestos Then
                            ImpuestosT = Impuestos
                            BaseFacturaT = Math.Round(BaseFacturaT, 2) + Math.Round(ImporteNeto, 2)
                            IvaFacturaT = Math.Round(IvaFacturaT, 2) + Math.Round(ImporteLinea, 2)
                            TipoIvaT = TipoIva
                        ElseIf ImpuestosR = "" Or ImpuestosR = Impuestos Then
                            ImpuestosR = Impuestos
                            BaseFacturaR = Math.Round(BaseFacturaR, 2) + Math.Round(ImporteNeto, 2)
                            IvaFacturaR = Math.Round(IvaFacturaR, 2) + Math.Round(ImporteLinea, 2)
                            TipoIvaR = TipoIva
                        End If
                        Unidades = Math.Round(Unidades, 2) + Math.Round(Cantidad, 2)
                        ' The invoice total here sums line nets, so the Facturas header adds tax
                        ' on top of it.
                        TotalFactura = Math.Round(TotalFactura, 2) + Math.Round(ImporteNeto, 2)
                        ' Precio is the rounded per-unit base, and the amount column is the
                        ' rounded line net.
                        Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',@Referencia,@Concepto,'" & Str(Cantidad) & "','" & Str(Math.Round(ExtraeCampo(DrLinea.Item("BaseImponible"), 0), 2)) & "','0','" & Str(Math.Round(ImporteNeto, 2)) & "','0','0','0','" & TipoIva & "')"
                        comm.CommandText = Consulta
                        comm.Parameters.AddWithValue("@Referencia", ExtraeCampo(DrLinea.Item("refFab"), ""))
                        comm.Parameters.AddWithValue("@Concepto", ExtraeCampo(DrLinea.Item("Concepto"), ""))
                        comm.ExecuteNonQuery()
                        comm.Parameters.Clear()
                        Ordinal = Ordinal + 1
                    Next
                    Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',null,'','0','0','0','0','0','0','0',null)"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()
                    Ordinal = Ordinal + 1

                    ' TICKETS keeps the same numbering link as in the other routine, so
                    ' MAX(NUMERO) on the next run skips this ticket.
                    Consulta = "INSERT INTO TICKETS(Fecha,SERIE,NUMERO,Factura) VALUES ('" & dtFecha.Text & "','" & cmbSerie.Text & "','" & CInt(Mid(NumeroTicket, 8, 6)) & "','" & CodigoFactura & "')"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()

                    ' The invoice now has lines, so the next client change writes its header.
                    CodigoAnt = CodigoFactura
                End If
            Else
                CodigoPostalCliente = ExtraeCampo(DrTicket.Item("CIF"), "")
                NombreCliente = ExtraeCampo(DrTicket.Item("Nombre"), "")
                If NombreCliente = "" And CodigoCliente = "9999" Then
                    NombreCliente = "VENTA CONTADO MOSTRADOR"
                End If
                TotalTicket = ExtraeCampo(DrTicket.Item("Total"), 0)
                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "'," & "'" & Ordinal & "','1',null,' Ticket Nº " & NumeroTicket & " Fecha: " & dtFecha.Text & IIf(PorcDto <> 0, " Descuento " & PorcDto & "%", "") & " ','0','0','0','0','0','0','0',null)"
                Ordinal = Ordinal + 1
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
                'Insertar linea concepto

                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',null,'','0','0','0','0','0','0','0',null)"
                Ordinal = Ordinal + 1
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()

                Consulta = "SELECT Tickets.*,isnull(Articulos.Impuestos," & IvaFact & ") AS Impuestos, Tickets.PVP/(1 + (isnull(Articulos.Impuestos," & IvaFact & ")/100)) as BaseImponible, Articulos.CodigoBarras,Articulos.Reffab" & " FROM Tickets LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.CodArticulo WHERE NTicket='" & NumeroTicket & "'"
                ConsultaSQLTPV(Consulta, DsLineas)
                If DsLineas.Tables(0).Rows.Count > 0 Then
                    For Each DrLinea In DsLineas.Tables(0).Rows
                        Cantidad = ExtraeCampo(DrLinea.Item("Cantidad"), 0)
                        If Mid(NumeroTicket, 1, 1) = "D" Then
                            Cantidad = Cantidad * -1
                        End If
                        Impuestos = ExtraeCampo(DrLinea.Item("Impuestos"), IvaFact)
                        ' Same net and gross derivation as the new-client branch.
                        ImporteNeto = Math.Round(ExtraeCampo(DrLinea.Item("BaseImponible"), 0), 2) * Math.Round(Cantidad, 2)
                        ImporteBruto = Math.Round(ExtraeCampo(DrLinea.Item("PVP"), 0), 2) * Math.Round(Cantidad, 2)
                        ImporteLinea = ImporteBruto - ImporteNeto
                        If Not ExtraeCampo(DrLinea.Item("Cobrar"), True) Then
                            ImporteNeto = 0 : ImporteBruto = 0 : ImporteLinea = 0
                        End If
                        DrTipoIVA = DsTiposIva.Tables(0).Rows.Find(New Object() {CDbl(Impuestos)})
                        TipoIva = ExtraeCampo(DrTipoIVA.Item("NIva"), TipoRecargoEquivalencia)

                        If ImpuestosS = "" Or ImpuestosS = Impuestos Then
                            ImpuestosS = Impuestos
                            BaseFacturaS = Math.Round(BaseFacturaS, 2) + Math.Round(ImporteNeto, 2)
                            IvaFacturaS = Math.Round(IvaFacturaS, 2) + Math.Round(ImporteLinea, 2)
                            TipoIvaS = TipoIva
                        ElseIf ImpuestosT = "" Or ImpuestosT = Impuestos Then
                            ImpuestosT = Impuestos
                            BaseFacturaT = Math.Round(BaseFacturaT, 2) + Math.Round(ImporteNeto, 2)
                            IvaFacturaT = Math.Round(IvaFacturaT, 2) + Math.Round(ImporteLinea, 2)
                            TipoIvaT = TipoIva
                        ElseIf ImpuestosR = "" Or ImpuestosR = Impuestos Then
                            ImpuestosR = Impuestos
                            BaseFacturaR = Math.Round(BaseFacturaR, 2) + Math.Round(ImporteNeto, 2)
                            IvaFacturaR = Math.Round(IvaFacturaR, 2) + Math.Round(ImporteLinea, 2)
                            TipoIvaR = TipoIva
                        End If
                        ' Units and the net total accumulate into the same open invoice.
                        Unidades = Unidades + Cantidad
                        TotalFactura = Math.Round(TotalFactura, 2) + Math.Round(ImporteNeto, 2)
                        Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',@Referencia,@Concepto,'" & Str(Cantidad) & "','" & Str(Math.Round(ExtraeCampo(DrLinea.Item("BaseImponible"), 0), 2)) & "','0','" & Str(Math.Round(ImporteNeto, 2)) & "','0','0','0','" & TipoIva & "')"
                        comm.CommandText = Consulta
                        comm.Parameters.AddWithValue("@Referencia", ExtraeCampo(DrLinea.Item("refFab"), ""))
                        comm.Parameters.AddWithValue("@Concepto", ExtraeCampo(DrLinea.Item("Concepto"), ""))
                        comm.ExecuteNonQuery()
                        comm.Parameters.Clear()
                        Ordinal = Ordinal + 1
                    Next
                    Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) VALUES ('" & CodigoFactura & "','" & Ordinal & "','1',null,'','0','0','0','0','0','0','0',null)"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()
                    Ordinal = Ordinal + 1

                    ' The ticket's six-digit counter is recorded against the invoice that now
                    ' contains it.
                    Consulta = "INSERT INTO TICKETS(Fecha,SERIE,NUMERO,Factura) VALUES ('" & dtFecha.Text & "','" & cmbSerie.Text & "','" & CInt(Mid(NumeroTicket, 8, 6)) & "','" & CodigoFactura & "')"
                    comm.CommandText = Consulta
                    comm.ExecuteNonQuery()

                    CodigoAnt = CodigoFactura
                End If
            End If
            ' Progress and the current client advance once per ticket, whichever branch ran.
            Tickets = Tickets + 1
            barra.Value = Tickets
            ClienteAct = CodigoCliente
            lblProgreso.Text = "Exportando Tickets: ticket " & Tickets & " de " & DsTickets.Tables(0).Rows.Count
            Application.DoEvents()
        Next
        If CodigoFactura <> "" Then
            'Insertar ultima factura
            BaseImponible = Math.Round(IvaFacturaS, 2) + Math.Round(IvaFacturaT, 2) + Math.Round(IvaFacturaR, 2)
            ' Same derivation for the last invoice: tax sum in BaseImponible and gross in Base.
            Base = Math.Round(TotalFactura, 2) + Math.Round(BaseImponible, 2)
            Consulta = "INSERT INTO Facturas (NFactura,Fecha,NCliente,NOrden,NComercial,PorcentajeComercial,Observaciones,ImprimirObservaciones,Importe,Descuento,DtoPPago,PorcDto,DtoTotal,Valor,Descuento2,BaseImponible,IvaXLinea,TipoIVA,ImporteIVA,NRetencion,ImporteRetencion,Total,FPago,CPago,NCuenta) VALUES ('" & CodigoFactura & "','" & dtFecha.Value & "','" & CodigoCliente.PadLeft(6, "0") & "','','','0','','0','" & Replace(Replace(TotalFactura, ".", ""), ",", ".") & "','0','0','0','0','0','0','" & Replace(Replace(TotalFactura, ".", ""), ",", ".") & "','1','','" & Replace(Replace(BaseImponible, ".", ""), ",", ".") & "',null,'0','" & Replace(Replace(Base, ".", ""), ",", ".") & "','0','','')"
            comm.CommandText = Consulta
            comm.ExecuteNonQuery()
            If BaseFacturaT <> 0 Then
                BaseImponibleS = Math.Round(BaseFacturaS, 2) + Math.Round(IvaFacturaS, 2)
                Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaS & "','" & Replace(Math.Round(BaseFacturaS, 2), ",", ".") & "','" & Replace(Math.Round(IvaFacturaS, 2), ",", ".") & "','0','" & Replace(Math.Round(BaseImponibleS, 2), ",", ".") & "')"
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
            End If
            If BaseFacturaT <> 0 Then
                BaseImponibleT = Math.Round(BaseFacturaT, 2) + Math.Round(IvaFacturaT, 2)
                Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaS & "','" & Replace(Math.Round(BaseFacturaT, 2), ",", ".") & "','" & Replace(Math.Round(IvaFacturaT, 2), ",", ".") & "','0','" & Replace(Math.Round(BaseImponibleT, 2), ",", ".") & "')"
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
            End If
            If BaseFacturaR <> 0 Then
                BaseImponibleR = Math.Round(BaseFacturaR, 2) + Math.Round(IvaFacturaR, 2)
                Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & CodigoFactura & "','" & TipoIvaS & "','" & Replace(BaseFacturaR, ",", ".") & "','" & Replace(IvaFacturaR, ",", ".") & "','0','" & Replace(Math.Round(BaseImponibleR, 2), ",", ".") & "')"
                comm.CommandText = Consulta
                comm.ExecuteNonQuery()
            End If

            ' The last invoice's maturity row also fills FechaCobro with the chosen date.
            Consulta = "INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,FechaCobro,Clase,Total,Cobrado,CantidadCobrada) VALUES ('" & CodigoFactura & "','1','" & Me.dtFecha.Text & "','" & Me.dtFecha.Text & "','3','" & Replace(Base, ",", ".") & "','1','" & Replace(Base, ",", ".") & "')"
            comm.CommandText = Consulta
            comm.ExecuteNonQuery()
        End If


        ' All rows of this routine become visible together at this commit.
        Tran.Commit()

        ' The label and bar are cleared after the message so the dialog is ready for another day.
        lblProgreso.Text = ""
        MsgBox("Los Tickets han sido exportados correctamente", MsgBoxStyle.Information)
        barra.Value = 0
    End Sub

End Class
