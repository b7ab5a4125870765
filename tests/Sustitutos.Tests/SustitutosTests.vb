Imports System.IO
Imports System.Text
Imports System.Threading
Imports Xunit

''' <summary>The stand-ins in stubs/ that do real work: formatting, report export, serial port, label printer.</summary>
Public Class SustitutosTests

    ''' <summary>
    ''' Exposes the protected OnKeyPress and OnLeave so tests can drive keystrokes and loss of focus
    ''' without a form.
    ''' </summary>
    Private Class CajaFormato
        Inherits TextBoxConFormatoVB.FormattedTextBoxVB
        ''' <summary>
        ''' Returns the event args so the caller can inspect Handled and any KeyChar the control
        ''' rewrote.
        ''' </summary>
        Public Function Teclea(ByVal c As Char) As KeyPressEventArgs
            Dim e As New KeyPressEventArgs(c)
            OnKeyPress(e)
            Return e
        End Function
        Public Sub Sale()
            OnLeave(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' Formatting is applied on leave, so the text is set with a comma separator, leave is fired,
    ''' and the resulting text is returned.
    ''' </summary>
    Private Shared Function Formatea(ByVal Formato As TextBoxConFormatoVB.tbFormats, ByVal Decimales As Byte, ByVal Texto As String) As String
        Using Caja As New CajaFormato With {.Format = Formato, .Decimals = Decimales, .DecSeparator = ","c, .Text = Texto}
            Caja.Sale()
            Return Caja.Text
        End Using
    End Function

    <Fact>
    Public Sub FormattedTextBoxVB_FormateaNumerosImportesYPorcentajes()
        Assert.Equal("12,50", Formatea(TextBoxConFormatoVB.tbFormats.Euros, 2, "12,5"))
        ' -3,14159 rounds to four decimals, giving -3,1416.
        Assert.Equal("-3,1416", Formatea(TextBoxConFormatoVB.tbFormats.Currency, 4, "-3,14159"))
        ' This format yields two decimals even though Decimals is 4.
        Assert.Equal("7,00", Formatea(TextBoxConFormatoVB.tbFormats.MONEY_DEC_2, 4, "7"))
        ' A percentage is capped: 150 becomes 100,00.
        Assert.Equal("100,00", Formatea(TextBoxConFormatoVB.tbFormats.Porcentaje, 2, "150"))
        Assert.Equal("", Formatea(TextBoxConFormatoVB.tbFormats.dec, 2, ""))
        Using Caja As New CajaFormato With {.Format = TextBoxConFormatoVB.tbFormats.Number, .Decimals = 2}
            ' In Number format, letters and the minus sign are swallowed, and '.' is rewritten to
            ' the comma separator. After switching to Euro, the minus sign is allowed.
            Assert.True(Caja.Teclea("a"c).Handled)
            Assert.True(Caja.Teclea("-"c).Handled)
            Assert.Equal(","c, Caja.Teclea("."c).KeyChar)
            Caja.Format = TextBoxConFormatoVB.tbFormats.Euro
            Assert.False(Caja.Teclea("-"c).Handled)
        End Using
    End Sub

    <Fact>
    Public Sub Informe_ExportadoAPdf_MuestraLasFilasDadas()
        Dim Datos As New DataSet("DatosImp")
        Dim Lineas As DataTable = Datos.Tables.Add("Lineas")
        Lineas.Columns.Add("Articulo")
        Lineas.Columns.Add("Cantidad", GetType(Integer))
        Lineas.Rows.Add("Tornillo M4", 12)
        Lineas.Rows.Add("Arandela", 30)
        ' SinFilas has a column but no rows, so it must not appear in the export.
        Datos.Tables.Add("SinFilas").Columns.Add("Nada")
        Dim Informe As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Informe.SetDataSource(Datos)
        Dim Fichero As String = Path.Combine(Path.GetTempPath(), "informe-" & Guid.NewGuid().ToString("N") & ".pdf")
        Informe.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Fichero)
        Try
            ' Code page 28591 maps each byte to one character, so the page's content stream can be
            ' searched as text.
            Dim Pagina As String = Encoding.GetEncoding(28591).GetString(New iTextSharp.text.pdf.PdfReader(Fichero).GetPageContent(1))
            ' Each row appears as a PDF string operand, with the header first and the columns
            ' joined by " | ".
            Assert.Contains("(Articulo | Cantidad)", Pagina)
            Assert.Contains("(Tornillo M4 | 12)", Pagina)
            Assert.Contains("(Arandela | 30)", Pagina)
            Assert.DoesNotContain("SinFilas", Pagina)
        Finally
            File.Delete(Fichero)
        End Try
    End Sub

    <Fact>
    Public Sub MSComm_LoEscritoLlegaAlOtroExtremoDelPuerto()
        Dim Carpeta As String = Path.Combine(Path.GetTempPath(), "puertos-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Carpeta)
        ' The serial-port control finds its COM devices in the folder that this environment
        ' variable names.
        Environment.SetEnvironmentVariable("NORNELOR_DISPOSITIVOS", Carpeta)
        ' socat joins two pseudo-terminals: COM5 and COM6 are the two ends of one cable.
        Dim Socat As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Carpeta & "/COM5 pty,raw,echo=0,link=" & Carpeta & "/COM6") With {.UseShellExecute = False})
        Try
            ' One deadline of 10 seconds covers both waiting for the links and waiting for the
            ' data.
            Dim Limite As DateTime = DateTime.Now.AddSeconds(10)
            While Not (File.Exists(Carpeta & "/COM5") AndAlso File.Exists(Carpeta & "/COM6")) AndAlso DateTime.Now < Limite
                Thread.Sleep(50)
            End While
            Using Visor As New AxMSCommLib.AxMSComm, Otro As New AxMSCommLib.AxMSComm
                Visor.CommPort = 5
                Otro.CommPort = 6
                Visor.PortOpen = True
                Otro.PortOpen = True
                Visor.Output = Chr(12) & "Total: 9,95 " & Chr(128)
                Visor.Output = New Byte() {13, 10}
                ' Nothing may remain queued after writing.
                Assert.Equal(0, Visor.OutBufferCount)
                Dim Recibido As String = ""
                ' 16 characters are expected: 1 control character + 12 text characters + 1 high
                ' character + CR LF.
                While Recibido.Length < 16 AndAlso DateTime.Now < Limite
                    Recibido &= Otro.Input
                    Thread.Sleep(20)
                End While
                Assert.Equal(Chr(12) & "Total: 9,95 " & Chr(128) & vbCrLf, Recibido)
                Visor.PortOpen = False
                Assert.False(Visor.PortOpen)
            End Using
        Finally
            ' socat is stopped and the folder removed even when an assertion fails.
            Socat.Kill()
            Socat.WaitForExit()
            Directory.Delete(Carpeta, True)
        End Try
    End Sub

    Public Declare Sub openport Lib "Ezttnt.dll" (ByVal no As String)
    Public Declare Sub sendcommand Lib "Ezttnt.dll" (ByVal command As String)
    Public Declare Sub closeport Lib "Ezttnt.dll" ()
    Public Declare Function isready Lib "Ezttnt.dll" () As Integer

    <Fact>
    Public Sub Ezttnt_LaEtiquetaEnviadaQuedaEnElFicheroDeSuPuerto()
        Dim Carpeta As String = Path.Combine(Path.GetTempPath(), "etiquetas-" & Guid.NewGuid().ToString("N"))
        ' Nothing here creates the folder, so opening or writing the port must create it. The
        ' cleanup deletes it only if it exists.
        Environment.SetEnvironmentVariable("NORNELOR_DISPOSITIVOS", Carpeta)
        Try
            ' isready reports 0 before opening and after closing, and nonzero while the port is
            ' open.
            Assert.Equal(0, isready())
            openport("2")
            Assert.NotEqual(0, isready())
            sendcommand("^Q25,3" & Chr(13))
            sendcommand("AB,20,20,1,1,0,0,Tornillo M4" & Chr(13))
            sendcommand("E" & Chr(13))
            closeport()
            Assert.Equal(0, isready())
            ' Each command carries its own CR, so the port file holds them concatenated in sending
            ' order. The file is named after the port number given to openport.
            Assert.Equal("^Q25,3" & vbCr & "AB,20,20,1,1,0,0,Tornillo M4" & vbCr & "E" & vbCr, File.ReadAllText(Path.Combine(Carpeta, "Ezttnt-puerto2.txt")))
        Finally
            If Directory.Exists(Carpeta) Then Directory.Delete(Carpeta, True)
        End Try
    End Sub

End Class
