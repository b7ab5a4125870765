''' <summary>
''' Module-level fields hold the signed-in user and operator, permission flags and defaults that
''' other code reads. The routines run SQL through ConsultaSQL and read the first row with
''' ExtraeCampo. Lookups turn VAT, expense and withholding names into codes and back. Pricing
''' routines find a customer's price and discount for a material or labour line from the
''' DescuentosClientes tables, and ComprobarRiesgoMaximo sums what a customer still owes. Two
''' routines write fixed-width ASCII customer account files for checked invoices or tickets, and
''' ImprimirAlbaranMatricial prints a delivery note as raw text pages.
''' </summary>
Module Module1
    ''' <summary>
    ''' Nothing in this module assigns these flags and identifiers, so they keep False or Nothing
    ''' until other code sets them.
    ''' </summary>
    Public VerTodosOperariosCuadranteHoras As Boolean
    Public PermisoAgregarArticulosBaselec As Boolean
    Public PermisoActualizarPrecios As Boolean
    Public NOperarioActual As String
    Public NUsuarioActual As String
    Public OperarioActual As String
    ''' <summary>
    ''' VB string literals have no escape sequences, so each "\\" here stays two backslash
    ''' characters in the stored path.
    ''' </summary>
    Public Const RutaRegistro As String = "SOFTWARE\\Quavoria Technology\\GestServicios\\"

    ''' <summary>
    ''' Declared without a size, Suplementos stays Nothing until some code ReDims it, so any
    ''' indexing has to come after that.
    ''' </summary>
    Public Suplementos() As EstructuraCondiciones
    ''' <summary>
    ''' One condition line: a type text, a quantity and a price, tied to an operator number and an
    ''' order number, all kept as plain fields.
    ''' </summary>
    Public Structure EstructuraCondiciones
        Dim Tipo As String
        Dim Cantidad As Double
        Dim Precio As Double
        Dim NOperario As String
        Dim NOrden As String
    End Structure

    Public IvaXLineaVentasDef As Boolean
    Public IvaXLineaComprasDef As Boolean
    Public GastoXLineaDef As Boolean

    ''' <summary>
    ''' Filled by ImprimirAlbaranMatricial with the material and labour lines of the note being
    ''' printed. As module fields they keep the last printed note's lines after the call returns.
    ''' </summary>
    Dim DatosAlbaran As DataSet
    Dim DatosAlbaran2 As DataSet

    Public HorasAlbaranes As Boolean
    Public NumsSerieConcepto As Boolean
    Public NumsSerieConceptoAlbaran As Boolean
    Public NumsSerieConceptoAlbaranEntrada As Boolean
    Public NumsSerieConceptoFacturaEntrada As Boolean
    Public NumsSerieConceptoTicket As Boolean
    ''' <summary>
    ''' Both start as True. ImprimirAlbaranMatricial does not read them; it chooses between sale and
    ''' net price from the note's own ValoradoPVP column.
    ''' </summary>
    Public ValoracionAlbaranNeto As Boolean = True
    Public ValoracionAlbaranVenta As Boolean = True
    Public BDAplicacion As String = "GestServicios"

    ''' <summary>
    ''' Finds a VAT type by its display name and returns its NIVA code, or "" when no row has that
    ''' name. Doubling each ' keeps a name that contains an apostrophe inside the SQL string
    ''' literal. ExtraeNombreIVA is the reverse lookup.
    ''' </summary>
    Function ExtraeCodigoIVA(ByVal Nombre As String) As String
        Dim Rs As DataSet

        ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & Replace(Nombre, "'", "''") & "'", Rs)

        ' If several TiposIVA rows share the name, the first row the query returns decides the
        ' code.
        If Rs.Tables(0).Rows.Count > 0 Then
            ExtraeCodigoIVA = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NIVA"), "")
        Else
            ExtraeCodigoIVA = ""
        End If
    End Function

    ''' <summary>
    ''' Returns the rate as text because the function is typed String. A found Valor of 21 comes
    ''' back as "21", and an unknown name turns the numeric 0 into "0", not "".
    ''' </summary>
    Function ExtraeValorIVA(ByVal Nombre As String) As String
        Dim Rs As DataSet

        ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Nombre='" & Replace(Nombre, "'", "''") & "'", Rs)

        If Rs.Tables(0).Rows.Count > 0 Then
            ExtraeValorIVA = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Valor"), 0)
        Else
            ExtraeValorIVA = 0
        End If
    End Function

    ''' <summary>
    ''' Same pattern as ExtraeCodigoIVA, over TiposGastos: name in, Codigo out, "" when the name is
    ''' unknown.
    ''' </summary>
    Function ExtraeCodigoGasto(ByVal Nombre As String) As String
        Dim Rs As DataSet

        ConsultaSQL("SELECT * FROM TiposGastos WHERE Nombre='" & Replace(Nombre, "'", "''") & "'", Rs)

        If Rs.Tables(0).Rows.Count > 0 Then
            ExtraeCodigoGasto = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Codigo"), "")
        Else
            ExtraeCodigoGasto = ""
        End If
    End Function

    ''' <summary>
    ''' The parameter holds an NIVA code despite its name. A miss returns the "&lt;NINGUNO&gt;"
    ''' placeholder instead of "", so passing the result back to ExtraeCodigoIVA gives "" unless
    ''' TiposIVA has a row with that name.
    ''' </summary>
    Function ExtraeNombreIVA(ByVal Nombre As String) As String
        Dim Rs As DataSet

        ConsultaSQL("SELECT * FROM TiposIVA WHERE NIVA='" & Replace(Nombre, "'", "''") & "'", Rs)

        If Rs.Tables(0).Rows.Count > 0 Then
            ExtraeNombreIVA = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Nombre"), "")
        Else
            ExtraeNombreIVA = "<NINGUNO>"
        End If
    End Function

    ''' <summary>
    ''' Reverse of ExtraeCodigoGasto: code in, name out, "&lt;NINGUNO&gt;" when no TiposGastos row
    ''' has that Codigo.
    ''' </summary>
    Function ExtraeNombreGasto(ByVal Nombre As String) As String
        Dim Rs As DataSet

        ConsultaSQL("SELECT * FROM TiposGastos WHERE Codigo='" & Replace(Nombre, "'", "''") & "'", Rs)

        If Rs.Tables(0).Rows.Count > 0 Then
            ExtraeNombreGasto = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Nombre"), "")
        Else
            ExtraeNombreGasto = "<NINGUNO>"
        End If
    End Function

    ''' <summary>
    ''' Withholding counterpart of ExtraeCodigoIVA: TiposRetencion name in, NRetencion out, "" on a
    ''' miss.
    ''' </summary>
    Function ExtraeCodigoRetencion(ByVal Nombre As String) As String
        Dim Rs As DataSet

        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(Nombre, "'", "''") & "'", Rs)

        If Rs.Tables(0).Rows.Count > 0 Then
            ExtraeCodigoRetencion = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NRetencion"), "")
        Else
            ExtraeCodigoRetencion = ""
        End If
    End Function

    ''' <summary>
    ''' Reverse of ExtraeCodigoRetencion: NRetencion in, name out, "&lt;NINGUNO&gt;" on a miss.
    ''' </summary>
    Function ExtraeNombreRetencion(ByVal Nombre As String) As String
        Dim Rs As DataSet

        ConsultaSQL("SELECT * FROM TiposRetencion WHERE NRetencion='" & Replace(Nombre, "'", "''") & "'", Rs)

        If Rs.Tables(0).Rows.Count > 0 Then
            ExtraeNombreRetencion = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Nombre"), "")
        Else
            ExtraeNombreRetencion = "<NINGUNO>"
        End If
    End Function

    ''' <summary>
    ''' Writes one fixed-width customer record per account code for the customer of each checked
    ''' invoice in TablaI. It writes up to three lines per invoice: the main account, the bank
    ''' account and the CodContableDev account. Two checked invoices of the same customer write that
    ''' customer's lines twice.
    ''' </summary>
    Function GenerarSubcuentas(ByVal TablaI As ListView, ByVal Ruta As String) As String
        Dim Executer As Process
        Dim Argumentos As String, f As System.IO.StreamWriter
        Dim i As Integer, Rs As DataSet, Dato As Boolean, CodContable As String, Direccion As String, Provincia As String
        Dim CP As String, Cliente As String
        Dim CCC As String, CuentaNormaBancaria As String
        Dim CodContableDev As String, NFactura As String, NIF As String, Nombre As String, Poblacion As String

        ' False for the append argument means an existing file at Ruta is overwritten. ASCII
        ' encoding fixes one byte per character, which the fixed columns below depend on.
        f = New System.IO.StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)

        ' Only checked items count. An empty list, or one with nothing checked, leaves an empty
        ' file at Ruta.
        For i = 0 To TablaI.Items.Count - 1
            Dato = TablaI.Items(i).Checked
            If Dato Then
                ' SubItems(0) is the item's own text, which must be the invoice number for the
                ' join below to find the customer.
                NFactura = TablaI.Items(i).SubItems(0).Text
                ConsultaSQL("SELECT Clientes.* FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente WHERE Facturas.NFactura='" & Replace(NFactura, "'", "''") & "'", Rs)
                ' An invoice whose customer is not found in Clientes adds nothing to the file and
                ' raises no error.
                If Rs.Tables(0).Rows.Count > 0 Then
                    Cliente = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NCliente"), 0)
                    CodContable = ExtraeCampo(Rs.Tables(0).Rows(0).Item("CodContable"), "")
                    CuentaNormaBancaria = ExtraeCampo(Rs.Tables(0).Rows(0).Item("CuentaNormaBancaria"), "")
                    CodContableDev = ExtraeCampo(Rs.Tables(0).Rows(0).Item("CodContableDev"), "")

                    ' The file is written as ASCII, so any character outside ASCII comes out as
                    ' "?". Only Nombre and Poblacion pass through QuitarAcentos.
                    Nombre = QuitarAcentos(ExtraeCampo(Rs.Tables(0).Rows(0).Item("Nombre"), ""))
                    NIF = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NIF"), "")
                    Poblacion = QuitarAcentos(ExtraeCampo(Rs.Tables(0).Rows(0).Item("Poblacion"), ""))
                    Direccion = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Direccion"), "")
                    Provincia = ExtraeCampo(Rs.Tables(0).Rows(0).Item("provincia"), "")
                    CP = ExtraeCampo(Rs.Tables(0).Rows(0).Item("CPostal"), "")


                    ' Record layout: code 12, name 40, NIF 15, address 35, town 25, province 20,
                    ' postal code 5, then the 9-character tail "F     FF ", 161 characters in all.
                    ' Left cuts each text to its column width first, so a 50-character name keeps
                    ' its first 40 characters. The code and NIF columns are not cut by Left.
                    f.WriteLine(RellenaCar2(CodContable, 12, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Nombre, 40), 40, " ") & RellenaCar2(NIF, 15, " ") & _
                            RellenaCar2(Microsoft.VisualBasic.Left(Direccion, 35), 35, " ") & _
                            RellenaCar2(Microsoft.VisualBasic.Left(Poblacion, 25), 25, " ") & _
                                    RellenaCar2(Microsoft.VisualBasic.Left(Provincia, 20), 20, " ") & RellenaCar2(Microsoft.VisualBasic.Left(CP, 5), 5, " ") & "F     FF ")

                    ' The bank account, when present, gets its own record with the same customer
                    ' data, so it shows up as another account for the same customer.
                    If CuentaNormaBancaria <> "" Then
                        f.WriteLine(RellenaCar2(CuentaNormaBancaria, 12, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Nombre, 40), 40, " ") & RellenaCar2(NIF, 15, " ") & _
                            RellenaCar2(Microsoft.VisualBasic.Left(Direccion, 35), 35, " ") & _
                            RellenaCar2(Microsoft.VisualBasic.Left(Poblacion, 25), 25, " ") & _
                                    RellenaCar2(Microsoft.VisualBasic.Left(Provincia, 20), 20, " ") & RellenaCar2(Microsoft.VisualBasic.Left(CP, 5), 5, " ") & "F     FF ")
                    End If

                    ' CodContableDev gets a third record in the same layout. The ticket version
                    ' below has no such line.
                    If CodContableDev <> "" Then
                        f.WriteLine(RellenaCar2(CodContableDev, 12, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Nombre, 40), 40, " ") & RellenaCar2(NIF, 15, " ") & _
                            RellenaCar2(Microsoft.VisualBasic.Left(Direccion, 35), 35, " ") & _
                            RellenaCar2(Microsoft.VisualBasic.Left(Poblacion, 25), 25, " ") & _
                                    RellenaCar2(Microsoft.VisualBasic.Left(Provincia, 20), 20, " ") & RellenaCar2(Microsoft.VisualBasic.Left(CP, 5), 5, " ") & "F     FF ")
                    End If
                End If
            End If
        Next i

        f.Flush()
        f.Close()
    End Function


    ''' <summary>
    ''' Ticket version of GenerarSubcuentas. It uses the same 161-character layout and overwrites
    ''' Ruta the same way, but takes the ticket number from the second column and writes at most two
    ''' records per ticket.
    ''' </summary>
    Function GenerarSubcuentasT(ByVal TablaI As ListView, ByVal Ruta As String) As String
        Dim Executer As Process
        Dim Argumentos As String, f As System.IO.StreamWriter
        Dim i As Integer, Rs As DataSet, Dato As Boolean, CodContable As String, Direccion As String, Provincia As String
        Dim CP As String, NTicket As String, Cliente As String
        Dim CCC As String, CuentaNormaBancaria As String
        Dim NIF As String, Nombre As String, Poblacion As String

        f = New System.IO.StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)

        For i = 0 To TablaI.Items.Count - 1
            Dato = TablaI.Items(i).Checked
            If Dato Then
                ' SubItems(1) is the second column. The ticket list must keep the ticket number
                ' there, unlike the invoice list, which uses the item text.
                NTicket = TablaI.Items(i).SubItems(1).Text
                ' CabTicket links to the customer through its Cliente column rather than NCliente.
                ConsultaSQL("SELECT Clientes.* FROM CabTicket INNER JOIN Clientes ON CabTicket.Cliente = Clientes.NCliente WHERE CabTicket.NTicket='" & Replace(NTicket, "'", "''") & "'", Rs)
                If Rs.Tables(0).Rows.Count > 0 Then
                    Cliente = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NCliente"), 0)
                    CodContable = ExtraeCampo(Rs.Tables(0).Rows(0).Item("CodContable"), "")
                    CuentaNormaBancaria = ExtraeCampo(Rs.Tables(0).Rows(0).Item("CuentaNormaBancaria"), "")

                    Nombre = QuitarAcentos(ExtraeCampo(Rs.Tables(0).Rows(0).Item("Nombre"), ""))
                    NIF = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NIF"), "")
                    Poblacion = QuitarAcentos(ExtraeCampo(Rs.Tables(0).Rows(0).Item("Poblacion"), ""))
                    Direccion = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Direccion"), "")
                    Provincia = ExtraeCampo(Rs.Tables(0).Rows(0).Item("provincia"), "")
                    CP = ExtraeCampo(Rs.Tables(0).Rows(0).Item("CPostal"), "")


                    f.WriteLine(RellenaCar2(CodContable, 12, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Nombre, 40), 40, " ") & RellenaCar2(NIF, 15, " ") & _
                            RellenaCar2(Microsoft.VisualBasic.Left(Direccion, 35), 35, " ") & _
                            RellenaCar2(Microsoft.VisualBasic.Left(Poblacion, 25), 25, " ") & _
                                    RellenaCar2(Microsoft.VisualBasic.Left(Provincia, 20), 20, " ") & RellenaCar2(Microsoft.VisualBasic.Left(CP, 5), 5, " ") & "F     FF ")

                    ' Only the bank-account record follows. CodContableDev is not read for
                    ' tickets.
                    If CuentaNormaBancaria <> "" Then
                        f.WriteLine(RellenaCar2(CuentaNormaBancaria, 12, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Nombre, 40), 40, " ") & RellenaCar2(NIF, 15, " ") & _
                            RellenaCar2(Microsoft.VisualBasic.Left(Direccion, 35), 35, " ") & _
                            RellenaCar2(Microsoft.VisualBasic.Left(Poblacion, 25), 25, " ") & _
                                    RellenaCar2(Microsoft.VisualBasic.Left(Provincia, 20), 20, " ") & RellenaCar2(Microsoft.VisualBasic.Left(CP, 5), 5, " ") & "F     FF ")
                    End If
                End If
            End If
        Next i

        f.Flush()
        f.Close()
    End Function

    ''' <summary>
    ''' Customer exposure is the sum of three amounts. The first is the due dates of the customer's
    ''' invoices not yet collected (Cobrado '0' or NULL). The second is delivery notes not yet on any invoice, and the
    ''' third is orders not yet on any delivery note. A document leaves one total as it enters the
    ''' next, so it is counted once. For example, 500 + 200 + 100 gives 800.
    ''' </summary>
    Function ComprobarRiesgoMaximo(ByVal NCliente As String) As Double
        Dim Rs As DataSet, ImporteFacturas As Double, ImporteAlbaranes As Double, ImportePedidos As Double

        ' Sums per due date, so an invoice split into instalments counts only its unpaid ones. A
        ' NULL Cobrado counts as unpaid, the same as '0'.
        ConsultaSQL("SELECT SUM(VencimientosFacturas.Total) AS Suma FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura WHERE Facturas.NCliente = '" & Replace(NCliente, "'", "''") & "' AND (VencimientosFacturas.Cobrado='0' OR VencimientosFacturas.Cobrado IS NULL)", Rs)
        ' Rows.Count is used as a condition, so any nonzero count is True. A SUM with no matching
        ' rows still returns one row holding NULL, so this branch runs and ExtraeCampo is given 0
        ' as the fallback.
        If Rs.Tables(0).Rows.Count Then
            ImporteFacturas = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Suma"), 0)
        End If

        ' ISNULL(NFactura,'') treats a NULL and an empty invoice number alike, so both count as a
        ' delivery note not yet invoiced.
        ConsultaSQL("SELECT SUM(Total) AS Suma FROM Albaranes  WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND ISNULL(NFactura,'')=''", Rs)
        If Rs.Tables(0).Rows.Count Then
            ImporteAlbaranes = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Suma"), 0)
        End If

        ' The IS NOT NULL filter inside the subquery matters. In SQL, NOT IN against a list that
        ' contains a NULL matches no row, which would drop every order from the sum.
        ConsultaSQL("SELECT SUM(Total) AS Suma FROM Pedidos  WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND (NPedido NOT IN (SELECT NPedido FROM DetalleAlbaran WHERE NPedido IS NOT NULL))", Rs)
        If Rs.Tables(0).Rows.Count Then
            ImportePedidos = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Suma"), 0)
        End If

        Return ImporteFacturas + ImporteAlbaranes + ImportePedidos
    End Function

    ''' <summary>
    ''' Works out a customer's unit price for an article from DescuentosClientes. The first rule
    ''' whose Tipo and Codigo match the article wins. A Neto rule gives a fixed price, an Aumento
    ''' rule a percentage markup, and a Descuento rule leaves the sale price, whose discount
    ''' ExtraerDtoMaterial returns. With no matching rule the result is PVenta.
    ''' </summary>
    Function ExtraerPrecioMaterial(ByVal Referencia As String, ByVal PrecioVenta As String, ByVal PrecioNeto As String, ByVal NCliente As String) As Double
        Dim Rs As DataSet, NArticulo As String, Importe As Double, PVP As Double, FamiliaM As String, GrupoM As String, SubfamiliaM As String
        Dim NGrupo As String, NSubfamilia As String, NFamilia As String, PVenta As Double, Pneto As Double, RsClientes As DataSet
        Dim Reg As DataRow

        ' An empty string maps to 0. Otherwise the text is converted to Double on assignment, and
        ' text that is not numeric raises a conversion error.
        PVenta = IIf(PrecioVenta = "", 0, PrecioVenta)
        Pneto = IIf(PrecioNeto = "", 0, PrecioNeto)

        ' NArticulo, NGrupo, NSubfamilia and NFamilia are the keys the rules are matched against.
        ' An unknown reference leaves them all Nothing.
        ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(Referencia, "'", "''") & "'", Rs)
        If Rs.Tables(0).Rows.Count > 0 Then
            NFamilia = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NFamilia"), "")
            NSubfamilia = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NSubfamilia"), "")
            GrupoM = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NGrupo"), "")
            NArticulo = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NArticulo"), 0)
        End If

        ' Sorting by Tipo tries article rules ("0") first, then group ("1"), subfamily ("2") and
        ' family ("3"). An article rule therefore overrides a family rule for the same article.
        ConsultaSQL("SELECT * FROM DescuentosClientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "' ORDER BY Tipo", RsClientes)
        If RsClientes.Tables(0).Rows.Count > 0 Then
            For Each Reg In RsClientes.Tables(0).Rows
                ' Tipo "0" compares Codigo with the article number taken from Articulos, not with
                ' the Referencia text.
                If ExtraeCampo(Reg.Item("Tipo"), "") = "0" And ExtraeCampo(Reg.Item("Codigo"), "") = NArticulo Then
                    ' Only article-level rules can set a fixed Neto price. The group, subfamily
                    ' and family branches below never read Neto.
                    If Not IsDBNull(Reg.Item("Neto")) Then
                        Importe = ExtraeCampo(Reg.Item("Neto"), 0)
                        Exit For
                    ElseIf Not IsDBNull(Reg.Item("Aumento")) Then
                        ' PVP = 1 applies the markup to the sale price, anything else to the net
                        ' price. Example: PVenta 100 with Aumento 10 gives 110; Pneto 80 with the
                        ' same Aumento gives 88.
                        If ExtraeCampo(Reg.Item("PVP"), "") = 1 Then
                            Importe = PVenta + PVenta * ExtraeCampo(Reg.Item("Aumento"), 0) / 100
                        Else
                            Importe = Pneto + Pneto * ExtraeCampo(Reg.Item("Aumento"), 0) / 100
                        End If
                        Exit For
                    ElseIf Not IsDBNull(Reg.Item("Descuento")) Then
                        'Aunque no hay cliente online de momento
                        Importe = PVenta
                        ' A Descuento rule keeps the undiscounted sale price here. The percentage
                        ' comes from ExtraerDtoMaterial, which scans the same rows.
                        Exit For
                    End If
                ElseIf ExtraeCampo(Reg.Item("Tipo"), "") = "1" And ExtraeCampo(Reg.Item("Codigo"), "") = GrupoM Then
                    If Not IsDBNull(Reg.Item("Aumento")) Then
                        If ExtraeCampo(Reg.Item("PVP"), "") = 1 Then
                            Importe = PVenta + PVenta * ExtraeCampo(Reg.Item("Aumento"), 0) / 100
                        Else
                            Importe = Pneto + Pneto * ExtraeCampo(Reg.Item("Aumento"), 0) / 100
                        End If
                        Exit For
                    ElseIf Not IsDBNull(Reg.Item("Descuento")) Then
                        'Aunque no hay cliente online de momento
                        Importe = PVenta
                        Exit For
                    End If
                ElseIf ExtraeCampo(Reg.Item("Tipo"), "") = "2" And ExtraeCampo(Reg.Item("Codigo"), "") = NSubfamilia Then
                    If Not IsDBNull(Reg.Item("Aumento")) Then
                        If ExtraeCampo(Reg.Item("PVP"), "") = 1 Then
                            Importe = PVenta + PVenta * ExtraeCampo(Reg.Item("Aumento"), 0) / 100
                        Else
                            Importe = Pneto + Pneto * ExtraeCampo(Reg.Item("Aumento"), 0) / 100
                        End If
                        Exit For
                    ElseIf Not IsDBNull(Reg.Item("Descuento")) Then
                        'Aunque no hay cliente online de momento
                        Importe = PVenta
                        Exit For
                    End If
                ElseIf ExtraeCampo(Reg.Item("Tipo"), "") = "3" And ExtraeCampo(Reg.Item("Codigo"), "") = NFamilia Then
                    If Not IsDBNull(Reg.Item("Aumento")) Then
                        If ExtraeCampo(Reg.Item("PVP"), "") = 1 Then
                            Importe = PVenta + PVenta * ExtraeCampo(Reg.Item("Aumento"), 0) / 100
                        Else
                            Importe = Pneto + Pneto * ExtraeCampo(Reg.Item("Aumento"), 0) / 100
                        End If
                        Exit For
                    ElseIf Not IsDBNull(Reg.Item("Descuento")) Then
                        'Aunque no hay cliente online de momento
                        Importe = PVenta
                        Exit For
                    End If
                Else
                    ' A row that does not match sets PVenta and the scan goes on, so if no row
                    ' matches, the last such assignment leaves the plain sale price. A matching
                    ' row that stops the loop overwrites it.
                    Importe = PVenta
                End If
            Next
        Else
            ' A customer with no discount rows at all pays the sale price.
            Importe = PVenta
        End If

        Return Importe
    End Function
    ''' <summary>
    ''' Labour counterpart of ExtraerPrecioMaterial. Rules in DescuentosClientesManoObra match on
    ''' Codigo = Referencia directly, with no article lookup and no hierarchy. Without ORDER BY, the
    ''' first matching row in the order the database returns wins. Neto, Aumento and Descuento are
    ''' handled as at article level above.
    ''' </summary>
    Function ExtraerPrecioManoObra(ByVal Referencia As String, ByVal PrecioVenta As String, ByVal PrecioNeto As String, ByVal NCliente As String) As Double
        Dim Rs As DataSet, Importe As Double, PVenta As Double, Pneto As Double, RsClientes As DataSet, Reg As DataRow

        PVenta = IIf(PrecioVenta = "", 0, PrecioVenta)
        Pneto = IIf(PrecioNeto = "", 0, PrecioNeto)

        ConsultaSQL("SELECT * FROM DescuentosClientesManoObra WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", RsClientes)
        If RsClientes.Tables(0).Rows.Count > 0 Then
            For Each Reg In RsClientes.Tables(0).Rows
                If ExtraeCampo(Reg.Item("Codigo"), "") = Referencia Then
                    If Not IsDBNull(Reg.Item("Neto")) Then
                        Importe = ExtraeCampo(Reg.Item("Neto"), 0)
                        Exit For
                    ElseIf Not IsDBNull(Reg.Item("Aumento")) Then
                        ' The same markup rule as for materials: PVP = 1 marks up PVenta,
                        ' otherwise Pneto. For example, Pneto 40 with Aumento 25 gives 50.
                        If ExtraeCampo(Reg.Item("PVP"), "") = 1 Then
                            Importe = PVenta + PVenta * ExtraeCampo(Reg.Item("Aumento"), 0) / 100
                        Else
                            Importe = Pneto + Pneto * ExtraeCampo(Reg.Item("Aumento"), 0) / 100
                        End If
                        Exit For
                    ElseIf Not IsDBNull(Reg.Item("Descuento")) Then
                        'Aunque no hay cliente online de momento
                        Importe = PVenta
                        Exit For
                    End If
                Else
                    ' A non-matching row sets the sale price and the scan continues, so a customer
                    ' whose rules name other labour codes gets PVenta.
                    Importe = PVenta
                End If
            Next
        Else
            Importe = PVenta
        End If

        Return Importe
    End Function

    ''' <summary>
    ''' Returns the discount percentage for an article from the same DescuentosClientes rows and
    ''' Tipo order as ExtraerPrecioMaterial. The result is text because the variable is a String.
    ''' </summary>
    Function ExtraerDtoMaterial(ByVal Referencia As String, ByVal NCliente As String) As String
        Dim Rs As DataSet, NArticulo As String, Descuento As String, FamiliaM As String, GrupoM As String, SubfamiliaM As String
        Dim NGrupo As String, NSubfamilia As String, NFamilia As String, RsClientes As DataSet, Reg As DataRow

        ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(Referencia, "'", "''") & "'", Rs)
        If Rs.Tables(0).Rows.Count > 0 Then
            NFamilia = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NFamilia"), "")
            NSubfamilia = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NSubfamilia"), "")
            GrupoM = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NGrupo"), "")
            NArticulo = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NArticulo"), 0)
        End If

        ConsultaSQL("SELECT * FROM DescuentosClientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "' ORDER BY Tipo", RsClientes)
        If RsClientes.Tables(0).Rows.Count > 0 Then
            For Each Reg In RsClientes.Tables(0).Rows
                ' Unlike the price routine, a matching row whose Descuento is NULL does not stop
                ' the scan. An article rule holding only a Neto price therefore lets a family rule
                ' with Descuento 5 supply "5".
                If ExtraeCampo(Reg.Item("Tipo"), "") = "0" And ExtraeCampo(Reg.Item("Codigo"), "") = NArticulo Then
                    If Not IsDBNull(Reg.Item("Descuento")) Then
                        Descuento = ExtraeCampo(Reg.Item("Descuento"), 0)
                        Exit For
                    End If
                ElseIf ExtraeCampo(Reg.Item("Tipo"), "") = "1" And ExtraeCampo(Reg.Item("Codigo"), "") = GrupoM Then
                    If Not IsDBNull(Reg.Item("Descuento")) Then
                        Descuento = ExtraeCampo(Reg.Item("Descuento"), 0)
                        Exit For
                    End If
                ElseIf ExtraeCampo(Reg.Item("Tipo"), "") = "2" And ExtraeCampo(Reg.Item("Codigo"), "") = NSubfamilia Then
                    If Not IsDBNull(Reg.Item("Descuento")) Then
                        Descuento = ExtraeCampo(Reg.Item("Descuento"), 0)
                        Exit For
                    End If
                ElseIf ExtraeCampo(Reg.Item("Tipo"), "") = "3" And ExtraeCampo(Reg.Item("Codigo"), "") = NFamilia Then
                    If Not IsDBNull(Reg.Item("Descuento")) Then
                        Descuento = ExtraeCampo(Reg.Item("Descuento"), 0)
                        Exit For
                    End If
                End If
            Next
        End If

        ' When no matching row has a Descuento, Descuento was never assigned and Nothing is
        ' returned. VB treats Nothing as equal to "" in string comparisons.
        Return Descuento
    End Function
    ''' <summary>
    ''' Labour discount lookup by Codigo = Referencia in DescuentosClientesManoObra. Like
    ''' ExtraerDtoMaterial, it skips matching rows with a NULL Descuento and returns Nothing when
    ''' none has one.
    ''' </summary>
    Function ExtraerDtoManoObra(ByVal Referencia As String, ByVal NCliente As String) As String
        Dim Rs As DataSet, Descuento As String, RsClientes As DataSet, Reg As DataRow

        ConsultaSQL("SELECT * FROM DescuentosClientesManoObra WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", RsClientes)
        If RsClientes.Tables(0).Rows.Count > 0 Then
            For Each Reg In RsClientes.Tables(0).Rows
                If ExtraeCampo(Reg.Item("Codigo"), "") = Referencia Then
                    If Not IsDBNull(Reg.Item("Descuento")) Then
                        Descuento = ExtraeCampo(Reg.Item("Descuento"), 0)
                        Exit For
                    End If
                End If
            Next
        End If

        Return Descuento
    End Function
    ''' <summary>
    ''' One printed row of a delivery note, with every column already turned into text for
    ''' fixed-width output.
    ''' </summary>
    Structure TipoAlbaran
        Dim Cantidad As String
        Dim Abono As String
        Dim Concepto As String
        Dim Referencia As String
        Dim Precio As String
        Dim Importe As String
    End Structure

    ''' <summary>
    ''' Prints delivery note NAlbaran to the ImpresoraAlbaran printer as raw text. It first loads
    ''' the header, company lines, VAT rate and order subject, then lays the material and labour
    ''' lines into an 18-row-per-page grid. Finally it sends each page with a header, a body in one
    ''' of three column layouts and a footer.
    ''' </summary>
    Public Sub ImprimirAlbaranMatricial(ByVal NAlbaran As String)
        Dim i As Integer, j As Integer, RsAuxiliar As DataSet, Empresa1 As String, Empresa2 As String, Empresa3 As String, Empresa4 As String
        Dim Empresa5 As String, FechaAlbaran As String, ClienteAlbaran As String, DireccionClienteAlbaran As String, TotalImportes As String
        Dim TotalRegistros As Integer, Paginas As Integer, TotalLineas As Integer, ReferenciaAlbaran As String, k As Integer
        Dim Articulo() As TipoAlbaran, Texto As String, Observaciones As String, ImprimirObs As Boolean
        Dim NIva As String, DescripcionIVA As String, PorcIVA As Double, TotalIva As String, TotalFactura As String
        Dim ConObservaciones As Boolean, Descripcion As String, NumeroOrden As String, AsuntoOrden As String, ImporteMano As Double
        Dim Imprimir As Boolean, PVP As Boolean, OcultarImporte As Boolean, FacturaContado As Boolean
        Dim AlbaranMantenimiento As Boolean, NAlbaranManual As String, Valorado As Boolean, ValoradoPVP As Object

        ' The LEFT OUTER JOIN keeps a note that has no matching VAT type. If the note does not
        ' exist, the header values keep their defaults and pages are still printed.
        ConsultaSQL("SELECT *, TiposIVA.Nombre AS NombreIVA FROM Albaranes LEFT OUTER JOIN TiposIVA ON Albaranes.TipoIVA = TiposIVA.NIVA WHERE NAlbaran='" & Replace(NAlbaran, "'", "''") & "'", RsAuxiliar)
        If RsAuxiliar.Tables(0).Rows.Count > 0 Then
            NAlbaranManual = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("NManual"), "")
            NumeroOrden = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("NOrden"), "")
            ClienteAlbaran = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("NCliente"), "")
            DireccionClienteAlbaran = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Cliente"), "")
            FechaAlbaran = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Fecha"), "")
            ImprimirObs = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("ImprimirObservaciones"), False)
            ValoradoPVP = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("ValoradoPVP"), 0)

            ' Only 0 and 1 are mapped. Any other stored value leaves PVP at its default False, so
            ' net prices are shown.
            If ValoradoPVP = 0 Then
                PVP = False
            ElseIf ValoradoPVP = 1 Then
                PVP = True
            End If

            Valorado = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Valorado"), False)

            Observaciones = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Observaciones"), "")
            ' When NIva is NULL, the "<NINGUNO>" placeholder is looked up below and normally finds
            ' no rate, so no VAT label is printed.
            NIva = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("NIva"), "<NINGUNO>")
            TotalImportes = Format(ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("BaseImponible"), 0), "0.00")
            TotalIva = Format(ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("ImporteIVA"), 0), "0.00")
            TotalFactura = Format(ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Total"), 0), "0.00")
            OcultarImporte = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("OcultarImporte"), False)

            'Terminadas las cabeceras pasamos a los conceptos.
        End If

        ' Lines with Facturar = 0 are left off the printout. NULL counts as billable. Both sets
        ' are ordered by NConcepto so they print in entry order.
        ConsultaSQL("SELECT * FROM DetalleAlbaran WHERE (Facturar=1 OR Facturar IS NULL) AND NAlbaran='" & Replace(NAlbaran, "'", "''") & "' ORDER BY NConcepto", DatosAlbaran)
        ConsultaSQL("SELECT * FROM DetalleAlbaran2 WHERE (Facturar=1 OR Facturar IS NULL) AND NAlbaran='" & Replace(NAlbaran, "'", "''") & "' ORDER BY NConcepto", DatosAlbaran2)

        ' The five company lines fill the left side of the first five header lines on every page.
        ConsultaSQL("SELECT * FROM DatosEmpresa", RsAuxiliar)
        If RsAuxiliar.Tables(0).Rows.Count > 0 Then
            Empresa1 = QuitarAcentos(ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Linea1"), ""))
            Empresa2 = QuitarAcentos(ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Linea2"), ""))
            Empresa3 = QuitarAcentos(ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Linea3"), ""))
            Empresa4 = QuitarAcentos(ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Linea4"), ""))
            Empresa5 = QuitarAcentos(ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Linea5"), ""))
        End If

        ' A rate of 21 gives the label "IVA 21 %:". A zero or missing rate gives an empty label,
        ' and the totals block then prints the VAT amount without a caption.
        ConsultaSQL("SELECT * FROM TiposIVA WHERE NIva='" & Replace(NIva, "'", "''") & "'", RsAuxiliar)
        If RsAuxiliar.Tables(0).Rows.Count > 0 Then
            PorcIVA = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Valor"), 0)
        Else
            PorcIVA = 0
        End If

        If PorcIVA = 0 Then
            DescripcionIVA = ""
        Else
            DescripcionIVA = "IVA " & PorcIVA & " %:"
        End If

        AlbaranMantenimiento = False
        ' An order number starting with "S" is a sub-order and is resolved through SubOrdenes to
        ' its parent order. This branch reads Rows(0) without checking the count, so a sub-order
        ' with no row raises an error. Its Mantenimiento flag adds "(M)" next to the order in the
        ' header.
        If Mid(NumeroOrden, 1, 1) = "S" Then
            ConsultaSQL("SELECT Ordenes.*,Presupuestos.NPresupuesto,Presupuestos.ImprimirAlbaranesValorados FROM SubOrdenes INNER JOIN Ordenes ON Ordenes.NOrden=Subordenes.NOrden LEFT OUTER JOIN Presupuestos ON Presupuestos.NORden=Ordenes.NOrden WHERE NSubOrden='" & Replace(NumeroOrden, "'", "''") & "'", RsAuxiliar)
            AlbaranMantenimiento = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Mantenimiento"), False)
            Descripcion = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Asunto"), "")
            AsuntoOrden = QuitarAcentos(Descripcion)
        ElseIf NumeroOrden <> "" Then
            ConsultaSQL("SELECT Ordenes.*,Presupuestos.NPresupuesto,Presupuestos.ImprimirAlbaranesValorados FROM Ordenes LEFT OUTER JOIN Presupuestos ON Presupuestos.NORden=Ordenes.NOrden WHERE Ordenes.NOrden='" & Replace(NumeroOrden, "'", "''") & "'", RsAuxiliar)
            If RsAuxiliar.Tables(0).Rows.Count > 0 Then Descripcion = ExtraeCampo(RsAuxiliar.Tables(0).Rows(0).Item("Asunto"), "")
            AsuntoOrden = QuitarAcentos(Descripcion)
        End If

        TotalRegistros = DatosAlbaran.Tables(0).Rows.Count + DatosAlbaran2.Tables(0).Rows.Count

        ' 18 body rows fit on a page. Fix drops the fraction, so 20 lines give Fix(1.11) + 1 = 2
        ' pages, and a note with no lines still prints one page.
        Paginas = Fix(TotalRegistros / 18) + 1

        TotalLineas = Paginas * 18

        ' ReDim takes the upper bound, so the array has TotalLineas + 1 slots, indices 0 to
        ' TotalLineas. The clearing loop below fills that last slot.
        ReDim Articulo(TotalLineas)
        For i = 0 To DatosAlbaran.Tables(0).Rows.Count - 1
            ' A zero quantity prints as an empty cell rather than "0".
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Cantidad"), 0) = 0 Then
                Articulo(i).Cantidad = ""
            Else
                Articulo(i).Cantidad = QuitarAcentos(Replace(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Cantidad"), ""), ".", ""))
            End If
            ' A zero Abono prints " _______" as a blank to fill in by hand on paper.
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Abono"), 0) = 0 Then
                Articulo(i).Abono = " _______"
            Else
                Articulo(i).Abono = QuitarAcentos(Replace(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Abono"), " _______"), ".", ""))
            End If
            Articulo(i).Referencia = QuitarAcentos(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Referencia"), ""))
            Articulo(i).Concepto = QuitarAcentos(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Concepto"), ""))
            ' PVP prints the discounted sale price, and otherwise the discounted net price.
            ' Example: Precio 50 with Dto 10 gives 50 - 10 * 50 / 100 = 45, formatted to four
            ' decimals. Importe is printed as stored either way.
            If PVP Then
                Dim ImporteAux As Double
                ImporteAux = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Precio"), 0) - (ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Dto"), 0) * ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Precio"), 0) / 100)
                Articulo(i).Precio = QuitarAcentos(Replace(Format(ImporteAux, "0.0000"), ".", ""))
                Articulo(i).Importe = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Importe"), ""), "0.00"), ".", ""))
            Else
                ' The net branch uses Neto and DtoNeto with the same formula, so Neto 30 with
                ' DtoNeto 20 prints 24.
                Dim ImporteAux As Double
                ImporteAux = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Neto"), 0) - (ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("DtoNeto"), 0) * ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Neto"), 0) / 100)
                Articulo(i).Precio = QuitarAcentos(Replace(Format(ImporteAux, "0.0000"), ".", ""))
                Articulo(i).Importe = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Importe"), ""), "0.00"), ".", ""))
            End If
        Next
        ' After the loop, i equals the material row count, and adding one leaves that slot
        ' untouched as a gap row. With 3 material rows, slots 0 to 2 hold them, slot 3 is the gap
        ' and labour starts at slot 4.
        i = i + 1

        ' Labour lines follow the gap. They use Operario as the concept text and leave the Abono
        ' column empty.
        For j = 0 To DatosAlbaran2.Tables(0).Rows.Count - 1
            If ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Cantidad"), 0) = 0 Then
                ' Unlike material rows, a zero labour quantity prints the " _______" blank for
                ' hand entry.
                Articulo(j + i).Cantidad = " _______"
            Else
                Articulo(j + i).Cantidad = QuitarAcentos(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Cantidad"), " _______"))
            End If
            Articulo(j + i).Abono = ""
            Articulo(j + i).Referencia = QuitarAcentos(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Referencia"), ""))
            Articulo(j + i).Concepto = QuitarAcentos(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Operario"), ""))
            If PVP Then
                Dim ImporteAux As Double
                ImporteAux = ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Precio"), 0) - (ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Dto"), 0) * ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Precio"), 0) / 100)
                Articulo(j + i).Precio = QuitarAcentos(Replace(Format(ImporteAux, "0.0000"), ".", ""))
                Articulo(j + i).Importe = QuitarAcentos(Format(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Importe"), "0.00"), ""))
            Else
                Dim ImporteAux As Double
                ImporteAux = ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Neto"), 0) - (ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("DtoNeto"), 0) * ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Neto"), 0) / 100)
                Articulo(j + i).Precio = QuitarAcentos(Replace(Format(ImporteAux, "0.0000"), ".", ""))
                Articulo(j + i).Importe = QuitarAcentos(Format(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Importe"), "0.00"), ""))
            End If
        Next

        ' After the loop, j equals the labour row count, so j + i is the first unused slot. Every
        ' slot from there to the end is set to "" so blank rows print as spaces.
        For k = j + i To TotalLineas
            Articulo(k).Cantidad = ""
            Articulo(k).Abono = ""
            Articulo(k).Referencia = ""
            Articulo(k).Concepto = ""
            Articulo(k).Precio = ""
            Articulo(k).Importe = ""
        Next

        ' Each page sends 6 header lines, 20 body lines and 7 footer lines, 33 in all, so every
        ' page has the same length whatever branch runs.
        For j = 0 To Paginas - 1
            ' The first header line shows the order number, padded to 12 characters, only when the
            ' note has one. Otherwise 22 spaces keep the "Albaran:" field in place.
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Empresa1, 30, " ") & "     " & IIf(FacturaContado, "    VENTAS CONTADO   ", IIf(NumeroOrden = "", RellenaCar2(" ", 22, " "), "Orden: " & RellenaCar2(NumeroOrden, 12, " ") & IIf(AlbaranMantenimiento, "(M)", "   "))) & "                Albaran: " & NAlbaran & vbCrLf)
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Empresa2, 30, " ") & IIf(NumeroOrden = "", RellenaCar2(" ", 40, " "), "    Asunto: " & Mid(RellenaCar2(AsuntoOrden, 28, " "), 1, 28)) & "     Fecha: " & FechaAlbaran & vbCrLf)
            ' The page counter reads j + 1 over Paginas, so the second of three pages shows "2/3".
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Empresa3, 70, " ") & "    Pagina: " & j + 1 & "/" & Paginas & vbCrLf)
            ' The manual note number is shown only when NAlbaran does not start with "1".
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Empresa4, 42, " ") & "Cliente" & IIf(Mid(NAlbaran, 1, 1) <> "1", "                    Alb. Manual: " & NAlbaranManual, "") & vbCrLf)
            ' This line sends no line break of its own. The next call ends it, which is why two
            ' bare line breaks follow.
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Empresa5, 42, " ") & QuitarAcentos(ClienteAlbaran & " " & Mid(RellenaCar2(DireccionClienteAlbaran, 43, " "), 1, 68 - 15)))
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
            ' There are three layouts. Valued with amounts shows price and amount, valued with
            ' hidden amounts keeps price only, and not valued drops both and widens the concept
            ' column.
            If Valorado And Not OcultarImporte Then
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                                    Precio  Importe" & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" & vbCrLf)
                ' Page j prints slots j*18 to j*18+17, so the second page (j = 1) shows slots 18
                ' to 35.
                For i = 0 To 17
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(Articulo(j * 18 + i).Cantidad, 8, " ") & RellenaCar(Articulo(j * 18 + i).Abono, 8, " ") & " " & Mid(RellenaCar2(Articulo(j * 18 + i).Referencia, "20", " "), 1, 20) & Mid(RellenaCar2(Articulo(j * 18 + i).Concepto, 39, " "), 1, 39) & IIf(Valorado, RellenaCar(Articulo(j * 18 + i).Precio, 10, " "), RellenaCar("", 10, " ")) & IIf(Valorado, RellenaCar(Articulo(j * 18 + i).Importe, 9, " "), RellenaCar("", 9, " ")) & vbCrLf)
                Next
            ElseIf Valorado And OcultarImporte Then
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                                    Precio         " & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "_______________________________________________________________________________________         " & vbCrLf)
                For i = 0 To 17
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(Articulo(j * 18 + i).Cantidad, 8, " ") & RellenaCar(Articulo(j * 18 + i).Abono, 8, " ") & " " & Mid(RellenaCar2(Articulo(j * 18 + i).Referencia, "20", " "), 1, 20) & Mid(RellenaCar2(Articulo(j * 18 + i).Concepto, 39, " "), 1, 39) & IIf(Valorado, RellenaCar(Articulo(j * 18 + i).Precio, 10, " "), RellenaCar("", 10, " ")) & RellenaCar("", 9, " ") & vbCrLf)
                Next
            Else
                ' Without prices, the concept column grows from 39 to 58 characters to use the
                ' freed width.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                                                   " & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" & vbCrLf)
                For i = 0 To 17
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(Articulo(j * 18 + i).Cantidad, 8, " ") & RellenaCar(Articulo(j * 18 + i).Abono, 8, " ") & " " & Mid(RellenaCar2(Articulo(j * 18 + i).Referencia, "20", " "), 1, 20) & Mid(RellenaCar2(Articulo(j * 18 + i).Concepto, 58, " "), 1, 58) & vbCrLf)
                Next
            End If
            ' On the last page of an unvalued or amount-hidden note, the footer has the
            ' observations and signature lines but no totals.
            If j = Paginas - 1 And (Not Valorado Or OcultarImporte) Then
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, IIf(ImprimirObs, Mid(RellenaCar2(Observaciones, 68, " "), 1, 68), RellenaCar("", 68, " ")) & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "Firma Operario:                       Firma Cliente:" & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
            ElseIf j = Paginas - 1 And Valorado And Not OcultarImporte Then
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, IIf(ImprimirObs, Mid(RellenaCar2(Observaciones, 68, " "), 1, 68), RellenaCar("", 68, " ")) & "B. Imponible:" & RellenaCar(Format(CDbl(TotalImportes), "0.00"), 15, " ") & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar("", 66, " ") & RellenaCar(DescripcionIVA, 15, " ") & RellenaCar(Format(CDbl(TotalIva), "0.00"), 15, " ") & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "Firma Operario:                       Firma Cliente:                       Total:" & RellenaCar(Format(CDbl(TotalFactura), "0.00"), 15, " ") & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
            Else
                ' Pages before the last only get the rule and observations, padded with blank
                ' lines to the same seven-line footer height.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, IIf(ImprimirObs, Mid(RellenaCar2(Observaciones, 68, " "), 1, 68), RellenaCar("", 68, " ")) & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
            End If
        Next
    End Sub
End Module
