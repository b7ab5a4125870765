''' <summary>
''' Funciones de los cuadros de texto de fechas e importes y de los campos obligatorios. El formato
''' de lo que se escribe (FormatoTextBox) está en ModuloComun.
''' </summary>
Public Module FuncionesTextBox

    ''' <summary>
    ''' Formatos de FormatoTextBox: Codigo sólo dígitos, Numero número con decimales y signo,
    ''' Texto cualquier texto.
    ''' </summary>
    Public Enum TextBoxFormat
        Codigo = 1
        Numero = 6
        Texto = 55
    End Enum

    ''' <summary>
    ''' Al perder el foco, deja el número con los decimales dados (12,5 con 4 da 12,5000). Un texto
    ''' que no es un número se deja como está.
    ''' </summary>
    Public Sub FormatoDecimal(ByVal Caja As Object, ByVal Decimales As Integer)
        Dim Cuadro As Control = TryCast(Caja, Control)
        If Cuadro Is Nothing OrElse Not IsNumeric(Cuadro.Text) Then Exit Sub
        Cuadro.Text = Format(CDbl(Cuadro.Text), IIf(Decimales > 0, "0." & StrDup(Decimales, "0"), "0"))
    End Sub

    ''' <summary>
    ''' Mientras se escribe una fecha, pone las barras: al escribir el tercer dígito del día o del
    ''' mes se inserta la barra que falta (010 pasa a 01/0 y 01/022 a 01/02/2).
    ''' </summary>
    Public Sub FormatoFecha(ByVal Caja As Object)
        Dim Cuadro As TextBoxBase = TryCast(Caja, TextBoxBase)
        If Cuadro Is Nothing Then Exit Sub
        Dim Texto As String = Cuadro.Text
        If Texto Like "###" Then
            Cuadro.Text = Left(Texto, 2) & "/" & Mid(Texto, 3)
        ElseIf Texto Like "##/###" Then
            Cuadro.Text = Left(Texto, 5) & "/" & Mid(Texto, 6)
        Else
            Exit Sub
        End If
        Cuadro.SelectionStart = Len(Cuadro.Text)
    End Sub

    ''' <summary>
    ''' Al perder el foco, comprueba la fecha escrita: una fecha válida se deja como dd/MM/yyyy y
    ''' una que no lo es se avisa y se borra.
    ''' </summary>
    Public Sub CompruebaFecha(ByVal Caja As Object)
        Dim Cuadro As TextBoxBase = TryCast(Caja, TextBoxBase)
        If Cuadro Is Nothing OrElse Trim(Cuadro.Text) = "" Then Exit Sub
        If IsDate(Cuadro.Text) Then
            Cuadro.Text = Format(CDate(Cuadro.Text), "dd/MM/yyyy")
        Else
            MsgBox("La fecha " & Cuadro.Text & " no es correcta.", MsgBoxStyle.Exclamation)
            Cuadro.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Selecciona todo el texto del cuadro al entrar en él.
    ''' </summary>
    Public Sub SeleccionaTexto(ByVal Caja As Object)
        Dim Cuadro As TextBoxBase = TryCast(Caja, TextBoxBase)
        If Cuadro IsNot Nothing Then Cuadro.SelectAll()
    End Sub

    ''' <summary>
    ''' Devuelve True si el cuadro está vacío, después de avisar de que falta el dato (Descripcion,
    ''' p. ej. "el importe del movimiento") y de poner el foco en él.
    ''' </summary>
    Public Function EnBlanco(ByVal Caja As TextBox, ByVal Descripcion As String) As Boolean
        If Trim(Caja.Text) <> "" Then Return False
        MsgBox("Debe indicar " & Descripcion & ".", MsgBoxStyle.Exclamation)
        Caja.Focus()
        Return True
    End Function

    ''' <summary>
    ''' Devuelve los caracteres del texto que están en Permitidos, a partir de la posición Inicio
    ''' (desde 1) y con Longitud caracteres como mucho (-1: hasta el final).
    ''' </summary>
    Public Function PermitirCaracteres(ByVal Texto As String, ByVal Permitidos As String, ByVal Inicio As Integer, ByVal Longitud As Integer) As String
        Dim Parte As String = IIf(Longitud < 0, Mid(Texto, Inicio), Mid(Texto, Inicio, Math.Max(Longitud, 0)))
        Dim Resultado As New System.Text.StringBuilder
        For Each c As Char In Parte
            If InStr(Permitidos, c) > 0 Then Resultado.Append(c)
        Next
        Return Resultado.ToString
    End Function

End Module
