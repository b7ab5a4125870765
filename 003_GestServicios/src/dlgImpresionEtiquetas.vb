' Shows the lines of one incoming delivery note in a grid and prints price labels for the ticked
' lines on a label printer. On load, CargarAlbaran fills the grid from the note's detail lines
' joined to their articles. The print button runs Imprimir, which works out each ticked line's
' price with VAT, finds its label template and calls ImprimirEtiqueta once per unit.
' ImprimirEtiqueta opens the configured port through the Ezttnt library, fills the template's
' variables and sends the template line by line. NAlbaran must be set before the form loads.
Imports GestServicios.ModuloComun

Public Class dlgImpresionEtiquetas

    ''' <summary>
    ''' Delivery note number whose lines are shown. It is read only by CargarAlbaran during Load, so
    ''' changing it later does not reload the grid.
    ''' </summary>
    Public NAlbaran As String

    Private Sub dlgImpresionEtiquetas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Call CargarAlbaran()

    End Sub

    Private Sub CargarAlbaran()
        Dim IndCel As Integer
        Dim rs As DataSet
        Dim reg As DataRow

        ' The left join keeps detail lines whose reference has no article; those come back with an
        ' empty NombreArt and are skipped below. Quotes in the note number are doubled for the SQL
        ' literal.
        ConsultaSQL("SELECT DetalleAlbaranEntrada.*,Articulos.NIva,Articulos.AExtinguir as AExtinguir,Articulos.NModelo," & _
                    "Articulos.Nombre as NombreArt,Articulos.Precio as preArt,Articulos.StockMinimo,Articulos.Stock,Articulos.CosteSinIva" & _
                    " FROM DetalleAlbaranEntrada LEFT OUTER JOIN Articulos ON DetalleAlbaranEntrada.Referencia=Articulos.Referencia" & _
                    " WHERE DetalleAlbaranEntrada.NAlbaran='" & Replace(NAlbaran, "'", "''") & "' ORDER BY DetalleAlbaranEntrada.Linea", rs)

        dgConceptos.Rows.Clear()

        For Each reg In rs.Tables(0).Rows
            ' Only lines matched to a named article get a grid row, and each row is ticked by
            ' default so it prints unless the user unticks it.
            If ExtraeCampo(reg.Item("NombreArt"), "") <> "" Then
                IndCel = dgConceptos.Rows.Add()
                dgConceptos.Rows(IndCel).Cells(cCheck.Name).Value = True
                dgConceptos.Rows(IndCel).Cells(cReferencia.Name).Value = ExtraeCampo(reg.Item("Referencia"), "")
                dgConceptos.Rows(IndCel).Cells(cConcepto.Name).Value = ExtraeCampo(reg.Item("NombreArt"), "")
                dgConceptos.Rows(IndCel).Cells(cCantidad.Name).Value = ExtraeCampo(reg.Item("Cantidad"), "")
                ' A null article price leaves the cell empty, which makes CDbl fail in Imprimir
                ' and stops printing there. Otherwise the price is shown with four decimals, so
                ' 12.5 appears as 12.5000.
                dgConceptos.Rows(IndCel).Cells(cPrecio.Name).Value = IIf(IsDBNull(reg.Item("PreArt")), "", Format(ExtraeCampo(reg.Item("PreArt"), ""), "0.0000"))
                dgConceptos.Rows(IndCel).Cells(cNModelo.Name).Value = ExtraeCampo(reg.Item("NModelo"), "")
                dgConceptos.Rows(IndCel).Cells(cTipoIva.Name).Value = ExtraeCampo(reg.Item("NIva"), "")
            End If
        Next reg
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnImprimirEtiquetas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiquetas.Click
        Imprimir()
    End Sub

    Declare Function WritePrivateProfileString Lib "Kernel32" Alias "WritePrivateProfileStringA" (ByVal AppName As String, ByVal KeyName As String, ByVal keydefault As String, ByVal filename As String) As Long
    ''' <summary>
    ''' Label printer library. The code treats a return of 0 from isready as the printer being off
    ''' or unreachable, and it closes the port on both the not-ready path and the printed path.
    ''' </summary>
    Declare Sub openport Lib "Ezttnt.dll" (ByVal no As String)
    Declare Sub sendcommand Lib "Ezttnt.dll" (ByVal command As String)
    Declare Sub closeport Lib "Ezttnt.dll" ()
    Declare Function isready Lib "Ezttnt.dll" () As Integer

    Private Sub Imprimir()
        Dim CantidadC As Integer
        Dim ErrCant As Boolean
        Dim precio As Double
        Dim irow As DataGridViewRow
        Dim rs As DataSet
        Dim iva As Double

        ' Rows are handled in grid order. The first ticked row whose quantity or price does not
        ' convert ends the whole run, and any rows before it have already printed.
        For Each irow In dgConceptos.Rows
            If irow.Cells(cCheck.Name).Value = True Then
                Try
                    CantidadC = CInt(irow.Cells(cCantidad.Name).Value)
                Catch ex As Exception
                    ErrCant = True
                End Try
                rs = New DataSet
                If ErrCant Then Exit Sub
                Try
                    precio = CDbl(irow.Cells(cPrecio.Name).Value)
                Catch ex As Exception
                    ErrCant = True
                End Try
                If ErrCant Then Exit Sub
                ' The VAT percentage comes from the row's NIva, or else from the row flagged
                ' Predefinido, or else defaults to 16. A null Valor also gives 16.
                ConsultaSQL("Select valor from TiposIva WHere NIva='" & Replace(CStr(irow.Cells(cTipoIva.Name).Value), "'", "''") & "'", rs)
                If rs.Tables(0).Rows.Count > 0 Then
                    iva = CDbl(ExtraeCampo(rs.Tables(0).Rows(0).Item("Valor"), 16))
                Else
                    ConsultaSQL("Select * from TiposIva Where Predefinido='True'", rs)
                    If rs.Tables(0).Rows.Count > 0 Then
                        iva = CDbl(ExtraeCampo(rs.Tables(0).Rows(0).Item("Valor"), 16))
                    Else
                        iva = 16
                    End If
                End If
                ' Adds VAT to the price: a price of 10 at 21 becomes 10 + 2.1 = 12.1, which prints
                ' as 12.10.
                precio = precio + (precio * iva / 100)
                If CStr(irow.Cells(cNModelo.Name).Value).Length >= 2 Then
                    ' Only the last two characters of the model number select the template, so
                    ' model A12 looks up 12.
                    ConsultaSQL("Select * from ModelosEtiquetas Where NModelo='" & Replace(Microsoft.VisualBasic.Right(CStr(irow.Cells(cNModelo.Name).Value), 2), "'", "''") & "'", rs)
                    If rs.Tables(0).Rows.Count <> 0 Then
                        ' If the template file is missing, the row is skipped without a message.
                        ' The quantity sets how many labels are sent, and a quantity of zero or
                        ' less sends none.
                        If System.IO.File.Exists(ExtraeCampo(rs.Tables(0).Rows(0).Item("Ruta"), "")) Then
                            For X As Integer = 1 To CantidadC
                                ImprimirEtiqueta(ExtraeCampo(rs.Tables(0).Rows(0).Item("Ruta"), ""), CStr(irow.Cells(cConcepto.Name).Value), Format(precio, "0.00"), CStr(irow.Cells(cReferencia.Name).Value))
                            Next X
                        End If
                    Else
                        MsgBox("Introduzca el modelo de etiqueta del artículo " & irow.Cells(cConcepto.Name).Value)
                    End If
                Else
                    MsgBox("Introduzca el modelo de etiqueta del artículo " & irow.Cells(cConcepto.Name).Value)
                End If
            End If
        Next irow
    End Sub

    Public Function ImprimirEtiqueta(ByVal RutaEtiqueta As String, ByVal nomArticulo As String, ByVal precio As String, ByVal ean As String)
        Dim rs As DataSet
        Dim linea As String
        Dim Indc As Integer
        Dim i As Integer
        Dim Puerto As String
        Dim Parametro(99) As String
        ' The port name comes from the first row of PuertoImpresora and is read again on every
        ' label.
        ConsultaSQL("Select * from PuertoImpresora", rs)
        If rs.Tables(0).Rows.Count > 0 Then _
            Puerto = ExtraeCampo(rs.Tables(0).Rows(0).Item("Puerto"), "")
        If System.IO.File.Exists(RutaEtiqueta) = False Then
            MsgBox("No se encuentra la etiqueta del artículo.", MsgBoxStyle.Information)
        Else
            ' Maps the port name to the numeric code that openport takes. Any name other than
            ' these six opens no port.
            Select Case Puerto
                Case "LPT1"
                    Call openport("0")
                Case "COM1"
                    Call openport("1")
                Case "COM2"
                    Call openport("2")
                Case "COM3"
                    Call openport("3")
                Case "COM4"
                    Call openport("4")
                Case "LPT2"
                    Call openport("5")
            End Select
            If isready() = 0 Then
                MsgBox("La impresora de etiquetas está apagada o no se han configurado correctamente las comunicaciones", MsgBoxStyle.Information)
                Call closeport()
            Else
                Dim objReader As New System.IO.StreamReader(RutaEtiqueta)
                Do
                    linea = objReader.ReadLine()
                    ' Template lines starting with "V" declare a variable. The two characters
                    ' after the V give its index (0 to 99), and the text after the position
                    ' BuscaCaracter returns for "," names the field: NOMARTICULO, PRECIO or EAN.
                    If Microsoft.VisualBasic.Left(linea, 1) = "V" Then
                        i = Val(Mid(linea, 2, 2))
                        ' Indc ends one past the highest index seen so far. For example, V05 makes
                        ' it 6, so the replacement loop below covers every variable declared up to
                        ' this line.
                        If Indc < i + 1 Then
                            Indc = i + 1
                        End If
                        Select Case UCase(Mid(linea, BuscaCaracter(linea, ",", 2) + 1))
                            Case "NOMARTICULO"
                                Parametro(i) = nomArticulo
                            Case "PRECIO"
                                Parametro(i) = precio
                            Case "EAN"
                                Parametro(i) = ean
                        End Select
                    End If


                    ' Every line, V lines included, has its ^Vnn tokens replaced. Format(i, "00")
                    ' gives the two-digit form, so ^V05 takes Parametro(5). Tokens for variables
                    ' declared on later lines stay unchanged.
                    For i = 0 To Indc - 1
                        If linea <> "" Then linea = Replace(linea, "^V" & Format(i, "00"), Parametro(i))
                    Next i

                    ' Empty lines are not sent. Each other line is sent with its accents stripped
                    ' and a carriage return added as the terminator.
                    If linea <> "" Then Call sendcommand(QuitarAcentos(linea) + vbCr)
                Loop While Not linea Is Nothing
                objReader.Close()
                Call closeport()
            End If

        End If
    End Function
End Class
