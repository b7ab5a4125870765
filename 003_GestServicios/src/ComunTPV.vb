' Holds the point-of-sale state that forms share as module-level globals, together with the record
' structures for purchases, sales, stock entries, configuration, labels, ticket settings and
' printers. These cover the current seller, terminal, cash drawer, till, sale result and label
' buffer. Movimientos writes one row to the movimientos table and reads CodigoTerminal,
' CodigoCajon and CajaActual from these globals, so those must be set before it is called. Val2
' turns comma-decimal text into a number. ExtraeCampo2 and ExtraeCampo3 normalise database values
' for display, and TablaData and ListaDataSinNum2 copy one table of a DataSet into a FlexGrid or a
' ListView.
Imports MySql.Data.MySqlClient

Public Module ComunTPV
    Public Const LectorPDA As Boolean = False
    Public VersionTPV As Short = 1
    Public TipoVersionTPV As Short = 1
    Public ValCantidad As String
    Public CodVendedor As String
    Public NomVendedor As String
    Public CodigoTerminal As String
    Public CodigoCajon As String
    Public AlmacenDefecto As String
    Public TotalVenta As String
    Public SaldoCierre As String
    Public CambioEnCaja As Double
    Public ResulVenta As Ven
    Public Aceptar As Boolean
    Public Ticket As Tic
    Public ConfigTPV As Conf
    Public ImpresorasDef As Impr
    Public NProveedor_ As String
    Public NombreProveedor As String
    ''' <summary>
    ''' Declared with upper bound 0, so the buffer starts with one Etiq element at index 0.
    ''' </summary>
    Public BufferEtiq(0) As Etiq
    Public SeriesOcultas As Boolean = True
    Public rellenarAutoPrecioVenta As Boolean = True
    ''' <summary>
    ''' Movimientos writes this value into the Caja column of each movement row.
    ''' </summary>
    Public CajaActual As String = "T"
    Public Var_Aux1 As String
    ''' <summary>
    ''' This format string and DecimCompraDigitos below are separate settings, so changing one does
    ''' not update the other.
    ''' </summary>
    Public DecimCompra As String = "0.00"
    ' Clave del registro (en HKEY_CURRENT_USER) con la configuración del TPV, como la impresora de tickets.
    Public Const RegKeyTPV As String = "SOFTWARE\\Quavoria Technology\\GestServicios"
    Public DecimVentaDigitos As Integer = 2
    Public DecimCompraDigitos As Integer = 2
    Public Structure Com
        Dim CodArticulo As String
        Dim Nombre As String
        Dim Talla As String
        Dim Coste As String
        Dim BaseImp As String
        Dim Total As String
        Dim Cantidad As String
    End Structure
    Public Structure Com1
        Dim CodArticulo As String
        Dim Nombre As String
        Dim Descripcion As String
        Dim Familia As String
        Dim Marca As String
        Dim CodBarras As String
        Dim CodPropio As String
        Dim UsarPeso As Boolean
        Dim CodPrecio As String
        Dim UsarPrecios As Boolean
    End Structure
    ''' <summary>
    ''' Estado, Cobrado, Pendiente, Pago and Tarjeta match the Movimientos parameters of the same
    ''' names, but Pago is a Byte here and an Integer there.
    ''' </summary>
    Public Structure Ven
        Dim Pago As Byte
        Dim EntregaEfectivo As String
        Dim EntregaTarjeta As String
        Dim Total As String
        Dim TotalPagar As String
        Dim Cambio As String
        Dim Tarjeta As String
        Dim Cliente As String
        Dim NomCliente As String
        Dim Estado As String
        Dim Cobrado As Double
        Dim Pendiente As Double
        Dim Descuento As String
        Dim TotalDescuento As String
    End Structure
    Public Structure ent
        Dim Cantidad As String
        Dim Concepto As String
        Dim Precio As String
        Dim Importe As String
        Dim Articulo As String
        Dim Almacen As String
        Dim GrupoTallas As String
        Dim Talla As String
        Dim NoCobrar As Boolean
        Dim CodPrecio As String
        Dim Impuestos As String
    End Structure
    Public Structure Conf
        Dim ActualizarPrecios As Boolean
        Dim IAE As Boolean
        Dim UniNomArt As Boolean
        Dim UniDescArt As Boolean
        Dim UniRefFab As Boolean
        Dim BeneficioDef As Boolean
        Dim Beneficio As Double
        Dim IvaUnico As Boolean
        Dim FicharJornada As Boolean
        Dim FicharCambio As Boolean
        Dim BloqTPVFichador As Integer
        Dim TipoConcepto As Integer
        Dim IntroRefFabEntradas As Boolean
    End Structure
    Public Structure Etiq
        Dim CodArticulo As String
        Dim Familia As String
        Dim Marca As String
        Dim Nombre As String
        Dim Descripcion As String
        Dim RefFab As String
        Dim CodPropio As String
        Dim CosteSinIva As String
        Dim CosteIvaInc As String
        Dim TipoIvaCompra As String
        Dim BeneficioPor As String
        Dim Beneficio As String
        Dim PrecioSinIva As String
        Dim PVP As String
        Dim TipoIvaVenta As String
        Dim PVP1 As String
        Dim PVP2 As String
        Dim PVP3 As String
        Dim GrupoTallas As String
        Dim NomGrupoTallas As String
        Dim Talla As String
        Dim DescTalla As String
        Dim CodBarras As String
        Dim CodBarrasBar As String
        Dim CodPropioBarras As String
        Dim RutaEtiq As String
        Dim TipoEtiq As String
        Dim Peso As String
        Dim Observaciones As String

    End Structure
    ''' <summary>
    ''' Keeps ticket, cutter, cash drawer, customer display and PDA settings as numbered fixed
    ''' fields such as CabLin1 to CabLin7 and CodCajon1 to CodCajon10, so adding a line means adding
    ''' a field.
    ''' </summary>
    Public Structure Tic
        Dim VentanaVenta As Boolean
        Dim CabLin1 As String
        Dim CabLin2 As String
        Dim CabLin3 As String
        Dim CabLin4 As String
        Dim CabLin5 As String
        Dim CabLin6 As String
        Dim CabLin7 As String
        Dim Publicidad As String
        Dim Despedida As String
        Dim FechaHora As Boolean
        Dim Vendedor As Boolean
        Dim Cortador As Boolean
        Dim Corta1 As String
        Dim Corta2 As String
        Dim Corta3 As String
        Dim Corta4 As String
        Dim Cajon As Boolean
        Dim CodCajon1 As String
        Dim CodCajon2 As String
        Dim CodCajon3 As String
        Dim CodCajon4 As String
        Dim CodCajon5 As String
        Dim CodCajon6 As String
        Dim CodCajon7 As String
        Dim CodCajon8 As String
        Dim CodCajon9 As String
        Dim CodCajon10 As String
        Dim Ticket As Boolean
        Dim Detallado As Boolean
        Dim Visor As Boolean
        Dim BorrarVisor1 As String
        Dim BorrarVisor2 As String
        Dim BorrarVisor3 As String
        Dim BorrarVisor4 As String
        Dim BorrarVisor5 As String
        Dim BorrarVisor6 As String
        Dim MostrarDemoVisor As Boolean
        Dim DemoVisor1 As String
        Dim DemoVisor2 As String
        Dim DemoVisor3 As String
        Dim DemoVisor4 As String
        Dim DemoVisor5 As String
        Dim DemoVisor6 As String
        Dim Lin1Visor As Boolean
        Dim Lin1VisorA As String
        Dim Lin1VisorB As String
        Dim Lin2Visor As Boolean
        Dim Lin2VisorA As String
        Dim Lin2VisorB As String
        Dim PubliVisor As String
        Dim PuertoVisor As String
        Dim PDA As Boolean
        Dim PuertoPDA As String
        Dim CajaACeroCierre As Boolean
        Dim CambioCierre As Double
        Dim PantallaCambioCierre As Boolean
        Dim LinFin As Integer
        Dim verImagen As Boolean
        Dim PuntosPorCantidad As Boolean
    End Structure
    Public Structure Impr
        Dim Tickets As String
        Dim Informes As String
        Dim Cocina As String
        Dim ImpresoraEtiq As String
        Dim PuertoEtiq As String
        Dim IndPuerto As Boolean
    End Structure
    ''' <summary>
    ''' Each optional argument has a default, so a caller can pass only the date: Estado defaults to
    ''' "C" and every amount defaults to 0. The terminal, drawer and till are not parameters and
    ''' come from the module globals.
    ''' </summary>
    Public Sub Movimientos(ByVal Fecha As Date, Optional ByVal CdSuceso As String = "", Optional ByVal Ticket As String = "",
        Optional ByVal Concepto As String = "", Optional ByVal CodVendedor As String = "", Optional ByVal Saldo As Double = 0, Optional ByVal Estado As String = "C",
        Optional ByVal Cobrado As Double = 0, Optional ByVal Pendiente As Double = 0, Optional ByVal Pago As Integer = 0, Optional ByVal Tarjeta As String = "")

        ' The SQL is built by concatenation, and every string value has its single quotes doubled
        ' so it stays inside its literal, e.g. it's becomes 'it''s'. Fecha is written as text in
        ' dd/MM/yyyy HH:mm:ss. Amounts go through Val2 and then Str, which gives a dot decimal
        ' separator, and Pago is inserted as its integer text.
        EjecutaSQL("insert into movimientos (Operacion,Ticket,Concepto,Fecha,CodVendedor,Saldo,CodTerminal,CodCajon,Caja,Estado,Cobrado,Pendiente,Pago,Tarjeta) " &
                   "values('" & Replace(CdSuceso, "'", "''") & "','" & Replace(Ticket, "'", "''") & "','" & Replace(Concepto, "'", "''") & "','" & Format(Fecha, "dd/MM/yyyy HH:mm:ss") & "','" & Replace(CodVendedor, "'", "''") &
                   "','" & Str(Val2(Saldo)) & "','" & Replace(CodigoTerminal, "'", "''") & "','" & Replace(CodigoCajon, "'", "''") & "','" & Replace(CajaActual, "'", "''") & "','" & Replace(Estado, "'", "''") & "','" & Str(Val2(Cobrado)) &
                   "','" & Str(Val2(Pendiente)) & "','" & Pago & "','" & Replace(Tarjeta, "'", "''") & "')")
    End Sub
    ''' <summary>
    ''' Expects Spanish-style text in which dots are thousands separators and the comma is the
    ''' decimal mark. For example, "1.234,56" becomes "1234,56", then "1234.56", and Val returns
    ''' 1234.56. A dot-decimal input such as "12.5" loses its dot and yields 125. Val returns 0 for
    ''' non-numeric text. Num is copied first, so the caller's variable is not changed despite
    ''' ByRef.
    ''' </summary>
    Public Function Val2(ByRef Num As String) As Double
        Dim Num1 As String

        Num1 = Num
        Num1 = Replace(Num1, ".", "")
        Num1 = Replace(Num1, ",", ".")
        Val2 = Val(Num1)
    End Function
    ''' <summary>
    ''' Null database values become ValorPorNull, which defaults to an empty string. Dates become
    ''' dd/MM/yy HH:mm text, strings are trimmed and any other type is returned unchanged.
    ''' </summary>
    Public Function ExtraeCampo2(ByVal Campo As Object, Optional ByVal ValorPorNull As Object = "") As Object
        Select Case Type.GetTypeCode(Campo.GetType)
            Case TypeCode.DBNull
                Return ValorPorNull
            Case TypeCode.Empty
                Return ValorPorNull
            Case TypeCode.DateTime
                Return Format(Campo, "dd/MM/yy HH:mm")
            Case TypeCode.String
                Return Trim(Campo)
            Case Else
                Return Campo
        End Select
    End Function
    ''' <summary>
    ''' Builds a grid with one extra row and one extra column. Row 0 holds the column names with
    ''' "&gt;" in its corner, and column 0 holds the 1-based record number. For example, 3 records
    ''' with 2 fields give a 4 by 3 grid.
    ''' </summary>
    Public Sub TablaData(ByVal Record As DataSet, ByVal Tabla As AxMSFlexGridLib.AxMSFlexGrid, Optional ByVal Consulta As Integer = 0)
        Dim Col As Integer
        Dim cont As Integer

        ' Redraw stays off until every cell is written, so the grid repaints once at the end
        ' instead of after each cell.
        Tabla.Redraw = False
        Tabla.Clear()
        Tabla.Rows = Record.Tables(Consulta).Rows.Count + 1
        Tabla.Cols = Record.Tables(Consulta).Columns.Count + 1

        Tabla.TextMatrix(0, 0) = ">"
        For Each DC As DataColumn In Record.Tables(Consulta).Columns
            Col = Col + 1
            Tabla.TextMatrix(0, Col) = DC.ColumnName
        Next

        cont = 1
        For Each DR As DataRow In Record.Tables(Consulta).Rows

            Tabla.TextMatrix(cont, 0) = cont
            For i = 1 To Tabla.Cols - 1
                ' Grid column i shows field i-1 because column 0 is taken by the record number.
                Tabla.TextMatrix(cont, i) = ExtraeCampo(DR(i - 1))
            Next i
            cont = cont + 1

        Next

        Tabla.Redraw = True
    End Sub
    ''' <summary>
    ''' Unlike TablaData, this adds no number column: field 0 becomes the item text and the
    ''' following fields become subitems. Columns are rebuilt from the DataSet, each 60 pixels wide
    ''' and left-aligned, only when DibColumnas is True. Otherwise the existing columns stay, and
    ''' the number of subitems per row follows Tabla.Columns.Count rather than the table's field
    ''' count.
    ''' </summary>
    Public Sub ListaDataSinNum2(ByVal Record As DataSet, ByVal Tabla As ListView, Optional ByVal Consulta As Integer = 0, Optional ByVal DibColumnas As Boolean = False)
        Dim cont As Integer

        Tabla.BeginUpdate()
        If DibColumnas Then
            Tabla.Clear()
            For Each DC As DataColumn In Record.Tables(Consulta).Columns
                Tabla.Columns.Add(DC.ColumnName, 60, HorizontalAlignment.Left)
            Next
        End If
        Tabla.Items.Clear()

        cont = 0
        For Each DR As DataRow In Record.Tables(Consulta).Rows
            ' The list was just cleared, so cont always equals the index of the item added here,
            ' and the subitem loop below uses it.
            Tabla.Items.Add(ExtraeCampo2(DR(0)))
            For i = 1 To Tabla.Columns.Count - 1
                Tabla.Items(cont).SubItems.Add(ExtraeCampo2(DR(i)))
            Next
            cont = cont + 1

        Next
        Tabla.EndUpdate()
    End Sub
    ''' <summary>
    ''' Same as ExtraeCampo2 except that dates keep their seconds (dd/MM/yy HH:mm:ss).
    ''' </summary>
    Public Function ExtraeCampo3(ByVal Campo As Object, Optional ByVal ValorPorNull As Object = "") As Object
        Select Case Type.GetTypeCode(Campo.GetType)
            Case TypeCode.DBNull
                Return ValorPorNull
            Case TypeCode.Empty
                Return ValorPorNull
            Case TypeCode.DateTime
                Return Format(Campo, "dd/MM/yy HH:mm:ss")
            Case TypeCode.String
                Return Trim(Campo)
            Case Else
                Return Campo
        End Select
    End Function
End Module
