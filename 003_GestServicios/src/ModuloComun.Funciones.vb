Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

''' <summary>
''' Funciones comunes de los formularios: formato de los cuadros de texto, relleno de textos de
''' ancho fijo, listas, foco y teclado, impresión directa a impresora y los módulos de la
''' aplicación que tiene el usuario. Las conexiones y el acceso a la base de datos están en
''' ModuloComun.vb.
''' </summary>
Partial Module ModuloComun

#Region "Impresoras"
    ' Impresoras elegidas en dlgConfigFax; frmSplash las lee del registro (Configuracion\Impresoras).
    Public ImpresoraAlbaran As String
    Public ImpresoraFax As String
    Public ImpresoraGeneral As String
#End Region

#Region "Módulos de la aplicación"
    ' Cada módulo está disponible si el usuario validado tiene el permiso del mismo nombre en
    ' PermisosAplicacion.
    Public ReadOnly Property moduloOrdenes() As Boolean
        Get
            Return ValidarPermiso("ORDENES", "", False)
        End Get
    End Property

    Public ReadOnly Property moduloPresupuestos() As Boolean
        Get
            Return ValidarPermiso("PRESUPUESTOS", "", False)
        End Get
    End Property

    Public ReadOnly Property moduloAlmacenes() As Boolean
        Get
            Return ValidarPermiso("ALMACENES", "", False)
        End Get
    End Property

    Public ReadOnly Property moduloICECAT() As Boolean
        Get
            Return ValidarPermiso("ICECAT", "", False)
        End Get
    End Property

    Public ReadOnly Property moduloHorasOperarios() As Boolean
        Get
            Return ValidarPermiso("HORAS ALBARANES", "", False)
        End Get
    End Property

    Public ReadOnly Property moduloBaselec() As Boolean
        Get
            Return ValidarPermiso("ARTICULOS BASELEC", "", False)
        End Get
    End Property

    ' No hay permiso de representantes en PermisosAplicacion: el marco de comercial de las
    ' facturas queda oculto mientras nada lo active.
    Public moduloRepresentantes As Boolean
    ' frmPrincipal lo pone al cargar, con el permiso INFORMES.
    Public moduloDiseñoFacturas As Boolean
#End Region

#Region "Buscadores"
    ''' <summary>
    ''' Tipos de dlgBuscador (su campo TipoBuscador): cada valor es el Case que elige la consulta y
    ''' las columnas.
    ''' </summary>
    Public Enum TipoBuscador
        Clientes = 1
        Proveedores = 2
        BuscadorProveedores = 2
        Grupos = 5
        FormasPago = 8
        Operarios = 10
        BuscadorOperarios = 10
        BuscadorPresupuestos = 13
        Comerciales = 21
        TiposRetencion = 22
        Pedidos = 23
        BuscadorArticulosInternos = 24
        Reparaciones = 26
        Avisos = 27
        ' dlgBuscador no tiene consulta para este tipo: la lista queda vacía.
        SubcuentasVentas = 30
    End Enum

    ''' <summary>
    ''' Última búsqueda de artículos, para que el buscador vuelva a abrirse con los mismos filtros.
    ''' </summary>
    Public Structure strucBusqueda
        Dim BusquedaGuardada As Boolean
        Dim AExtinguir As Boolean
        Dim EnMercado As Boolean
        Dim RefAsociada As Boolean
        Dim PrimerosResult As Boolean
        Dim soloStock As Boolean
        Dim codigo As String
        Dim Nombre As String
        Dim Descripcion As String
        Dim Referencia As String
        Dim Marca As String
        Dim Familia As String
        Dim FamiliaTxt As String
        Dim SubFamilia As String
        Dim SubFamiliaTxt As String
        Dim Grupo As String
        Dim GrupoTxt As String
    End Structure

    Public ultimaBusqueda As strucBusqueda
    ' Orden de la lista del buscador de artículos: columna elegida y orden del DataView.
    Public colOrdenBuscadorArticulo As Integer
    Public ordenDatosBuscadorArticulo As String = ""
#End Region

#Region "Textos y números"
    ''' <summary>
    ''' Quita del cuadro de texto los caracteres que no admite su formato, dejando el cursor donde
    ''' estaba: 1 sólo dígitos (códigos), 5 número con decimales, 6 y 7 número con decimales y
    ''' signo, 21 fecha (dígitos y /). Cualquier otro formato (55 textos...) admite todo.
    ''' </summary>
    Public Sub FormatoTextBox(ByVal Caja As Object, ByVal Formato As Integer)
        Dim Permitidos As String
        Select Case Formato
            Case TextBoxFormat.Codigo : Permitidos = "0123456789"
            Case 5 : Permitidos = "0123456789,."
            Case TextBoxFormat.Numero, 7 : Permitidos = "0123456789,.-"
            Case 21 : Permitidos = "0123456789/"
            Case Else : Exit Sub
        End Select

        Dim Cuadro As Control = TryCast(Caja, Control)
        If Cuadro Is Nothing Then Exit Sub
        Dim Texto As String = Cuadro.Text
        Dim Nuevo As String = ""
        Dim Posicion As Integer = 0
        If TypeOf Cuadro Is TextBoxBase Then Posicion = CType(Cuadro, TextBoxBase).SelectionStart
        Dim Cursor As Integer = Posicion

        For i As Integer = 0 To Len(Texto) - 1
            Dim c As Char = Texto.Chars(i)
            ' El signo sólo vale al principio.
            If InStr(Permitidos, c) > 0 And Not (c = "-"c And Nuevo <> "") Then
                Nuevo &= c
            ElseIf i < Posicion Then
                Cursor -= 1
            End If
        Next

        If Nuevo <> Texto Then
            Cuadro.Text = Nuevo
            If TypeOf Cuadro Is TextBoxBase Then CType(Cuadro, TextBoxBase).SelectionStart = Math.Max(Cursor, 0)
        End If
    End Sub

    ''' <summary>
    ''' El valor de un texto o campo numérico, o Defecto si no es un número (vacío, nulo o
    ''' letras). Con coma, el texto es un número escrito a la española: la coma es la decimal y
    ''' los puntos separan los miles ("1.498,49"). Sin coma, el punto es el decimal: así llegan
    ''' los textos ya preparados para el SQL ("1498.49", "1.5"); el programa no escribe miles sin
    ''' decimales (sus formatos son #,##0.00 y parecidos), así que "1.000" se lee como uno.
    ''' </summary>
    Public Function TextoNumerico(ByVal Valor As Object, ByVal Defecto As Object) As Double
        If IsNumeric(Valor) Then
            Dim Texto As String = CStr(Valor)
            If InStr(Texto, ",") > 0 Then Texto = Replace(Replace(Texto, ".", ""), ",", ".")
            Return Val(Texto)
        End If
        Return CDbl(Defecto)
    End Function

    ''' <summary>
    ''' Rellena por la izquierda con Caracter hasta Longitud (números alineados a la derecha,
    ''' ceros a la izquierda). Un texto más largo se deja entero.
    ''' </summary>
    Public Function RellenaCar(ByVal Texto As String, ByVal Longitud As Integer, ByVal Caracter As String) As String
        If Len(Texto) >= Longitud Then Return Texto
        Return StrDup(Longitud - Len(Texto), Caracter) & Texto
    End Function

    ''' <summary>
    ''' Rellena por la derecha con Caracter hasta Longitud (textos alineados a la izquierda). Un
    ''' texto más largo se deja entero.
    ''' </summary>
    Public Function RellenaCar2(ByVal Texto As String, ByVal Longitud As Integer, ByVal Caracter As String) As String
        If Len(Texto) >= Longitud Then Return Texto
        Return Texto & StrDup(Longitud - Len(Texto), Caracter)
    End Function

    ''' <summary>
    ''' Quita tildes, diéresis y demás marcas de las letras (á a, Ñ N, ç c) para las impresoras de
    ''' tickets y los ficheros en ASCII.
    ''' </summary>
    Public Function QuitarAcentos(ByVal Texto As String) As String
        Dim Resultado As New System.Text.StringBuilder
        For Each c As Char In ("" & Texto).Normalize(System.Text.NormalizationForm.FormD)
            If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) <> Globalization.UnicodeCategory.NonSpacingMark Then
                Resultado.Append(c)
            End If
        Next
        Return Resultado.ToString.Normalize(System.Text.NormalizationForm.FormC)
    End Function

    Public Function QuitaAcentos(ByVal Texto As String) As String
        Return QuitarAcentos(Texto)
    End Function
#End Region

#Region "Controles y formularios"
    ''' <summary>
    ''' Pone el foco en el control y, si es un cuadro de texto o un combo, selecciona su texto.
    ''' </summary>
    Public Sub SetFocus2(ByVal Caja As Object)
        If Not TypeOf Caja Is Control Then Exit Sub
        CType(Caja, Control).Focus()
        If TypeOf Caja Is TextBoxBase Then CType(Caja, TextBoxBase).SelectAll()
        If TypeOf Caja Is ComboBox Then CType(Caja, ComboBox).SelectAll()
    End Sub

    <Extension()>
    Public Sub SetFocus2(ByVal Formulario As Form, ByVal Caja As Object)
        SetFocus2(Caja)
    End Sub

    ''' <summary>
    ''' Intro pasa al siguiente control del formulario, como el tabulador.
    ''' </summary>
    Public Sub SendEnter(ByVal Formulario As Form)
        Formulario.SelectNextControl(Formulario.ActiveControl, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Da a los botones, casillas y marcos del formulario el estilo visual del sistema.
    ''' </summary>
    Public Sub CambiarEstilo(ByVal Formulario As Control)
        For Each Hijo As Control In Formulario.Controls
            If TypeOf Hijo Is ButtonBase Then
                If CType(Hijo, ButtonBase).FlatStyle = FlatStyle.Standard Then CType(Hijo, ButtonBase).FlatStyle = FlatStyle.System
            ElseIf TypeOf Hijo Is GroupBox Then
                If CType(Hijo, GroupBox).FlatStyle = FlatStyle.Standard Then CType(Hijo, GroupBox).FlatStyle = FlatStyle.System
            End If
            CambiarEstilo(Hijo)
        Next
    End Sub

    ''' <summary>
    ''' Muestra u oculta la pestaña; una pestaña que vuelve a mostrarse se añade al final.
    ''' </summary>
    Public Sub MostrarOcultarTabPage(ByVal Pestañas As TabControl, ByVal Pestaña As TabPage, ByVal Mostrar As Boolean)
        If Mostrar Then
            If Not Pestañas.TabPages.Contains(Pestaña) Then Pestañas.TabPages.Add(Pestaña)
        Else
            If Pestañas.TabPages.Contains(Pestaña) Then Pestañas.TabPages.Remove(Pestaña)
        End If
    End Sub

    ''' <summary>
    ''' Autocompletado del combo al escribir: selecciona el primer elemento que empieza por lo
    ''' escrito y deja seleccionado el resto de su texto. Devuelve True si ha tratado la tecla.
    ''' </summary>
    Public Function RellenaCombo(ByVal Combo As ComboBox, ByVal Tecla As Integer) As Boolean
        Dim Escrito As String
        If Tecla = 8 Then
            If Combo.SelectionStart <= 1 Then
                Combo.SelectedIndex = -1
                Combo.Text = ""
                Return True
            End If
            Escrito = Left(Combo.Text, Combo.SelectionStart - 1)
        ElseIf Tecla < 32 Then
            Return False
        Else
            Escrito = Left(Combo.Text, Combo.SelectionStart) & Chr(Tecla)
        End If

        Dim Indice As Integer = Combo.FindString(Escrito)
        If Indice < 0 Then Return False
        Combo.SelectedIndex = Indice
        Combo.SelectionStart = Len(Escrito)
        Combo.SelectionLength = Len(Combo.Text) - Len(Escrito)
        Return True
    End Function
#End Region

#Region "Listas"
    ''' <summary>
    ''' Llena la lista con las filas de la tabla Consulta del DataSet: el primer campo en la
    ''' primera columna y los demás en las siguientes. Con DibColumnas la lista se vacía y se crea
    ''' una columna por campo; si no, se mantienen las columnas que tiene.
    ''' </summary>
    Public Sub ListaData(ByVal Datos As DataSet, ByVal Lista As ListView, Optional ByVal Consulta As Integer = 0, Optional ByVal DibColumnas As Boolean = False)
        LlenaLista(Datos, Lista, Consulta, DibColumnas, False)
    End Sub

    ''' <summary>
    ''' Igual que ListaData, con el número de fila (desde 1) en la primera columna.
    ''' </summary>
    Public Sub ListaData2(ByVal Datos As DataSet, ByVal Lista As ListView, Optional ByVal Consulta As Integer = 0, Optional ByVal DibColumnas As Boolean = False)
        LlenaLista(Datos, Lista, Consulta, DibColumnas, True)
    End Sub

    Private Sub LlenaLista(ByVal Datos As DataSet, ByVal Lista As ListView, ByVal Consulta As Integer, ByVal DibColumnas As Boolean, ByVal Numerar As Boolean)
        Dim Tabla As DataTable = Datos.Tables(Consulta)
        Lista.BeginUpdate()
        If DibColumnas Then
            Lista.Clear()
            If Numerar Then Lista.Columns.Add("", 30, HorizontalAlignment.Left)
            For Each Columna As DataColumn In Tabla.Columns
                Lista.Columns.Add(Columna.ColumnName, 60, HorizontalAlignment.Left)
            Next
        End If
        Lista.Items.Clear()

        Dim Numero As Integer = 0
        For Each Fila As DataRow In Tabla.Rows
            Numero += 1
            Dim Elemento As ListViewItem
            If Numerar Then
                Elemento = New ListViewItem(CStr(Numero))
                Elemento.SubItems.Add(TextoCampo(Fila(0)))
            Else
                Elemento = New ListViewItem(TextoCampo(Fila(0)))
            End If
            For i As Integer = 1 To Tabla.Columns.Count - 1
                Elemento.SubItems.Add(TextoCampo(Fila(i)))
            Next
            Lista.Items.Add(Elemento)
        Next
        Lista.EndUpdate()
    End Sub

    Private Function TextoCampo(ByVal Campo As Object) As String
        Return CStr(ExtraeCampo(Campo, "")).Trim
    End Function

    ''' <summary>
    ''' Llena la lista con las filas de la tabla. Cada columna de la lista muestra el campo que
    ''' nombra su Tag. ColumnaColor es el campo con el color (ARGB) de fondo de la fila. Con
    ''' Imagen = 1 la primera columna lleva además el icono de ColumnaImagen (índice en la lista de
    ''' imágenes) y su propio color de fondo, ColumnaColorPrimera.
    ''' </summary>
    Public Sub ActualizarDatosTabla(ByVal Datos As DataTable, ByVal Lista As ListView, ByVal ColumnaColor As String, ByVal Imagen As Integer, ByVal ColumnaImagen As String, ByVal ColumnaColorPrimera As String)
        Lista.BeginUpdate()
        Lista.Items.Clear()
        For Each Fila As DataRow In Datos.Rows
            Dim Elemento As New ListViewItem
            For i As Integer = 0 To Lista.Columns.Count - 1
                Dim Campo As String = CStr(Lista.Columns(i).Tag & "")
                Dim Texto As String = ""
                If Campo <> "" AndAlso Datos.Columns.Contains(Campo) Then Texto = TextoCampo(Fila(Campo))
                If i = 0 Then Elemento.Text = Texto Else Elemento.SubItems.Add(Texto)
            Next

            If ColumnaColor <> "" AndAlso Not IsDBNull(Fila(ColumnaColor)) Then
                Elemento.BackColor = Color.FromArgb(CInt(Fila(ColumnaColor)))
            End If
            If Imagen = 1 Then
                Elemento.ImageIndex = CInt(ExtraeCampo(Fila(ColumnaImagen), -1))
                If Not IsDBNull(Fila(ColumnaColorPrimera)) Then
                    Elemento.UseItemStyleForSubItems = False
                    For Each Celda As ListViewItem.ListViewSubItem In Elemento.SubItems
                        Celda.BackColor = Elemento.BackColor
                    Next
                    Elemento.SubItems(0).BackColor = Color.FromArgb(CInt(Fila(ColumnaColorPrimera)))
                End If
            End If
            Lista.Items.Add(Elemento)
        Next
        Lista.EndUpdate()
    End Sub

    ''' <summary>
    ''' Ordena la lista por la columna pulsada: ascendente la primera vez y cambiando de sentido
    ''' en cada pulsación sobre la misma columna.
    ''' </summary>
    Public Sub OrdenarListView(ByVal Columna As Integer, ByVal Lista As ListView, ByVal Orden As ListViewColumnSorter)
        If Columna = Orden.SortColumn And Orden.Order = SortOrder.Ascending Then
            Orden.Order = SortOrder.Descending
        Else
            Orden.SortColumn = Columna
            Orden.Order = SortOrder.Ascending
        End If
        If Lista.ListViewItemSorter IsNot Orden Then Lista.ListViewItemSorter = Orden
        Lista.Sort()
    End Sub
#End Region

#Region "Impresión directa"
    ''' <summary>
    ''' Envía texto tal cual (códigos de control incluidos) a una impresora por su nombre, con la
    ''' API de impresión en bruto de Windows (winspool).
    ''' </summary>
    Public Class RawPrinterHelper
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
        Public Structure DOCINFOA
            <MarshalAs(UnmanagedType.LPStr)> Public pDocName As String
            <MarshalAs(UnmanagedType.LPStr)> Public pOutputFile As String
            <MarshalAs(UnmanagedType.LPStr)> Public pDataType As String
        End Structure

        Declare Ansi Function OpenPrinter Lib "winspool.Drv" Alias "OpenPrinterA" (ByVal szPrinter As String, ByRef hPrinter As IntPtr, ByVal pd As IntPtr) As Boolean
        Declare Function ClosePrinter Lib "winspool.Drv" Alias "ClosePrinter" (ByVal hPrinter As IntPtr) As Boolean
        Declare Ansi Function StartDocPrinter Lib "winspool.Drv" Alias "StartDocPrinterA" (ByVal hPrinter As IntPtr, ByVal level As Integer, ByRef pDI As DOCINFOA) As Boolean
        Declare Function EndDocPrinter Lib "winspool.Drv" Alias "EndDocPrinter" (ByVal hPrinter As IntPtr) As Boolean
        Declare Function StartPagePrinter Lib "winspool.Drv" Alias "StartPagePrinter" (ByVal hPrinter As IntPtr) As Boolean
        Declare Function EndPagePrinter Lib "winspool.Drv" Alias "EndPagePrinter" (ByVal hPrinter As IntPtr) As Boolean
        Declare Function WritePrinter Lib "winspool.Drv" Alias "WritePrinter" (ByVal hPrinter As IntPtr, ByVal pBytes As IntPtr, ByVal dwCount As Integer, ByRef dwWritten As Integer) As Boolean

        ''' <summary>
        ''' Envía los bytes a la impresora como un documento RAW. Devuelve True si se han escrito.
        ''' </summary>
        Public Shared Function SendBytesToPrinter(ByVal szPrinterName As String, ByVal pBytes As IntPtr, ByVal dwCount As Integer) As Boolean
            Dim hPrinter As IntPtr
            Dim dwWritten As Integer = 0
            Dim di As New DOCINFOA
            Dim bSuccess As Boolean = False
            di.pDocName = "GestServicios"
            di.pDataType = "RAW"

            If OpenPrinter(szPrinterName, hPrinter, IntPtr.Zero) Then
                If StartDocPrinter(hPrinter, 1, di) Then
                    If StartPagePrinter(hPrinter) Then
                        bSuccess = WritePrinter(hPrinter, pBytes, dwCount, dwWritten)
                        EndPagePrinter(hPrinter)
                    End If
                    EndDocPrinter(hPrinter)
                End If
                ClosePrinter(hPrinter)
            End If
            Return bSuccess And dwWritten = dwCount
        End Function

        ''' <summary>
        ''' Envía el texto a la impresora, un byte por carácter (página de códigos de Windows 1252).
        ''' </summary>
        Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
            Dim Bytes() As Byte = System.Text.Encoding.GetEncoding(1252).GetBytes("" & szString)
            Dim pBytes As IntPtr = Marshal.AllocCoTaskMem(Math.Max(Bytes.Length, 1))
            Try
                Marshal.Copy(Bytes, 0, pBytes, Bytes.Length)
                Return SendBytesToPrinter(szPrinterName, pBytes, Bytes.Length)
            Finally
                Marshal.FreeCoTaskMem(pBytes)
            End Try
        End Function
    End Class
#End Region

End Module

''' <summary>
''' Ordena las filas de una lista por la columna SortColumn, en el sentido Order. Los números y
''' las fechas se comparan por su valor y los demás textos sin distinguir mayúsculas.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Public SortColumn As Integer = 0
    Public Order As SortOrder = SortOrder.None

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim Resultado As Integer = CompararTextos(TextoColumna(x, SortColumn), TextoColumna(y, SortColumn))
        If Order = SortOrder.Descending Then Return -Resultado
        If Order = SortOrder.Ascending Then Return Resultado
        Return 0
    End Function

    Friend Shared Function TextoColumna(ByVal Elemento As ListViewItem, ByVal Columna As Integer) As String
        If Columna < Elemento.SubItems.Count Then Return Elemento.SubItems(Columna).Text
        Return ""
    End Function

    Friend Shared Function CompararTextos(ByVal a As String, ByVal b As String) As Integer
        If IsNumeric(a) And IsNumeric(b) Then Return CDbl(a).CompareTo(CDbl(b))
        If IsDate(a) And IsDate(b) Then Return CDate(a).CompareTo(CDate(b))
        Return String.Compare(a, b, True)
    End Function
End Class

''' <summary>
''' Ordena las filas de una lista por una columna: Orden 0 ascendente, 1 descendente.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    Private Columna As Integer
    Private Orden As Integer

    Public Sub New(ByVal Columna As Integer, ByVal Orden As Integer)
        Me.Columna = Columna
        Me.Orden = Orden
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim Resultado As Integer = ListViewColumnSorter.CompararTextos(ListViewColumnSorter.TextoColumna(x, Columna), ListViewColumnSorter.TextoColumna(y, Columna))
        If Orden = 1 Then Return -Resultado
        Return Resultado
    End Function
End Class
