''' <summary>
''' Utilidades de texto: campos de ancho fijo de los ficheros bancarios y de los tickets, y el
''' importe en letra de los recibos.
''' </summary>
Public Module Utilidades

    ''' <summary>
    ''' Campo alfanumérico de ancho fijo: el texto alineado a la izquierda y rellenado con Caracter
    ''' hasta Longitud. Un texto más largo se deja entero.
    ''' </summary>
    Public Function RellenaCaracter(ByVal Texto As String, ByVal Longitud As Integer, ByVal Caracter As String) As String
        If Len(Texto) >= Longitud Then Return Texto
        Return Texto & StrDup(Longitud - Len(Texto), Caracter)
    End Function

    ''' <summary>
    ''' Campo libre de un registro de ancho fijo: Longitud espacios.
    ''' </summary>
    Public Function Libre(ByVal Longitud As Integer) As String
        Return Space(Longitud)
    End Function

    ''' <summary>
    ''' Código con ceros a la izquierda hasta Longitud ("1" con 2 da "01").
    ''' </summary>
    Public Function Rellena(ByVal Texto As String, ByVal Longitud As Integer) As String
        If Len(Texto) >= Longitud Then Return Texto
        Return StrDup(Longitud - Len(Texto), "0") & Texto
    End Function

    ''' <summary>
    ''' El importe en letra, en euros y céntimos: 1234,5 da "mil doscientos treinta y cuatro euros
    ''' con cincuenta céntimos".
    ''' </summary>
    Public Function Moneda_A_Letras(ByVal Importe As Double) As String
        Dim Total As Decimal = Math.Round(CDec(Math.Abs(Importe)), 2)
        Dim Euros As Long = Decimal.Truncate(Total)
        Dim Centimos As Integer = CInt((Total - Euros) * 100)
        Dim Texto As String = NumeroALetras(Euros, True) & IIf(Euros = 1, " euro", " euros")
        If Centimos > 0 Then
            Texto &= " con " & NumeroALetras(Centimos, True) & IIf(Centimos = 1, " céntimo", " céntimos")
        End If
        If Importe < 0 Then Texto = "menos " & Texto
        Return Texto
    End Function

    ''' <summary>
    ''' El número en letra. Con Apocope, el uno final delante de un nombre masculino se acorta
    ''' (un, veintiún, treinta y un).
    ''' </summary>
    Private Function NumeroALetras(ByVal Numero As Long, ByVal Apocope As Boolean) As String
        If Numero = 0 Then Return "cero"
        If Numero >= 1000000 Then
            Dim Millones As Long = Numero \ 1000000
            Dim Texto As String = IIf(Millones = 1, "un millón", NumeroALetras(Millones, True) & " millones")
            If Numero Mod 1000000 > 0 Then Texto &= " " & NumeroALetras(Numero Mod 1000000, Apocope)
            Return Texto
        End If
        If Numero >= 1000 Then
            Dim Miles As Long = Numero \ 1000
            Dim Texto As String = IIf(Miles = 1, "mil", NumeroALetras(Miles, True) & " mil")
            If Numero Mod 1000 > 0 Then Texto &= " " & NumeroALetras(Numero Mod 1000, Apocope)
            Return Texto
        End If
        If Numero >= 100 Then
            If Numero = 100 Then Return "cien"
            Dim Centenas() As String = {"", "ciento", "doscientos", "trescientos", "cuatrocientos", "quinientos", "seiscientos", "setecientos", "ochocientos", "novecientos"}
            Dim Texto As String = Centenas(Numero \ 100)
            If Numero Mod 100 > 0 Then Texto &= " " & NumeroALetras(Numero Mod 100, Apocope)
            Return Texto
        End If

        Dim Unidades() As String = {"", "uno", "dos", "tres", "cuatro", "cinco", "seis", "siete", "ocho", "nueve",
                                    "diez", "once", "doce", "trece", "catorce", "quince", "dieciséis", "diecisiete", "dieciocho", "diecinueve",
                                    "veinte", "veintiuno", "veintidós", "veintitrés", "veinticuatro", "veinticinco", "veintiséis", "veintisiete", "veintiocho", "veintinueve"}
        Dim Decenas() As String = {"", "", "", "treinta", "cuarenta", "cincuenta", "sesenta", "setenta", "ochenta", "noventa"}
        Dim Resultado As String
        If Numero < 30 Then
            Resultado = Unidades(Numero)
        Else
            Resultado = Decenas(Numero \ 10)
            If Numero Mod 10 > 0 Then Resultado &= " y " & Unidades(Numero Mod 10)
        End If
        If Apocope And Numero Mod 10 = 1 And Numero <> 11 Then
            Resultado = Left(Resultado, Len(Resultado) - 1)
            If Numero = 21 Then Resultado = "veintiún"
        End If
        Return Resultado
    End Function

End Module
