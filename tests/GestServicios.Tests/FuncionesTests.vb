Imports System.Globalization
Imports System.Threading
Imports GestServicios
Imports Xunit

''' <summary>The shared helpers of ModuloComun, FuncionesTextBox and Utilidades that the windows rest on.</summary>
Public Class FuncionesTests
    Implements IDisposable

    Private ReadOnly CulturaAnterior As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' The program runs in Spanish: decimal comma and day-first dates.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = CulturaAnterior
    End Sub

    <Fact>
    Public Sub RellenosDeAnchoFijo()
        ' Delivery-note line: amounts right-aligned, texts left-aligned, never cut.
        Assert.Equal("   12,5", ModuloComun.RellenaCar(12.5, 7, " "))
        Assert.Equal("07", ModuloComun.RellenaCar(7, 2, "0"))
        Assert.Equal("REF  ", ModuloComun.RellenaCar2("REF", 5, " "))
        Assert.Equal("DEMASIADO", ModuloComun.RellenaCar2("DEMASIADO", 4, " "))
        ' Norma 19 record pieces and the TPV seller code.
        Assert.Equal("000001      ", Utilidades.RellenaCaracter("000001", 12, " "))
        Assert.Equal(New String(" "c, 6), Utilidades.Libre(6))
        Assert.Equal("01", Utilidades.Rellena("1", 2))
        Assert.Equal("0001", Utilidades.Rellena("0001", 2))
    End Sub

    <Fact>
    Public Sub AcentosFueraParaTicketsYFicheros()
        Assert.Equal("PENISCOLA, AVDA. ESPANA 3 - Cafe Muller", ModuloComun.QuitarAcentos("PEÑÍSCOLA, AVDA. ESPAÑA 3 - Café Müller"))
        Assert.Equal("Garcon", ModuloComun.QuitaAcentos("Garçon"))
        Assert.Equal("", ModuloComun.QuitarAcentos(Nothing))
    End Sub

    <Fact>
    Public Sub NumerosDeTextosYCampos()
        Assert.Equal(1234.56, ModuloComun.TextoNumerico("1234,56", "0"))
        Assert.Equal(10.5, ModuloComun.TextoNumerico("10.5", "0"))
        ' Amounts as the windows show them, with the thousands point, and as prepared for the SQL.
        Assert.Equal(1498.49, ModuloComun.TextoNumerico("1.498,49", "0"))
        Assert.Equal(-1498.49, ModuloComun.TextoNumerico("-1.498,49", "0"))
        Assert.Equal(1498.49, ModuloComun.TextoNumerico("1498.49", "0"))
        Assert.Equal(-3.0, ModuloComun.TextoNumerico(-3D, "0"))
        Assert.Equal(0.0, ModuloComun.TextoNumerico("", "0"))
        Assert.Equal(0.0, ModuloComun.TextoNumerico("abc", "0"))
        Assert.Equal(1.0, ModuloComun.TextoNumerico(DBNull.Value, "1"))
        ' The SQL the forms build from it: the decimal comma swapped for a point.
        Assert.Equal("12.5", Replace(ModuloComun.TextoNumerico("12,5", "0"), ",", "."))
        Assert.Equal("mil doscientos treinta y cuatro euros con cincuenta céntimos", Utilidades.Moneda_A_Letras(1234.5))
        Assert.Equal("VEINTIÚN MIL CIENTO UN EUROS CON UN CÉNTIMO", Utilidades.Moneda_A_Letras(21101.01).ToUpper)
        Assert.Equal("un euro", Utilidades.Moneda_A_Letras(1))
    End Sub

    <Fact>
    Public Sub FormatoDeLoQueSeEscribe()
        Using Caja As New TextBox
            ' Codes: only digits; the cursor stays after what was typed.
            Caja.Text = "12a3"
            Caja.SelectionStart = 3
            ModuloComun.FormatoTextBox(Caja, TextBoxFormat.Codigo)
            Assert.Equal("123", Caja.Text)
            Assert.Equal(2, Caja.SelectionStart)
            ' Amounts: digits and the decimal comma; a sign only where the format allows it.
            Caja.Text = "-12,5€"
            ModuloComun.FormatoTextBox(Caja, 5)
            Assert.Equal("12,5", Caja.Text)
            Caja.Text = "-1-2,5"
            ModuloComun.FormatoTextBox(Caja, TextBoxFormat.Numero)
            Assert.Equal("-12,5", Caja.Text)
            ' Texts are left as typed.
            Caja.Text = "O'Brien & Cía"
            ModuloComun.FormatoTextBox(Caja, TextBoxFormat.Texto)
            Assert.Equal("O'Brien & Cía", Caja.Text)
            ' Dates: the slashes go in as the day and month are typed, and a date is checked on leaving.
            Caja.Text = "010"
            FuncionesTextBox.FormatoFecha(Caja)
            Caja.Text = Caja.Text & "22"
            FuncionesTextBox.FormatoFecha(Caja)
            Assert.Equal("01/02/2", Caja.Text)
            Caja.Text = "1/2/2024"
            FuncionesTextBox.CompruebaFecha(Caja)
            Assert.Equal("01/02/2024", Caja.Text)
            Caja.Text = "12,5"
            FuncionesTextBox.FormatoDecimal(Caja, 4)
            Assert.Equal("12,5000", Caja.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ListasOrdenadasPorNumeroFechaYTexto()
        Using Lista As New ListView
            Lista.Columns.Add("Importe")
            Lista.Columns.Add("Fecha")
            Lista.Columns.Add("Cliente")
            For Each Fila As String() In {New String() {"10", "15/12/2023", "Alfa"}, New String() {"100", "03/01/2024", "gamma"}, New String() {"9", "02/01/2024", "beta"}}
                Lista.Items.Add(New ListViewItem(Fila))
            Next
            ' The list sorts once it has its window, as on a form.
            Assert.NotEqual(IntPtr.Zero, Lista.Handle)
            Dim Orden As New ListViewColumnSorter

            ModuloComun.OrdenarListView(0, Lista, Orden)
            Assert.Equal({"9", "10", "100"}, Columna(Lista, 0))
            ModuloComun.OrdenarListView(0, Lista, Orden)
            Assert.Equal({"100", "10", "9"}, Columna(Lista, 0))
            ModuloComun.OrdenarListView(1, Lista, Orden)
            Assert.Equal({"15/12/2023", "02/01/2024", "03/01/2024"}, Columna(Lista, 1))
            ModuloComun.OrdenarListView(2, Lista, Orden)
            Assert.Equal({"Alfa", "beta", "gamma"}, Columna(Lista, 2))

            Lista.ListViewItemSorter = New ListViewItemComparer(0, 1)
            Assert.Equal({"100", "10", "9"}, Columna(Lista, 0))
        End Using
    End Sub

    <Fact>
    Public Sub ListaConColumnasPorTagYColorDeFila()
        ' As the lists of delivery notes and repairs: each column shows the field named by its Tag.
        Dim Datos As New DataTable
        Datos.Columns.Add("NAlbaran")
        Datos.Columns.Add("Cliente")
        Datos.Columns.Add("ColorFila", GetType(Integer))
        Datos.Columns.Add("IndiceImagen")
        Datos.Columns.Add("ColorPrimeraCol", GetType(Integer))
        Datos.Rows.Add("A0001", "Talleres Sur", Color.LightPink.ToArgb, "23", Color.LightSalmon.ToArgb)
        Using Lista As New ListView
            Lista.Columns.Add("Cliente").Tag = "Cliente"
            Lista.Columns.Add("Albarán").Tag = "NAlbaran"
            ModuloComun.ActualizarDatosTabla(Datos, Lista, "ColorFila", 1, "IndiceImagen", "ColorPrimeraCol")
            Dim Elemento As ListViewItem = Lista.Items(0)
            Assert.Equal("Talleres Sur", Elemento.Text)
            Assert.Equal("A0001", Elemento.SubItems(1).Text)
            Assert.Equal(Color.LightPink.ToArgb, Elemento.SubItems(1).BackColor.ToArgb)
            Assert.Equal(Color.LightSalmon.ToArgb, Elemento.SubItems(0).BackColor.ToArgb)
            Assert.Equal(23, Elemento.ImageIndex)
        End Using

        ' The plain lists: first field first, then the rest; ListaData2 numbers the rows.
        Dim Ds As New DataSet
        Ds.Tables.Add(Datos.Copy)
        Using Lista As New ListView
            ModuloComun.ListaData2(Ds, Lista, 0, True)
            Assert.Equal("1", Lista.Items(0).Text)
            Assert.Equal("A0001", Lista.Items(0).SubItems(1).Text)
            ModuloComun.ListaData(Ds, Lista, 0, False)
            Assert.Equal("A0001", Lista.Items(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub FechaDeVencimientoEditadaEnLaRejilla()
        ' The due-date column of the invoice forms keeps the date as dd/MM/yyyy text. Under Mono the
        ' text cell edits with its own text box, where the date is typed.
        Using Formulario As New Form, Rejilla As New DataGridView
            Rejilla.Columns.Add(New DataGridDatePickerColumna)
            Formulario.Controls.Add(Rejilla)
            Formulario.Show()
            Rejilla.Rows.Add("01/02/2024")
            Rejilla.CurrentCell = Rejilla.Rows(0).Cells(0)
            Assert.True(Rejilla.BeginEdit(True))
            Rejilla.EditingControl.Text = "15/03/2024"
            Rejilla.NotifyCurrentCellDirty(True)
            Assert.True(Rejilla.EndEdit())
            Assert.Equal("15/03/2024", Rejilla.Rows(0).Cells(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub TextoEnBrutoALaImpresoraPorSuNombre()
        ' Tickets and dot-matrix delivery notes: the bytes reach the printer as they are (one byte
        ' a character, control codes included), here through the winspool stand-in's file.
        Dim Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "impresoras" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("NORNELOR_DISPOSITIVOS", Carpeta)
        Assert.True(ModuloComun.RawPrinterHelper.SendStringToPrinter("EPSON LX", "Albaran: 1" & vbCrLf))
        Assert.True(ModuloComun.RawPrinterHelper.SendStringToPrinter("EPSON LX", Chr(27) & "i" & ModuloComun.QuitarAcentos("Cañería")))
        Assert.Equal(System.Text.Encoding.ASCII.GetBytes("Albaran: 1" & vbCrLf & Chr(27) & "iCaneria"), IO.File.ReadAllBytes(IO.Path.Combine(Carpeta, "EPSON LX.prn")))
        IO.Directory.Delete(Carpeta, True)
    End Sub

    <Fact>
    Public Sub ModulosSegunLosPermisosDelUsuario()
        Dim Permisos As New DataTable
        Permisos.Columns.Add("ID")
        Permisos.Columns.Add("Nombre")
        Permisos.Columns.Add("Valor", GetType(Boolean))
        Permisos.Rows.Add("6", "ORDENES", True)
        Permisos.Rows.Add("8", "ALMACENES", False)
        ModuloComun.DatosPermisos = Permisos
        ModuloComun.DatosSubpermisos = New DataTable
        Assert.True(ModuloComun.moduloOrdenes)
        Assert.False(ModuloComun.moduloAlmacenes)
        Assert.False(ModuloComun.moduloICECAT)
    End Sub

    Private Shared Function Columna(ByVal Lista As ListView, ByVal Indice As Integer) As String()
        Dim Textos As New List(Of String)
        For Each Elemento As ListViewItem In Lista.Items
            Textos.Add(Elemento.SubItems(Indice).Text)
        Next
        Return Textos.ToArray
    End Function

End Class
