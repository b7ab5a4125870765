Imports System.IO

''' <summary>
''' Traspaso a contabilidad (frmContabilidad). Cada Contabilizar* escribe los asientos de las filas
''' marcadas de su lista y las deja como contabilizadas; devuelve "" o el texto del error, y si hay
''' error no marca nada. Son la otra cara de los Descontabilizar* del formulario; las subcuentas de
''' los clientes y proveedores las escriben GenerarSubcuentas/GenerarSubcuentasT (Module1) y
''' GenerarSubcuentas2.
''' Diario de texto: una línea por apunte, en ASCII, con los campos de ancho fijo Asiento 6 (a la
''' derecha), Fecha 8 (aaaammdd), Subcuenta 12, Contrapartida 12, Debe 16, Concepto 25, Haber 16,
''' Factura 8, Base imponible 16, % IVA 5, % recargo 5 y Documento 10; los importes a la derecha,
''' con dos decimales y punto. El fichero de comentarios lleva por apunte el asiento (6), la
''' subcuenta (12) y el concepto entero.
''' A3 (SUENLACE.DAT): un registro de 254 caracteres por apunte: "5", la empresa IdEmpresaA3 de
''' ConfigContabilidad (5, ceros a la izquierda), la fecha (aaaammdd), "0" (apunte), la cuenta 12,
''' D o H, el documento 10, la posición en el asiento (I primera, M intermedia, U última), el
''' concepto 30 y el importe 14 (ceros a la izquierda, dos decimales y punto); blancos hasta 254.
''' Los conceptos salen de las plantillas de Subcuentas, SubcuentasVentas, TiposIVA,
''' TiposRetencion y TiposGastos, donde &amp;F es el número de factura y &amp;C el nombre del
''' cliente o proveedor.
''' </summary>
Partial Module ModuloComun

    Private Structure ApunteContable
        Dim Asiento As Integer
        Dim Fecha As Date
        Dim Subcuenta As String
        Dim Contrapartida As String
        Dim Debe As Double
        Dim Haber As Double
        Dim Concepto As String
        Dim Documento As String
        Dim Base As Double
        Dim IVA As Double
        Dim Recargo As Double
    End Structure

#Region "Facturas emitidas, cobros y devoluciones"
    Public Function Contabilizar(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String) As String
        Return ContabilizarEmitidas(TablaI, Ruta, RutaComentarios, False)
    End Function

    Public Function ContabilizarA3(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String) As String
        Return ContabilizarEmitidas(TablaI, Ruta, RutaComentarios, True)
    End Function

    ''' <summary>
    ''' Por factura (su número en la primera columna): el cliente al debe por el total, las ventas
    ''' al haber por la base, el IVA y el recargo de cada tipo de IvaFactura al haber y la
    ''' retención al debe. La subcuenta de ventas es la de la serie (la primera letra del número)
    ''' o, contabilizando por artículo (TipoContabVentas 1), la de cada línea repartiendo la base;
    ''' si no hay, la de la factura y por último NCuentaVentas; una cuenta sin subcuenta usa la de
    ''' ventas de Subcuentas (dlgSubCuentas) o la de facturas emitidas.
    ''' </summary>
    Private Function ContabilizarEmitidas(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String, ByVal A3 As Boolean) As String
        Dim Apuntes As New List(Of ApunteContable)
        Dim Marcadas As New List(Of String)
        Try
            Dim Cfg As DataRow = FilaConfiguracion("SELECT * FROM Subcuentas")
            Dim PorArticulo As Boolean = ExtraeCampo(FilaConfiguracion("SELECT * FROM ConfigContabilidad")("TipoContabVentas"), 0) = 1
            For Each Elemento As ListViewItem In TablaI.Items
                If Not Elemento.Checked Then Continue For
                Dim NFactura As String = Elemento.Text
                Dim Datos As DataTable = ConsultaSQLParametros("SELECT Facturas.*, Clientes.Nombre AS NombreCliente, Clientes.CodContable FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente WHERE Facturas.NFactura=@p0", NFactura)
                If Datos.Rows.Count = 0 Then Continue For
                Dim Fac As DataRow = Datos.Rows(0)
                Dim Cliente As String = ExtraeCampo(Fac("NombreCliente"), "")
                Dim CuentaCliente As String = ExigirSubcuenta(Fac("CodContable"), "el cliente " & Cliente)
                Dim Asiento As Integer = SiguienteAsiento(Apuntes)
                Dim Fecha As Date = ExtraeCampo(Fac("Fecha"), Now)
                Dim Ventas As Double = ExtraeCampo(Fac("Total"), 0) + ExtraeCampo(Fac("ImporteRetencion"), 0)

                ' IVA y recargo de cada tipo
                Dim Impuestos As New List(Of ApunteContable)
                For Each Iva As DataRow In ConsultaSQLParametros("SELECT IvaFactura.*, TiposIVA.Subcuenta, TiposIVA.SubcuentaRecargo, TiposIVA.Comentario, TiposIVA.Valor, TiposIVA.ValorRecargo FROM IvaFactura LEFT OUTER JOIN TiposIVA ON IvaFactura.TipoIva = TiposIVA.NIVA WHERE IvaFactura.NFactura=@p0", NFactura).Rows
                    Dim Concepto As String = ConceptoContable(Iva("Comentario"), NFactura, Cliente)
                    Dim Cuota As Double = ExtraeCampo(Iva("CuotaIva"), 0)
                    Dim CuotaRecargo As Double = ExtraeCampo(Iva("CuotaRecargo"), 0)
                    If Cuota <> 0 Then AñadirApunte(Impuestos, Asiento, Fecha, ExigirSubcuenta(Iva("Subcuenta"), "el tipo de IVA " & ExtraeCampo(Iva("TipoIva"), "")), -Cuota, Concepto, NFactura, CuentaCliente, ExtraeCampo(Iva("BaseImponible"), 0), ExtraeCampo(Iva("Valor"), 0), IIf(CuotaRecargo = 0, 0, ExtraeCampo(Iva("ValorRecargo"), 0)))
                    If CuotaRecargo <> 0 Then AñadirApunte(Impuestos, Asiento, Fecha, ExigirSubcuenta(Iva("SubcuentaRecargo"), "el recargo del tipo de IVA " & ExtraeCampo(Iva("TipoIva"), "")), -CuotaRecargo, Concepto, NFactura, CuentaCliente)
                    Ventas = Ventas - Cuota - CuotaRecargo
                Next

                ' Ventas, por subcuenta
                Dim CuentaFactura As String = CuentaVentasPorDefecto(ExtraeCampo(Fac("NCuenta"), ""), NFactura, Cfg)
                Dim Partes As New List(Of KeyValuePair(Of String, Double))
                If PorArticulo Then
                    Dim Lineas As DataTable = ConsultaSQLParametros("SELECT NCuenta, SUM(Importe) AS Importe FROM DetalleFactura WHERE NFactura=@p0 GROUP BY NCuenta", NFactura)
                    Dim Suma As Double = 0
                    For Each Linea As DataRow In Lineas.Rows
                        Suma = Suma + ExtraeCampo(Linea("Importe"), 0)
                    Next
                    Dim Resto As Double = Ventas
                    For i As Integer = 0 To Lineas.Rows.Count - 1
                        If Suma = 0 Then Exit For
                        Dim Parte As Double = Math.Round(Ventas * ExtraeCampo(Lineas.Rows(i)("Importe"), 0) / Suma, 2)
                        If i = Lineas.Rows.Count - 1 Then Parte = Resto
                        Resto = Resto - Parte
                        Partes.Add(New KeyValuePair(Of String, Double)(IIf(ExtraeCampo(Lineas.Rows(i)("NCuenta"), "") = "", CuentaFactura, ExtraeCampo(Lineas.Rows(i)("NCuenta"), "")), Parte))
                    Next
                End If
                If Partes.Count = 0 Then Partes.Add(New KeyValuePair(Of String, Double)(CuentaFactura, Ventas))

                Dim CuentaVentas As DataRow = SubcuentaVentas(Partes(0).Key, Cfg)
                AñadirApunte(Apuntes, Asiento, Fecha, CuentaCliente, ExtraeCampo(Fac("Total"), 0), ConceptoContable(Cfg("ComCliEmitidas"), NFactura, Cliente), NFactura, ExtraeCampo(CuentaVentas("Subcuenta"), ""))
                For Each Parte As KeyValuePair(Of String, Double) In Partes
                    CuentaVentas = SubcuentaVentas(Parte.Key, Cfg)
                    AñadirApunte(Apuntes, Asiento, Fecha, ExigirSubcuenta(CuentaVentas("Subcuenta"), "la cuenta de ventas de la factura " & NFactura), -Parte.Value, ConceptoContable(CuentaVentas("Comentario"), NFactura, Cliente), NFactura, CuentaCliente)
                Next
                Apuntes.AddRange(Impuestos)

                ' Retención
                If ExtraeCampo(Fac("ImporteRetencion"), 0) <> 0 Then
                    Dim Retencion As DataRow = FilaConfiguracion("SELECT * FROM TiposRetencion WHERE NRetencion=@p0", ExtraeCampo(Fac("NRetencion"), ""))
                    AñadirApunte(Apuntes, Asiento, Fecha, ExigirSubcuenta(Retencion("Subcuenta"), "la retención de la factura " & NFactura), ExtraeCampo(Fac("ImporteRetencion"), 0), ConceptoContable(Retencion("Comentario"), NFactura, Cliente), NFactura, CuentaCliente)
                End If
                Marcadas.Add(NFactura)
            Next

            EscribirApuntes(Apuntes, Ruta, RutaComentarios, A3)
            For Each NFactura As String In Marcadas
                EjecutaSQLParametros("UPDATE Facturas SET Contabilizada=1 WHERE NFactura=@p0", NFactura)
            Next
        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Código de SubcuentasVentas de las ventas de una factura: el de su serie (SubcuentasSeries),
    ''' el de la factura o el de NCuentaVentas.
    ''' </summary>
    Private Function CuentaVentasPorDefecto(ByVal CuentaFactura As String, ByVal NFactura As String, ByVal Cfg As DataRow) As String
        Dim Cuenta As String = ExtraeCampo(FilaConfiguracion("SELECT NCuenta FROM SubcuentasSeries WHERE Serie=@p0", Left(NFactura, 1))("NCuenta"), "")
        If Cuenta = "" Then Cuenta = CuentaFactura
        If Cuenta = "" Then Cuenta = ExtraeCampo(Cfg("NCuentaVentas"), "")
        Return Cuenta
    End Function

    ''' <summary>
    ''' La fila de SubcuentasVentas del código dado; sin subcuenta, con la de ventas de Subcuentas
    ''' (dlgSubCuentas) o, si tampoco la hay, la de facturas emitidas.
    ''' </summary>
    Private Function SubcuentaVentas(ByVal Codigo As String, ByVal Cfg As DataRow) As DataRow
        Dim Cuenta As DataRow = FilaConfiguracion("SELECT * FROM SubcuentasVentas WHERE Codigo=@p0", Codigo)
        If ExtraeCampo(Cuenta("Subcuenta"), "") = "" Then Cuenta("Subcuenta") = IIf(ExtraeCampo(Cfg("Ventas"), "") = "", Cfg("SubEmitidas"), Cfg("Ventas"))
        Return Cuenta
    End Function

    Public Function ContabilizarPagos(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String) As String
        Return ContabilizarCobros(TablaI, Ruta, RutaComentarios, False)
    End Function

    Public Function ContabilizarPagosA3(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String) As String
        Return ContabilizarCobros(TablaI, Ruta, RutaComentarios, True)
    End Function

    ''' <summary>
    ''' Por vencimiento cobrado (factura en la primera columna, número en la sexta): la caja
    ''' (SubCobros, o Cobro) al debe y el cliente al haber. Un vencimiento de remesa (clase 2) de un cliente
    ''' con cuenta de norma bancaria va a esa cuenta, con los comentarios de la norma 19, 58 u otra.
    ''' </summary>
    Private Function ContabilizarCobros(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String, ByVal A3 As Boolean) As String
        Dim Apuntes As New List(Of ApunteContable)
        Dim Marcados As New List(Of Object())
        Try
            Dim Cfg As DataRow = FilaConfiguracion("SELECT * FROM Subcuentas")
            For Each Elemento As ListViewItem In TablaI.Items
                If Not Elemento.Checked Then Continue For
                Dim Vto As DataRow = FilaConfiguracion("SELECT VencimientosFacturas.*, Clientes.Nombre AS NombreCliente, Clientes.CodContable, Clientes.CuentaNormaBancaria FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente WHERE VencimientosFacturas.NFactura=@p0 AND VencimientosFacturas.Numero=@p1", Elemento.Text, Elemento.SubItems(5).Text)
                If IsDBNull(Vto("NFactura")) Then Continue For
                Dim Cliente As String = ExtraeCampo(Vto("NombreCliente"), "")
                Dim CuentaCliente As String = ExigirSubcuenta(Vto("CodContable"), "el cliente " & Cliente)
                Dim Cuenta As Object = IIf(ExtraeCampo(Cfg("SubCobros"), "") = "", Cfg("Cobro"), Cfg("SubCobros"))
                Dim Comentario As Object = Cfg("ComCobro")
                Dim ComentarioCliente As Object = Cfg("ComCliCobros")
                If ExtraeCampo(Vto("Clase"), 0) = 2 And ExtraeCampo(Vto("CuentaNormaBancaria"), "") <> "" Then
                    Cuenta = Vto("CuentaNormaBancaria")
                    Select Case ExtraeCampo(Vto("Norma"), "")
                        Case "19"
                            Comentario = Cfg("ComN19") : ComentarioCliente = Cfg("ComCliN19")
                        Case "58"
                            Comentario = Cfg("ComN58") : ComentarioCliente = Cfg("ComCliN58")
                        Case Else
                            Comentario = Cfg("ComNorma") : ComentarioCliente = Cfg("ComDeudaNorma")
                    End Select
                End If
                Dim Asiento As Integer = SiguienteAsiento(Apuntes)
                Dim Fecha As Date = ExtraeCampo(Vto("FechaCobro"), ExtraeCampo(Vto("Fecha"), Now))
                Dim NFactura As String = Elemento.Text
                Dim CuentaCobro As String = ExigirSubcuenta(Cuenta, "los cobros")
                AñadirApunte(Apuntes, Asiento, Fecha, CuentaCobro, ExtraeCampo(Vto("Total"), 0), ConceptoContable(Comentario, NFactura, Cliente, Vto), NFactura, CuentaCliente)
                AñadirApunte(Apuntes, Asiento, Fecha, CuentaCliente, -ExtraeCampo(Vto("Total"), 0), ConceptoContable(ComentarioCliente, NFactura, Cliente, Vto), NFactura, CuentaCobro)
                Marcados.Add(New Object() {NFactura, Elemento.SubItems(5).Text})
            Next

            EscribirApuntes(Apuntes, Ruta, RutaComentarios, A3)
            For Each Claves As Object() In Marcados
                EjecutaSQLParametros("UPDATE VencimientosFacturas SET Contabilizado=1 WHERE NFactura=@p0 AND Numero=@p1", Claves)
            Next
        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function

    Public Function ContabilizarDevoluciones(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String) As String
        Return ContabilizarDevolucionesCobros(TablaI, Ruta, RutaComentarios, False)
    End Function

    Public Function ContabilizarDevolucionesA3(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String) As String
        Return ContabilizarDevolucionesCobros(TablaI, Ruta, RutaComentarios, True)
    End Function

    ''' <summary>
    ''' Por devolución (factura en la primera columna, vencimiento en la quinta): el cliente (su
    ''' cuenta de devoluciones, o la suya) al debe y SubDevoluciones al haber, por el vencimiento más
    ''' el gasto de la devolución.
    ''' </summary>
    Private Function ContabilizarDevolucionesCobros(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String, ByVal A3 As Boolean) As String
        Dim Apuntes As New List(Of ApunteContable)
        Dim Marcados As New List(Of Object())
        Try
            Dim Cfg As DataRow = FilaConfiguracion("SELECT * FROM Subcuentas")
            For Each Elemento As ListViewItem In TablaI.Items
                If Not Elemento.Checked Then Continue For
                Dim NFactura As String = Elemento.Text
                For Each Dev As DataRow In ConsultaSQLParametros("SELECT DevolucionesVencimientos.*, VencimientosFacturas.Total, Clientes.Nombre AS NombreCliente, Clientes.CodContable, Clientes.CodContableDev FROM DevolucionesVencimientos INNER JOIN VencimientosFacturas ON DevolucionesVencimientos.NFactura = VencimientosFacturas.NFactura AND DevolucionesVencimientos.NVto = VencimientosFacturas.Numero INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente WHERE DevolucionesVencimientos.NFactura=@p0 AND DevolucionesVencimientos.NVto=@p1 AND isnull(DevolucionesVencimientos.Contabilizado,0)=0", NFactura, Elemento.SubItems(4).Text).Rows
                    Dim Cliente As String = ExtraeCampo(Dev("NombreCliente"), "")
                    Dim CuentaCliente As String = ExtraeCampo(Dev("CodContableDev"), "")
                    If CuentaCliente = "" Then CuentaCliente = ExigirSubcuenta(Dev("CodContable"), "el cliente " & Cliente)
                    Dim CuentaBanco As String = ExigirSubcuenta(Cfg("SubDevoluciones"), "las devoluciones")
                    Dim Importe As Double = ExtraeCampo(Dev("Total"), 0) + ExtraeCampo(Dev("Gasto"), 0)
                    Dim Asiento As Integer = SiguienteAsiento(Apuntes)
                    Dim Fecha As Date = ExtraeCampo(Dev("FechaDevolucion"), Now)
                    Dim Concepto As String = ConceptoContable(Cfg("ComDevoluciones"), NFactura, Cliente)
                    AñadirApunte(Apuntes, Asiento, Fecha, CuentaCliente, Importe, Concepto, NFactura, CuentaBanco)
                    AñadirApunte(Apuntes, Asiento, Fecha, CuentaBanco, -Importe, Concepto, NFactura, CuentaCliente)
                Next
                Marcados.Add(New Object() {NFactura, Elemento.SubItems(4).Text})
            Next

            EscribirApuntes(Apuntes, Ruta, RutaComentarios, A3)
            For Each Claves As Object() In Marcados
                EjecutaSQLParametros("UPDATE DevolucionesVencimientos SET Contabilizado=1 WHERE NFactura=@p0 AND NVto=@p1", Claves)
            Next
        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function
#End Region

#Region "Facturas de proveedor y pagos"
    Public Function ContabilizarFacturasProveedor(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String, ByVal NumeroFactura As Integer, ByVal TipoFecha As Integer, ByVal FechaManual As Date) As String
        Return ContabilizarRecibidas(TablaI, Ruta, RutaComentarios, NumeroFactura, TipoFecha, FechaManual, False)
    End Function

    Public Function ContabilizarFacturasProveedorA3(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String, ByVal NumeroFactura As Integer, ByVal TipoFecha As Integer, ByVal FechaManual As Date) As String
        Return ContabilizarRecibidas(TablaI, Ruta, RutaComentarios, NumeroFactura, TipoFecha, FechaManual, True)
    End Function

    ''' <summary>
    ''' Por factura de proveedor: el gasto (el tipo de gasto de cada línea con gasto por línea, si
    ''' no el del proveedor, y si no la subcuenta de compras) al debe, los suplidos (Gastos) a
    ''' SuplidoCompras, el IVA soportado de cada tipo al debe, la retención al haber y el proveedor
    ''' al haber por el total. NumeroFactura 0 usa el número del programa y 1 el número contable;
    ''' TipoFecha 0 la fecha de contabilización, 1 la de la factura y 2 FechaManual.
    ''' </summary>
    Private Function ContabilizarRecibidas(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String, ByVal NumeroFactura As Integer, ByVal TipoFecha As Integer, ByVal FechaManual As Date, ByVal A3 As Boolean) As String
        Dim Apuntes As New List(Of ApunteContable)
        Dim Marcadas As New List(Of String)
        Try
            Dim Cfg As DataRow = FilaConfiguracion("SELECT * FROM Subcuentas")
            For Each Elemento As ListViewItem In TablaI.Items
                If Not Elemento.Checked Then Continue For
                Dim Fac As DataRow = FilaConfiguracion("SELECT FacturasProveedor.*, Proveedores.Nombre AS NombreProveedor, Proveedores.CodContable, Proveedores.NGasto AS GastoProveedor FROM FacturasProveedor INNER JOIN Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor WHERE FacturasProveedor.NFactura=@p0", Elemento.Text)
                If IsDBNull(Fac("NFactura")) Then Continue For
                Dim Proveedor As String = ExtraeCampo(Fac("NombreProveedor"), "")
                Dim CuentaProveedor As String = ExigirSubcuenta(Fac("CodContable"), "el proveedor " & Proveedor)
                Dim NFactura As String = IIf(NumeroFactura = 1, ExtraeCampo(Fac("NumCont"), ""), Elemento.Text)
                Dim Fecha As Date
                Select Case TipoFecha
                    Case 0 : Fecha = ExtraeCampo(Fac("Fecha"), Now)
                    Case 1 : Fecha = ExtraeCampo(Fac("FechaFactura"), ExtraeCampo(Fac("Fecha"), Now))
                    Case Else : Fecha = FechaManual.Date
                End Select
                Dim Asiento As Integer = SiguienteAsiento(Apuntes)
                Dim Total As Double = ExtraeCampo(Fac("Total"), 0)
                Dim Retenido As Double = ExtraeCampo(Fac("ImporteRetencion"), 0)
                Dim Suplidos As Double = ExtraeCampo(Fac("Gastos"), 0)
                Dim Gasto As Double = Total + Retenido

                AñadirApunte(Apuntes, Asiento, Fecha, CuentaProveedor, -Total, ConceptoContable(Cfg("ComProGastos"), NFactura, Proveedor), NFactura)

                Dim Impuestos As New List(Of ApunteContable)
                For Each Iva As DataRow In ConsultaSQLParametros("SELECT IvaFacturaProveedor.*, TiposIVA.SubCuentaIVASoportado, TiposIVA.SubcuentaRecargo, TiposIVA.ComentarioSop, TiposIVA.Valor, TiposIVA.ValorRecargo FROM IvaFacturaProveedor LEFT OUTER JOIN TiposIVA ON IvaFacturaProveedor.TipoIva = TiposIVA.NIVA WHERE IvaFacturaProveedor.NFactura=@p0", Elemento.Text).Rows
                    Dim Concepto As String = ConceptoContable(Iva("ComentarioSop"), NFactura, Proveedor)
                    Dim Cuota As Double = ExtraeCampo(Iva("CuotaIva"), 0)
                    Dim CuotaRecargo As Double = ExtraeCampo(Iva("CuotaRecargo"), 0)
                    If Cuota <> 0 Then AñadirApunte(Impuestos, Asiento, Fecha, ExigirSubcuenta(Iva("SubCuentaIVASoportado"), "el tipo de IVA " & ExtraeCampo(Iva("TipoIva"), "")), Cuota, Concepto, NFactura, CuentaProveedor, ExtraeCampo(Iva("BaseImponible"), 0), ExtraeCampo(Iva("Valor"), 0), IIf(CuotaRecargo = 0, 0, ExtraeCampo(Iva("ValorRecargo"), 0)))
                    If CuotaRecargo <> 0 Then AñadirApunte(Impuestos, Asiento, Fecha, ExigirSubcuenta(Iva("SubcuentaRecargo"), "el recargo del tipo de IVA " & ExtraeCampo(Iva("TipoIva"), "")), CuotaRecargo, Concepto, NFactura, CuentaProveedor)
                    Gasto = Gasto - Cuota - CuotaRecargo
                Next

                ' Suplidos, a su subcuenta si la hay
                Dim TipoGasto As DataRow = FilaConfiguracion("SELECT * FROM TiposGastos WHERE Codigo=@p0", ExtraeCampo(Fac("GastoProveedor"), ""))
                If Suplidos <> 0 And ExtraeCampo(Cfg("SuplidoCompras"), "") <> "" Then
                    AñadirApunte(Apuntes, Asiento, Fecha, ExtraeCampo(Cfg("SuplidoCompras"), ""), Suplidos, ConceptoContable(TipoGasto("ComentarioSuplido"), NFactura, Proveedor), NFactura, CuentaProveedor)
                    Gasto = Gasto - Suplidos
                End If

                ' Gasto, por tipo de gasto
                Dim Lineas As New DataTable
                If ExtraeCampo(Fac("GastoXLinea"), False) Then Lineas = ConsultaSQLParametros("SELECT NGasto, SUM(Importe) AS Importe FROM DetalleFacturaProveedor WHERE NFactura=@p0 GROUP BY NGasto", Elemento.Text)
                Dim Suma As Double = 0
                For Each Linea As DataRow In Lineas.Rows
                    Suma = Suma + ExtraeCampo(Linea("Importe"), 0)
                Next
                If Suma = 0 Then
                    Lineas = New DataTable
                    Lineas.Columns.Add("NGasto") : Lineas.Columns.Add("Importe", GetType(Double))
                    Lineas.Rows.Add(ExtraeCampo(Fac("GastoProveedor"), ""), 1) : Suma = 1
                End If
                Dim Resto As Double = Gasto
                For i As Integer = 0 To Lineas.Rows.Count - 1
                    Dim Parte As Double = Math.Round(Gasto * ExtraeCampo(Lineas.Rows(i)("Importe"), 0) / Suma, 2)
                    If i = Lineas.Rows.Count - 1 Then Parte = Resto
                    Resto = Resto - Parte
                    TipoGasto = FilaConfiguracion("SELECT * FROM TiposGastos WHERE Codigo=@p0", ExtraeCampo(Lineas.Rows(i)("NGasto"), ""))
                    Dim Cuenta As String = ExtraeCampo(TipoGasto("Subcuenta"), "")
                    If Cuenta = "" Then Cuenta = ExigirSubcuenta(Cfg("Compras"), "el gasto de la factura " & NFactura)
                    AñadirApunte(Apuntes, Asiento, Fecha, Cuenta, Parte, ConceptoContable(TipoGasto("Comentario"), NFactura, Proveedor), NFactura, CuentaProveedor)
                Next
                Apuntes.AddRange(Impuestos)

                If Retenido <> 0 Then
                    Dim Retencion As DataRow = FilaConfiguracion("SELECT * FROM TiposRetencion WHERE NRetencion=@p0", ExtraeCampo(Fac("NRetencion"), ""))
                    AñadirApunte(Apuntes, Asiento, Fecha, ExigirSubcuenta(Retencion("SubcuentaSoportado"), "la retención de la factura " & NFactura), -Retenido, ConceptoContable(Retencion("ComentarioRecib"), NFactura, Proveedor), NFactura, CuentaProveedor)
                End If
                Marcadas.Add(Elemento.Text)
            Next

            EscribirApuntes(Apuntes, Ruta, RutaComentarios, A3)
            For Each NFactura As String In Marcadas
                EjecutaSQLParametros("UPDATE FacturasProveedor SET Contabilizada=1 WHERE NFactura=@p0", NFactura)
            Next
        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function

    Public Function ContabilizarPagosFacturas(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String, ByVal NumeroFactura As Integer) As String
        Return ContabilizarPagosProveedor(TablaI, Ruta, RutaComentarios, NumeroFactura, False)
    End Function

    Public Function ContabilizarPagosFacturasA3(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String, ByVal NumeroFactura As Integer) As String
        Return ContabilizarPagosProveedor(TablaI, Ruta, RutaComentarios, NumeroFactura, True)
    End Function

    ''' <summary>
    ''' Por vencimiento pagado (factura en la primera columna, número en la quinta): el proveedor al
    ''' debe y SubPagoContado al haber.
    ''' </summary>
    Private Function ContabilizarPagosProveedor(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String, ByVal NumeroFactura As Integer, ByVal A3 As Boolean) As String
        Dim Apuntes As New List(Of ApunteContable)
        Dim Marcados As New List(Of Object())
        Try
            Dim Cfg As DataRow = FilaConfiguracion("SELECT * FROM Subcuentas")
            For Each Elemento As ListViewItem In TablaI.Items
                If Not Elemento.Checked Then Continue For
                Dim Vto As DataRow = FilaConfiguracion("SELECT VencimientosFacturasProveedor.*, FacturasProveedor.NumCont, Proveedores.Nombre AS NombreProveedor, Proveedores.CodContable FROM VencimientosFacturasProveedor INNER JOIN FacturasProveedor ON VencimientosFacturasProveedor.NFactura = FacturasProveedor.NFactura INNER JOIN Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor WHERE VencimientosFacturasProveedor.NFactura=@p0 AND VencimientosFacturasProveedor.Numero=@p1", Elemento.Text, Elemento.SubItems(4).Text)
                If IsDBNull(Vto("NFactura")) Then Continue For
                Dim Proveedor As String = ExtraeCampo(Vto("NombreProveedor"), "")
                Dim CuentaProveedor As String = ExigirSubcuenta(Vto("CodContable"), "el proveedor " & Proveedor)
                Dim CuentaPago As String = ExigirSubcuenta(Cfg("SubPagoContado"), "los pagos")
                Dim NFactura As String = IIf(NumeroFactura = 1, ExtraeCampo(Vto("NumCont"), ""), Elemento.Text)
                Dim Asiento As Integer = SiguienteAsiento(Apuntes)
                Dim Fecha As Date = ExtraeCampo(Vto("FechaCobro"), ExtraeCampo(Vto("Fecha"), Now))
                AñadirApunte(Apuntes, Asiento, Fecha, CuentaProveedor, ExtraeCampo(Vto("Total"), 0), ConceptoContable(Cfg("ComProPagos"), NFactura, Proveedor, Vto), NFactura, CuentaPago)
                AñadirApunte(Apuntes, Asiento, Fecha, CuentaPago, -ExtraeCampo(Vto("Total"), 0), ConceptoContable(Cfg("ComPago"), NFactura, Proveedor, Vto), NFactura, CuentaProveedor)
                Marcados.Add(New Object() {Elemento.Text, Elemento.SubItems(4).Text})
            Next

            EscribirApuntes(Apuntes, Ruta, RutaComentarios, A3)
            For Each Claves As Object() In Marcados
                EjecutaSQLParametros("UPDATE VencimientosFacturasProveedor SET Contabilizado=1 WHERE NFactura=@p0 AND Numero=@p1", Claves)
            Next
        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Fichero de subcuentas de los proveedores de las facturas marcadas (número en la primera
    ''' columna), con el formato de GenerarSubcuentas.
    ''' </summary>
    Public Function GenerarSubcuentas2(ByVal TablaI As ListView, ByVal Ruta As String) As String
        Dim f As New StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        For Each Elemento As ListViewItem In TablaI.Items
            If Not Elemento.Checked Then Continue For
            Dim Pro As DataRow = FilaConfiguracion("SELECT Proveedores.* FROM FacturasProveedor INNER JOIN Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor WHERE FacturasProveedor.NFactura=@p0", Elemento.Text)
            If Not IsDBNull(Pro("NProveedor")) Then
                f.WriteLine(CampoFijo(ExtraeCampo(Pro("CodContable"), ""), 12) & CampoFijo(QuitarAcentos(ExtraeCampo(Pro("Nombre"), "")), 40) & CampoFijo(ExtraeCampo(Pro("CIF"), ""), 15) & _
                            CampoFijo(ExtraeCampo(Pro("Direccion"), ""), 35) & CampoFijo(QuitarAcentos(ExtraeCampo(Pro("Poblacion"), "")), 25) & _
                            CampoFijo(ExtraeCampo(Pro("Provincia"), ""), 20) & CampoFijo(ExtraeCampo(Pro("CPostal"), ""), 5) & "F     FF ")
            End If
        Next
        f.Close()
        Return ""
    End Function
#End Region

#Region "TPV: tickets y cierres de caja"
    ''' <summary>
    ''' Por ticket (número en la segunda columna): la caja (SubTicketE en efectivo, SubTicketT con
    ''' tarjeta) al debe, las ventas del TPV (NCuentaVentasTPV) y el IVA de cada tipo de sus líneas
    ''' al haber; una devolución (D...), al revés. Con IncluirPartidaClienteTPV el ticket se carga
    ''' al cliente (su código contable o SubClienteTPV) y el cobro pasa del cliente a la caja.
    ''' </summary>
    Public Function ContabilizarTickets(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String) As String
        Dim Apuntes As New List(Of ApunteContable)
        Dim Marcados As New List(Of String)
        Try
            Dim Cfg As DataRow = FilaConfiguracion("SELECT * FROM Subcuentas")
            Dim CuentaVentas As DataRow = FilaConfiguracion("SELECT * FROM SubcuentasVentas WHERE Codigo=@p0", ExtraeCampo(Cfg("NCuentaVentasTPV"), 0).ToString)
            For Each Elemento As ListViewItem In TablaI.Items
                If Not Elemento.Checked Then Continue For
                Dim NTicket As String = Elemento.SubItems(1).Text
                Dim Tic As DataRow = FilaConfiguracion("SELECT CabTicket.*, Clientes.Nombre AS NombreCliente, Clientes.CodContable FROM CabTicket LEFT OUTER JOIN Clientes ON CabTicket.Cliente = Clientes.NCliente WHERE CabTicket.NTicket=@p0", NTicket)
                If IsDBNull(Tic("NTicket")) Then Continue For
                Dim Cliente As String = ExtraeCampo(Tic("NombreCliente"), "")
                Dim Tarjeta As String = ExtraeCampo(Tic("Tarjeta"), "")
                Dim CuentaCaja As String
                If ExtraeCampo(Tic("Pago"), 1) = 2 Or (Tarjeta <> "" And Tarjeta <> "0") Then
                    CuentaCaja = ExigirSubcuenta(Cfg("SubTicketT"), "los tickets pagados con tarjeta")
                Else
                    CuentaCaja = ExigirSubcuenta(Cfg("SubTicketE"), "los tickets pagados en efectivo")
                End If
                Dim Cuenta As String = CuentaCaja
                If ExtraeCampo(Cfg("IncluirPartidaClienteTPV"), False) Then
                    Cuenta = ExtraeCampo(Tic("CodContable"), "")
                    If Cuenta = "" Then Cuenta = ExigirSubcuenta(Cfg("SubClienteTPV"), "el cliente del TPV")
                End If
                Dim Asiento As Integer = SiguienteAsiento(Apuntes)
                Dim Fecha As Date = ExtraeCampo(Tic("Fecha_Hora"), Now)
                Dim Total As Double = ExtraeCampo(Tic("Total"), 0)
                Dim Ventas As Double = Total
                Dim Impuestos As New List(Of ApunteContable)
                ' Una devolución lleva el total en negativo y el IVA de sus líneas en positivo
                ' (frmDevolucion): su IVA se resta, como en frmCierre.
                Dim Signo As Integer = IIf(Left(NTicket, 1) = "D", -1, 1)
                For Each Iva As DataRow In ConsultaSQLParametros("SELECT ValorIva, SUM(BaseImp) AS Base, SUM(CuotaIva) AS Cuota FROM Tickets WHERE NTicket=@p0 GROUP BY ValorIva", NTicket).Rows
                    Dim Cuota As Double = Signo * Math.Round(ExtraeCampo(Iva("Cuota"), 0), 2)
                    If Cuota = 0 Then Continue For
                    Dim Tipo As DataRow = FilaConfiguracion("SELECT * FROM TiposIVA WHERE Valor=@p0", ExtraeCampo(Iva("ValorIva"), 0))
                    AñadirApunte(Impuestos, Asiento, Fecha, ExigirSubcuenta(Tipo("Subcuenta"), "el IVA del " & ExtraeCampo(Iva("ValorIva"), 0) & "%"), -Cuota, ConceptoContable(Tipo("Comentario"), NTicket, Cliente), NTicket, Cuenta, ExtraeCampo(Iva("Base"), 0), ExtraeCampo(Iva("ValorIva"), 0))
                    Ventas = Ventas - Cuota
                Next
                AñadirApunte(Apuntes, Asiento, Fecha, Cuenta, Total, ConceptoContable("Ticket &F &C", NTicket, Cliente), NTicket)
                AñadirApunte(Apuntes, Asiento, Fecha, ExigirSubcuenta(CuentaVentas("Subcuenta"), "las ventas del TPV"), -Ventas, ConceptoContable(CuentaVentas("Comentario"), NTicket, Cliente), NTicket, Cuenta)
                Apuntes.AddRange(Impuestos)
                If Cuenta <> CuentaCaja Then
                    AñadirApunte(Apuntes, Asiento, Fecha, CuentaCaja, Total, ConceptoContable("Cobro ticket &F &C", NTicket, Cliente), NTicket, Cuenta)
                    AñadirApunte(Apuntes, Asiento, Fecha, Cuenta, -Total, ConceptoContable("Cobro ticket &F &C", NTicket, Cliente), NTicket, CuentaCaja)
                End If
                Marcados.Add(NTicket)
            Next

            EscribirApuntes(Apuntes, Ruta, RutaComentarios, False)
            For Each NTicket As String In Marcados
                EjecutaSQLParametros("UPDATE CabTicket SET Contabilizado=1 WHERE NTicket=@p0", NTicket)
            Next
        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Por cierre de caja (movimiento en la segunda columna, importe en la octava): SubCierres al
    ''' debe y las ventas del TPV al haber, con el IVA del tipo TipoIva (NIVA con dos cifras) desglosado. Serie,
    ''' Cajon y Terminal son los filtros de la lista, que identifican el movimiento.
    ''' </summary>
    Public Function ContabilizarCierres(ByVal TablaI As ListView, ByVal Ruta As String, ByVal RutaComentarios As String, ByVal TipoIva As Integer, ByVal Serie As String, ByVal Cajon As String, ByVal Terminal As String) As String
        Dim Apuntes As New List(Of ApunteContable)
        Dim Marcados As New List(Of String)
        Try
            Dim Cfg As DataRow = FilaConfiguracion("SELECT * FROM Subcuentas")
            Dim CuentaVentas As DataRow = FilaConfiguracion("SELECT * FROM SubcuentasVentas WHERE Codigo=@p0", ExtraeCampo(Cfg("NCuentaVentasTPV"), 0).ToString)
            Dim Tipo As DataRow = FilaConfiguracion("SELECT * FROM TiposIVA WHERE NIVA=@p0", Format(TipoIva, "00"))
            Dim Valor As Double = ExtraeCampo(Tipo("Valor"), 0)
            For Each Elemento As ListViewItem In TablaI.Items
                If Not Elemento.Checked Then Continue For
                Dim Movimiento As String = Elemento.SubItems(1).Text
                Dim Total As Double = TextoNumerico(Elemento.SubItems(7).Text, 0)
                Dim Base As Double = Math.Round(Total / (1 + Valor / 100), 2)
                Dim Asiento As Integer = SiguienteAsiento(Apuntes)
                Dim Fecha As Date = CDate(Elemento.SubItems(2).Text)
                Dim CuentaCaja As String = ExigirSubcuenta(Cfg("SubCierres"), "los cierres de caja")
                AñadirApunte(Apuntes, Asiento, Fecha, CuentaCaja, Total, ConceptoContable("Cierre de caja &F", Movimiento, ""), Movimiento)
                AñadirApunte(Apuntes, Asiento, Fecha, ExigirSubcuenta(CuentaVentas("Subcuenta"), "las ventas del TPV"), -Base, ConceptoContable(CuentaVentas("Comentario"), Movimiento, ""), Movimiento, CuentaCaja)
                If Total <> Base Then AñadirApunte(Apuntes, Asiento, Fecha, ExigirSubcuenta(Tipo("Subcuenta"), "el IVA de los cierres"), Base - Total, ConceptoContable(Tipo("Comentario"), Movimiento, ""), Movimiento, CuentaCaja, Base, Valor)
                Marcados.Add(Movimiento)
            Next

            EscribirApuntes(Apuntes, Ruta, RutaComentarios, False)
            For Each Movimiento As String In Marcados
                EjecutaSQLParametros("UPDATE Movimientos SET Contabilizado=1 WHERE Ticket=@p0 AND Operacion=3 AND isnull(Caja,'T')=@p1 AND isnull(CodCajon,'01')=@p2 AND isnull(CodTerminal,'')=@p3", Movimiento, Serie, Cajon, Terminal)
            Next
        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function
#End Region

#Region "Apuntes y ficheros"
    ''' <summary>
    ''' Añade un apunte: un importe positivo va al debe y uno negativo al haber; uno a cero no se
    ''' apunta.
    ''' </summary>
    Private Sub AñadirApunte(ByVal Apuntes As List(Of ApunteContable), ByVal Asiento As Integer, ByVal Fecha As Date, ByVal Subcuenta As String, ByVal Importe As Double, ByVal Concepto As String, ByVal Documento As String, Optional ByVal Contrapartida As String = "", Optional ByVal Base As Double = 0, Optional ByVal IVA As Double = 0, Optional ByVal Recargo As Double = 0)
        Importe = Math.Round(Importe, 2)
        If Importe = 0 Then Exit Sub
        Dim Apunte As New ApunteContable
        Apunte.Asiento = Asiento
        Apunte.Fecha = Fecha
        Apunte.Subcuenta = Subcuenta
        Apunte.Contrapartida = Contrapartida
        If Importe > 0 Then Apunte.Debe = Importe Else Apunte.Haber = -Importe
        Apunte.Concepto = Concepto
        Apunte.Documento = Documento
        Apunte.Base = Base
        Apunte.IVA = IVA
        Apunte.Recargo = Recargo
        Apuntes.Add(Apunte)
    End Sub

    Private Function SiguienteAsiento(ByVal Apuntes As List(Of ApunteContable)) As Integer
        If Apuntes.Count = 0 Then Return 1
        Return Apuntes(Apuntes.Count - 1).Asiento + 1
    End Function

    ''' <summary>
    ''' Escribe los apuntes en el diario de texto y su fichero de comentarios, o en el fichero de
    ''' A3, con los formatos de la cabecera de este fichero.
    ''' </summary>
    Private Sub EscribirApuntes(ByVal Apuntes As List(Of ApunteContable), ByVal Ruta As String, ByVal RutaComentarios As String, ByVal A3 As Boolean)
        Dim Empresa As String = RellenaCar(Left(ExtraeCampo(FilaConfiguracion("SELECT * FROM ConfigContabilidad")("IdEmpresaA3"), ""), 5), 5, "0")
        Dim f As New StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        Dim c As StreamWriter = Nothing
        Try
            If Not A3 Then c = New StreamWriter(RutaComentarios, False, System.Text.Encoding.ASCII, 10000)
            For i As Integer = 0 To Apuntes.Count - 1
                Dim Apunte As ApunteContable = Apuntes(i)
                Dim Concepto As String = QuitarAcentos(Apunte.Concepto)
                If A3 Then
                    Dim Posicion As String = "M"
                    If i = Apuntes.Count - 1 OrElse Apuntes(i + 1).Asiento <> Apunte.Asiento Then Posicion = "U"
                    If i = 0 OrElse Apuntes(i - 1).Asiento <> Apunte.Asiento Then Posicion = "I"
                    f.WriteLine(RellenaCar2("5" & Empresa & Format(Apunte.Fecha, "yyyyMMdd") & "0" & CampoFijo(Apunte.Subcuenta, 12) & IIf(Apunte.Debe <> 0, "D", "H") & _
                                CampoFijo(Right(Apunte.Documento, 10), 10) & Posicion & CampoFijo(Concepto, 30) & RellenaCar(ImporteContable(Apunte.Debe + Apunte.Haber), 14, "0"), 254, " "))
                Else
                    f.WriteLine(RellenaCar(CStr(Apunte.Asiento), 6, " ") & Format(Apunte.Fecha, "yyyyMMdd") & CampoFijo(Apunte.Subcuenta, 12) & CampoFijo(Apunte.Contrapartida, 12) & _
                                RellenaCar(ImporteContable(Apunte.Debe), 16, " ") & CampoFijo(Concepto, 25) & RellenaCar(ImporteContable(Apunte.Haber), 16, " ") & _
                                CampoFijo(Right(Apunte.Documento, 8), 8) & RellenaCar(ImporteContable(Apunte.Base), 16, " ") & RellenaCar(ImporteContable(Apunte.IVA), 5, " ") & _
                                RellenaCar(ImporteContable(Apunte.Recargo), 5, " ") & CampoFijo(Right(Apunte.Documento, 10), 10))
                    c.WriteLine(RellenaCar(CStr(Apunte.Asiento), 6, " ") & CampoFijo(Apunte.Subcuenta, 12) & Concepto)
                End If
            Next
        Finally
            f.Close()
            If c IsNot Nothing Then c.Close()
        End Try
    End Sub

    ' Importe con dos decimales y punto: 1210.5 da "1210.50".
    Private Function ImporteContable(ByVal Importe As Double) As String
        Return Replace(Format(Importe, "0.00"), ",", ".")
    End Function

    ' Texto cortado o rellenado con blancos a la derecha hasta Ancho.
    Private Function CampoFijo(ByVal Texto As String, ByVal Ancho As Integer) As String
        Return RellenaCar2(Left("" & Texto, Ancho), Ancho, " ")
    End Function

    ''' <summary>
    ''' El concepto de la plantilla dada (o "Fra.&amp;F &amp;C" si está vacía) con las marcas que
    ''' explica dlgConfigContabilidad2: &amp;F y &amp;FP el número de factura, &amp;C y &amp;P el
    ''' nombre del cliente o proveedor, &amp;TC el tipo de cobro y &amp;R el número de remesa.
    ''' </summary>
    Private Function ConceptoContable(ByVal Plantilla As Object, ByVal NFactura As String, ByVal Nombre As String, Optional ByVal Vencimiento As DataRow = Nothing) As String
        Dim Texto As String = ExtraeCampo(Plantilla, "")
        If Texto = "" Then Texto = "Fra.&F &C"
        Texto = Replace(Replace(Replace(Replace(Texto, "&FP", NFactura), "&F", NFactura), "&C", Nombre), "&P", Nombre)
        If Vencimiento IsNot Nothing Then
            Texto = Replace(Texto, "&TC", Choose(ExtraeCampo(Vencimiento("Clase"), 3) + 1, "Talón", "Pagaré", "Remesa", "Contado", "Transferencia", "Tarjeta"))
            If Vencimiento.Table.Columns.Contains("NRemesa") Then Texto = Replace(Texto, "&R", ExtraeCampo(Vencimiento("NRemesa"), ""))
        End If
        Return Trim(Texto)
    End Function

    ' La subcuenta, o un error que dice de quién falta.
    Private Function ExigirSubcuenta(ByVal Subcuenta As Object, ByVal DeQuien As String) As String
        Dim Cuenta As String = ExtraeCampo(Subcuenta, "")
        If Cuenta = "" Then Throw New Exception("No hay subcuenta contable para " & DeQuien & ". Revise la configuración de contabilidad.")
        Return Cuenta
    End Function

    ''' <summary>
    ''' Primera fila de la consulta, o una fila vacía (todos sus campos nulos) si no hay ninguna.
    ''' </summary>
    Private Function FilaConfiguracion(ByVal Sql As String, ByVal ParamArray Valores() As Object) As DataRow
        Dim Tabla As DataTable = ConsultaSQLParametros(Sql, Valores)
        If Tabla.Rows.Count > 0 Then Return Tabla.Rows(0)
        Return Tabla.NewRow
    End Function
#End Region

End Module
