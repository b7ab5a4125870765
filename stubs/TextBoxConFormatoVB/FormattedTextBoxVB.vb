' Stand-in for the TextBoxConFormatoVB control library (FormattedTextBoxVB, a TextBox that formats
' numbers). Written from its callers: the text stays a plain number with DecSeparator as decimal
' separator (the forms read Text and calculate with it), so the formatting is: only the characters of
' a number can be typed (a minus sign only where the format takes one, "." or "," typed as the
' separator), and on leaving the box the value is written with Decimals decimals (two for
' MONEY_DEC_2); a percentage stays between 0 and 100. A box whose own TextChanged takes the
' separator out again (the codes of family, subfamily, group and brand, digits only) keeps the
' text as typed on leaving.
Imports System.Globalization

Namespace TextBoxConFormatoVB

    ' The names that the designer files use; several are synonyms. dlgGrupos sets 7 on the margin box
    ' that dlgSubfamilias sets to Porcentaje.
    Public Enum tbFormats
        Number = 0
        Numeric = 1
        dec = 2
        [Decimal] = 3
        fmtDecimals = 4
        HundredThousandsDec = 5
        SignedFloatingPointNumber = 6
        Porcentaje = 7
        DoubleSign = 8
        Currency = 9
        MONEY = 10
        MONEY_DEC_2 = 11
        Euro = 12
        Euros = 13
        Moneda = 14
        tbImporte = 15
    End Enum

    ' The kinds of box that FormatoTextBox knows (its codes: 1 numbers, 55 text).
    Public Enum Formatos
        Numerico = 1
        Texto = 55
    End Enum

    Public Class FormattedTextBoxVB
        Inherits System.Windows.Forms.TextBox

        Public Property Format() As tbFormats = tbFormats.Number
        Public Property Decimals() As Byte = 2
        Public Property DecSeparator() As Char = ","c
        ' Further characters that may be typed.
        Public Property UserValues() As String

        Private ReadOnly Property ConSigno() As Boolean
            Get
                Return Format = tbFormats.SignedFloatingPointNumber OrElse Format = tbFormats.DoubleSign OrElse Format >= tbFormats.Currency
            End Get
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            Dim c As Char = e.KeyChar
            If Char.IsControl(c) OrElse Char.IsDigit(c) OrElse (UserValues <> "" AndAlso UserValues.IndexOf(c) >= 0) Then
            ElseIf (c = "."c OrElse c = ","c OrElse c = DecSeparator) AndAlso Decimals > 0 AndAlso Not Text.Remove(SelectionStart, SelectionLength).Contains(DecSeparator) Then
                e.KeyChar = DecSeparator
            ElseIf c = "-"c AndAlso ConSigno AndAlso SelectionStart = 0 AndAlso Not Text.Remove(SelectionStart, SelectionLength).Contains("-") Then
            Else
                e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Dim Valor As Decimal
            If Decimal.TryParse(Text.Replace(DecSeparator, "."c), NumberStyles.Number, CultureInfo.InvariantCulture, Valor) Then
                If Format = tbFormats.Porcentaje Then Valor = Math.Min(Math.Max(Valor, 0D), 100D)
                Dim Posiciones As Integer = If(Format = tbFormats.MONEY_DEC_2, 2, Decimals)
                Dim Tecleado As String = Text
                Dim Escrito As String = Math.Round(Valor, Posiciones, MidpointRounding.AwayFromZero).ToString("F" & Posiciones, CultureInfo.InvariantCulture).Replace("."c, DecSeparator)
                Text = Escrito
                If Text <> Escrito AndAlso Not Text.Contains(DecSeparator) Then Text = Tecleado
            End If
            MyBase.OnLeave(e)
        End Sub

    End Class

End Namespace
