' Prints product labels on a label printer driven through Ezttnt.dll, and collects label data for
' later printing. ImprimirEtiqueta opens the port named in ImpresorasDef.PuertoEtiq and checks the
' printer is ready. It then reads a label design file line by line: "V" lines bind numbered
' variables to the article fields passed in, "^Vnn" placeholders in every line are replaced, and
' each line is sent to the printer before the port is closed. BuscaCaracter locates the field name
' inside a variable line. AñadirEtiq appends formatted copies of one article to the shared
' BufferEtiq array, always writing into its last slot and then growing it by one.
Option Strict Off
Option Explicit On

Imports GestServicios.ComunTPV

Module ImpresionEtiquetas
   Public Declare Function WritePrivateProfileString Lib "Kernel32" _
   Alias "WritePrivateProfileStringA" (ByVal AppName As String, _
   ByVal KeyName As String, ByVal keydefault As String, _
   ByVal filename As String) As Long

   ''' <summary>
   ''' openport takes the port as a numeric string; ImprimirEtiqueta maps port names to these
   ''' numbers.
   ''' </summary>
   Public Declare Sub openport Lib "Ezttnt.dll" (ByVal no As String)
   Public Declare Sub sendcommand Lib "Ezttnt.dll" (ByVal command As String)
   Public Declare Sub closeport Lib "Ezttnt.dll" ()
   ''' <summary>
   ''' ImprimirEtiqueta treats a return of 0 as the printer being off or unreachable.
   ''' </summary>
   Public Declare Function isready Lib "Ezttnt.dll" () As Integer

   Public Function ImprimirEtiqueta(ByVal CodArticulo As String, ByVal Familia As String, ByVal Marca As String, _
         ByVal Nombre As String, ByVal Descripcion As String, ByVal RefFab As String, ByVal CodPropio As String, _
         ByVal CosteSinIva As String, ByVal CosteIvaInc As String, ByVal TipoIvaCompra As String, _
         ByVal BeneficioPor As String, ByVal Beneficio As String, ByVal PrecioSinIva As String, ByVal PVP As String, _
         ByVal TipoIvaVenta As String, ByVal PVP1 As String, ByVal PVP2 As String, ByVal PVP3 As String, _
         ByVal GrupoTallas As String, ByVal NomGrupoTallas As String, ByVal Talla As String, ByVal DescTalla As String, _
         ByVal RutaEtiqueta As String, ByVal CodBarras As String)
      Dim Ssql As String
      Dim objFichAux As IO.StreamReader
      Dim NumUltimaVarS As Integer
      ' Holds the value of each label variable, indexed by the two digits after "V", so numbers 0
      ' to 99.
      Dim Reg(99) As String
      Dim valor As Object
      Dim VarS As Integer
      Dim CadenaVarB As String

      ' Busco el número de la última Variable auxiliar o simple que haya en el diseño de la etiqueta
      ' y las doy de alta en el registro.

      '' Abro el puerto de la impresora de etiquetas.
      valor = ImpresorasDef.PuertoEtiq
      ' Maps LPT1, COM1 to COM4 and LPT2 to the numbers 0 to 5; any other name leaves openport
      ' uncalled, but isready is still checked below.
      Select Case valor
         Case "LPT1"
            openport ("0")
         Case "COM1"
            openport ("1")
         Case "COM2"
            openport ("2")
         Case "COM3"
            openport ("3")
         Case "COM4"
            openport ("4")
         Case "LPT2"
            openport ("5")
      End Select

      '' Compruebo que esté encendida la encendida su encendido
      If isready() = 0 Then
         MsgBox("La impresora de etiquetas está apagada o no se han configurado correctamente las comunicaciones",
                MsgBoxStyle.Information)
         ' The port is closed before leaving so a failed check does not leave it open.
         closeport()
         Exit Function
      End If

      ' Empiezo a leer las instrucciones de la etiqueta.
      Try
      ' Opened inside Try so the Finally block closes both the file and the port even if reading
      ' or sending fails.
      objFichAux = New IO.StreamReader(RutaEtiqueta)

      ' Primer Ciclo Do Loop.
      Do
         ' Leo el <Objeto> de la etiqueta
         CadenaVarB = objFichAux.ReadLine
         ' A variable line such as "V05,X,PVP" gives VarS = 5 from the two characters after V; the
         ' text after the second comma, upper-cased, picks the field, here PVP, stored in Reg(5).
         If Microsoft.VisualBasic.Left(CadenaVarB, 1) = "V" Then
            ' Saco el Número de la Variable simple o Auxiliar
            VarS = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(CadenaVarB, 2, 2))
            ' Keeps NumUltimaVarS one past the highest variable number seen so far, which bounds
            ' the substitution loop; with V05 it becomes 6. Only variables defined on this or
            ' earlier lines are substituted.
            If NumUltimaVarS < VarS + 1 Then NumUltimaVarS = VarS + 1
            ' With "V05,X,PVP" the second comma is at position 6, so Mid starts at 7 and yields
            ' "PVP".
            Ssql = Microsoft.VisualBasic.UCase(Microsoft.VisualBasic.Mid(CadenaVarB, BuscaCaracter(CadenaVarB, ",", 2) + 1))
            ' A field name that matches no case leaves that Reg entry unchanged.
            Select Case Ssql
               Case "CODARTICULO"
                  Reg(VarS) = CodArticulo
               Case "FAMILIA"
                  Reg(VarS) = Familia
               Case "MARCA"
                  Reg(VarS) = Marca
               Case "NOMBRE"
                  Reg(VarS) = Nombre
               Case "DESCRIPCION"
                  Reg(VarS) = Descripcion
               Case "REFFAB"
                  Reg(VarS) = RefFab
               Case "CODPROPIO"
                  Reg(VarS) = CodPropio
               Case "COSTESINIVA"
                  Reg(VarS) = CosteSinIva
               Case "COSTEIVAINC"
                  Reg(VarS) = CosteIvaInc
               Case "TIPOIVACOMPRA"
                  Reg(VarS) = TipoIvaCompra
               Case "BENEFICIO(%)"
                  Reg(VarS) = BeneficioPor
               Case "BENEFICIO"
                  Reg(VarS) = Beneficio
               Case "PRECIOSINIVA"
                  Reg(VarS) = PrecioSinIva
               Case "TIPOIVAVENTA"
                  Reg(VarS) = TipoIvaVenta
               Case "PVP"
                  Reg(VarS) = PVP
               Case "PVP1"
                  Reg(VarS) = PVP1
               Case "PVP2"
                  Reg(VarS) = PVP2
               Case "PVP3"
                  Reg(VarS) = PVP3
               Case "GRUPOTALLAS"
                  Reg(VarS) = GrupoTallas
               Case "NOMGRUPOTALLAS"
                  Reg(VarS) = NomGrupoTallas
               Case "TALLA"
                  Reg(VarS) = Talla
               Case "DESCTALLA"
                  Reg(VarS) = DescTalla
               Case "CODBARRAS"
                  Reg(VarS) = CodBarras
            End Select
         End If
         ' Segúna instrucción transforme los parametros a imprimir en la variable Mensaje
         For VarS = 0 To NumUltimaVarS - 1
            ' Every line, including the "V" definition lines themselves, gets substituted and
            ' sent. In VB string comparison Nothing equals "", so blank lines and the end-of-file
            ' Nothing are skipped here and below; the loop ends only when ReadLine returns
            ' Nothing.
            If CadenaVarB <> "" Then CadenaVarB = Replace(CadenaVarB, "^V" & Format(VarS, "00"), Reg(VarS))
         Next
         ' Mando a imprimir la instrucción ya traducida a la impresora de etiquetas.
         If CadenaVarB <> "" Then
            ' Accents are stripped and a carriage return ends each command sent to the printer.
            sendcommand(ModuloComun.QuitarAcentos(CadenaVarB) & Chr(13))
         End If
      Loop Until CadenaVarB Is Nothing

      Finally
      ' Runs on success, exception, and normal end of file alike.
      If objFichAux IsNot Nothing Then objFichAux.Close()

      '' Por último cierro el puerto de la impresora y dejo libres los registros y variables utilizadas
      closeport()
      End Try
   End Function

   ''' <summary>
   ''' Returns the 1-based position of the Posicion-th occurrence of Caracter in Texto, or -1 if
   ''' there are fewer; BuscaCaracter("V05,X,PVP", ",", 2) returns 6. For a multi-character
   ''' Caracter, overlapping matches are each counted.
   ''' </summary>
   Public Function BuscaCaracter(Texto As String, Caracter As String, Optional Posicion As Integer = 1) As Integer
      BuscaCaracter = -1
      Dim Cont As Integer = 0
      For I As Integer = 1 To Len(Texto)
         If Mid(Texto, I, Len(Caracter)) = Caracter Then
            Cont += 1
            If Cont = Posicion Then
               BuscaCaracter = I
               Exit For
            End If
         End If
      Next
   End Function

   ''' <summary>
   ''' Adds Num identical label records, so Num of 0 or less adds nothing.
   ''' </summary>
   Public Sub AñadirEtiq(ByVal Num As Integer, ByVal CodArticulo As String, ByVal Familia As String,
                         ByVal Marca As String, ByVal Nombre As String, ByVal Descripcion As String,
                         ByVal RefFab As String, ByVal CodPropio As String, ByVal CodBarras As String,
                         ByVal CosteSinIva As Double, ByVal CosteIvaInc As Double, ByVal TipoIvaCompra As String,
                         ByVal BeneficioPor As Double, ByVal Beneficio As Double, ByVal PrecioSinIva As Double,
                         ByVal TipoIvaVenta As String, ByVal PVP As Double, ByVal PVP1 As Double, ByVal PVP2 As Double,
                         ByVal PVP3 As Double, ByVal RutaEtiq As String, ByVal TipoEtiq As String, Optional ByVal Peso As Double = 0)
      Dim NumReg As Integer
      For NumReg = 1 To Num
         ' Always fills the last element, so BufferEtiq must already hold at least one element
         ' before the first call.
         BufferEtiq(BufferEtiq.GetLength(0) - 1).CodArticulo = CodArticulo
         BufferEtiq(BufferEtiq.GetLength(0) - 1).Familia = Familia
         BufferEtiq(BufferEtiq.GetLength(0) - 1).Marca = Marca
         BufferEtiq(BufferEtiq.GetLength(0) - 1).Nombre = Nombre
         BufferEtiq(BufferEtiq.GetLength(0) - 1).Descripcion = Descripcion
         BufferEtiq(BufferEtiq.GetLength(0) - 1).RefFab = RefFab
         BufferEtiq(BufferEtiq.GetLength(0) - 1).CodPropio = CodPropio
         ' Cost values use the thousands pattern completed by the decimal suffix in
         ' ComunTPV.DecimCompra; sale values below use ModuloComun.DecimVenta instead.
         BufferEtiq(BufferEtiq.GetLength(0) - 1).CosteSinIva = Format(CosteSinIva, "###,###,##" & ComunTPV.DecimCompra)
         BufferEtiq(BufferEtiq.GetLength(0) - 1).CosteIvaInc = Format(CosteIvaInc, "###,###,##" & ComunTPV.DecimCompra)
         BufferEtiq(BufferEtiq.GetLength(0) - 1).TipoIvaCompra = TipoIvaCompra
         ' The profit percentage is always shown with exactly two decimals, whatever the decimal
         ' settings.
         BufferEtiq(BufferEtiq.GetLength(0) - 1).BeneficioPor = Format(BeneficioPor, "###,###,##0.00")
         BufferEtiq(BufferEtiq.GetLength(0) - 1).Beneficio = Format(Beneficio, "###,###,##" & ModuloComun.DecimVenta)
         BufferEtiq(BufferEtiq.GetLength(0) - 1).PrecioSinIva = Format(PrecioSinIva, "###,###,##" & ModuloComun.DecimVenta)
         BufferEtiq(BufferEtiq.GetLength(0) - 1).TipoIvaVenta = TipoIvaVenta
         BufferEtiq(BufferEtiq.GetLength(0) - 1).PVP = Format(PVP, "###,###,##" & ModuloComun.DecimVenta)
         BufferEtiq(BufferEtiq.GetLength(0) - 1).PVP1 = Format(PVP1, "###,###,##" & ModuloComun.DecimVenta)
         BufferEtiq(BufferEtiq.GetLength(0) - 1).PVP2 = Format(PVP2, "###,###,##" & ModuloComun.DecimVenta)
         BufferEtiq(BufferEtiq.GetLength(0) - 1).PVP3 = Format(PVP3, "###,###,##" & ModuloComun.DecimVenta)
         ' Size fields are left blank here; ImprimirEtiqueta receives them as separate parameters.
         BufferEtiq(BufferEtiq.GetLength(0) - 1).GrupoTallas = ""
         BufferEtiq(BufferEtiq.GetLength(0) - 1).NomGrupoTallas = ""
         BufferEtiq(BufferEtiq.GetLength(0) - 1).Talla = ""
         BufferEtiq(BufferEtiq.GetLength(0) - 1).DescTalla = ""
         BufferEtiq(BufferEtiq.GetLength(0) - 1).CodBarras = CodBarras
         ' Codes are wrapped in asterisks for barcode rendering, kept alongside the plain
         ' CodBarras.
         BufferEtiq(BufferEtiq.GetLength(0) - 1).CodBarrasBar = "*" & CodBarras & "*"
         BufferEtiq(BufferEtiq.GetLength(0) - 1).CodPropioBarras = "*" & CodPropio & "*"
         BufferEtiq(BufferEtiq.GetLength(0) - 1).RutaEtiq = RutaEtiq
         BufferEtiq(BufferEtiq.GetLength(0) - 1).TipoEtiq = TipoEtiq
         BufferEtiq(BufferEtiq.GetLength(0) - 1).Peso = Peso
         ' Grows the array by one, keeping the data; starting from length 1, Num = 3 leaves length
         ' 4 with three filled records and an empty last slot for the next call.
         ReDim Preserve BufferEtiq(BufferEtiq.GetLength(0))
      Next
   End Sub

End Module
