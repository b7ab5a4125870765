' Builds the printed and exported forms of a budget. ExportarWord opens a new Word document from a
' template and replaces marker text paragraph by paragraph with the client and budget data. Each
' print menu item runs one Imprimir routine for the code shown in lbCodigo. The print-all item
' copies that code into NPresupuestoImp and runs ImprimirTodo on a background thread, which prints
' every section to the printer chosen in Impresora. All routines except ImprimirFichas start from
' DatosImpresion, add their own tables to that Datos object, bind it to a report and pass it to
' MostrarInforme.
Option Explicit On

Imports GarreTo
Imports GarreTo.GarreToV31.GTClases
Imports GarreTo.General.Armonizadores

Imports System.Security.Cryptography

Imports CrystalDecisions.Shared
Imports System.Data
Imports System.Data.Odbc
Imports System.Threading

Imports MySql.Data.MySqlClient

Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Thread running ImprimirTodo. It is kept so that a new print-all request waits for the
    ''' previous one to end before NPresupuestoImp is overwritten.
    ''' </summary>
    Private hiloImp As Thread

    Public NCliente As String
    ''' <summary>
    ''' Budget code handed to the background thread. It is set just before the thread starts and
    ''' emptied when ImprimirTodo finishes.
    ''' </summary>
    Private NPresupuestoImp As String

    ''' <summary>
    ''' Every field, including quantity, price and amount, is held as text.
    ''' </summary>
    Public Structure TipoAlbaran
        Public Cantidad As String
        Public Abono As String
        Public Concepto As String
        Public Referencia As String
        Public Precio As String
        Public Importe As String
    End Structure

#Region "Exportar Word"

    ''' <summary>
    ''' The client's address is read from the database by txtNCliente. The name comes from
    ''' txtCliente, the number from lbCodigo and the date from dpFecha.
    ''' </summary>
    Private Sub ExportarWord()
        Dim dat As DataSet

        Dim direccion, poblacion As String
        Dim mesletras As String
        Dim Word, objeto, campoMerge, FormCat, lista, texto As Object
        Dim rango As Word.Range
        Dim NumParrafos, i As Integer
        Dim oMissing As Object = System.Reflection.Missing.Value

        ' Word holds the template path. FormCat, lista and texto fill Documents.Add's NewTemplate,
        ' DocumentType and Visible arguments, so the call creates a visible document rather than a
        ' new template.
        Word = Application.StartupPath & "\Presupuesto.dot"
        FormCat = False
        lista = 0
        texto = True

        ' Single quotes are doubled so a client code containing one stays inside the SQL string
        ' literal.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'", dat)
        'Datos del cliente
        If dat.Tables(0).Rows.Count > 0 Then
            direccion = ExtraeCampo(dat.Tables(0).Rows(0).Item("Direccion"), "")
            ' Postal code and town are joined with a space, so "28001" and "Madrid" give "28001
            ' Madrid".
            poblacion = ExtraeCampo(dat.Tables(0).Rows(0).Item("CPostal"), "") + _
                        " " + _
                        ExtraeCampo(dat.Tables(0).Rows(0).Item("Poblacion"), "")
        End If

        ' CreateObject starts a Word instance. The same object is also held as Object so the calls
        ' that follow are late-bound.
        Dim miword As Word.Application = CType(CreateObject("Word.Application"), Word.Application)
        objeto = miword

        'Abrimos el programa Word
        campoMerge = objeto.Documents.Add(Word, FormCat, lista, texto)

        campoMerge.Activate()

        'Sustituye el campo
        NumParrafos = campoMerge.Paragraphs.Count
        Dim j As Integer = 1
        ' The paragraph count is read once before the loop. The paragraph text read back keeps its
        ' closing mark, so each replacement writes one paragraph back in place of one.
        For i = j To NumParrafos
            rango = campoMerge.Paragraphs.Item(i).Range

            'Fecha
            If InStr(rango.Text, "#*FECHA*#") > 0 Then

                ' Converts the month number to its Spanish name for the long date. Day 5 of month
                ' 3 becomes "5 de Marzo de" followed by the year.
                Select Case dpFecha.Value.Month
                    Case 1
                        mesletras = "Enero"
                    Case 2
                        mesletras = "Febrero"
                    Case 3
                        mesletras = "Marzo"
                    Case 4
                        mesletras = "Abril"
                    Case 5
                        mesletras = "Mayo"
                    Case 6
                        mesletras = "Junio"
                    Case 7
                        mesletras = "Julio"
                    Case 8
                        mesletras = "Agosto"
                    Case 9
                        mesletras = "Septiembre"
                    Case 10
                        mesletras = "Octubre"
                    Case 11
                        mesletras = "Noviembre"
                    Case 12
                        mesletras = "Diciembre"
                End Select

                campoMerge.Paragraphs.Item(i).Range.Text = _
                      Replace(campoMerge.Paragraphs.Item(i).Range.Text, "#*FECHA*#", _
                      dpFecha.Value.Day & " de " & mesletras & " de " & dpFecha.Value.Year)
                ' rango is re-read after every replacement so the next marker test sees the
                ' updated text. This lets several markers on one paragraph all be replaced.
                rango = campoMerge.Paragraphs.Item(i).Range
            End If

            'Nombre
            If InStr(rango.Text, "#*NOMCLIENTE*#") > 0 Then
                campoMerge.Paragraphs.Item(i).Range.Text = _
                             Replace(campoMerge.Paragraphs.Item(i).Range.Text, "#*NOMCLIENTE*#", Me.txtCliente.Text)
                rango = campoMerge.Paragraphs.Item(i).Range
            End If

            'Direccion
            If InStr(rango.Text, "#*DIRECCION*#") > 0 Then
                campoMerge.Paragraphs.Item(i).Range.Text = _
                             Replace(campoMerge.Paragraphs.Item(i).Range.Text, "#*DIRECCION*#", direccion)
                rango = campoMerge.Paragraphs.Item(i).Range
            End If

            'Poblacion
            If InStr(rango.Text, "#*POBLACION*#") > 0 Then
                campoMerge.Paragraphs.Item(i).Range.Text = _
                             Replace(campoMerge.Paragraphs.Item(i).Range.Text, "#*POBLACION*#", poblacion)
                rango = campoMerge.Paragraphs.Item(i).Range
            End If

            'No presupuesto
            If InStr(rango.Text, "#*NPRESUP*#") > 0 Then
                campoMerge.Paragraphs.Item(i).Range.Text = _
                             Replace(campoMerge.Paragraphs.Item(i).Range.Text, "#*NPRESUP*#", lbCodigo.Text)
                rango = campoMerge.Paragraphs.Item(i).Range
            End If

        Next i

        ' The document is only shown, never saved or closed; the user takes over in Word.
        objeto.Visible = True
    End Sub

#End Region

#Region "Impresiones"

    ''' <summary>
    ''' These menu handlers print one section of the budget in lbCodigo, with Directo False.
    ''' </summary>
    Private Sub PortadaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortadaToolStripMenuItem.Click
        ImprimirPortada(lbCodigo.Text, False)
    End Sub

    Private Sub ImprimirTodo2()

    End Sub

    Private Sub ResumenValoraciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumenValoraciónToolStripMenuItem.Click
        ImprimirResumen(lbCodigo.Text, False)
    End Sub

    Private Sub PartidaPrincipalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartidaPrincipalToolStripMenuItem.Click
        ImprimirPartidaPrincipal(lbCodigo.Text, False)
    End Sub

    Private Sub PartidasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartidasToolStripMenuItem.Click
        ImprimirPartidas(lbCodigo.Text, False)
    End Sub

    Private Sub FichasDeArticToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FichasDeArticToolStripMenuItem.Click
        ImprimirFichas(False)
    End Sub

    Private Sub ImprimirTodoDirectamenteALaImpresoraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirTodoDirectamenteALaImpresoraToolStripMenuItem.Click
        ' A fresh PrinterSettings resets the dialog to the default printer each time. The printer
        ' chosen here is the one every section of the full print uses.
        Impresora.PrinterSettings = New System.Drawing.Printing.PrinterSettings
        If Impresora.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If hiloImp IsNot Nothing Then
                If hiloImp.IsAlive Then
                    ' Busy-waits on the UI thread until any earlier print-all thread ends, so
                    ' NPresupuestoImp is not replaced while that thread still reads it.
                    While hiloImp.IsAlive
                    End While
                End If
            End If

            NPresupuestoImp = lbCodigo.Text
            hiloImp = New Thread(AddressOf ImprimirTodo)
            hiloImp.Start()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and prints the sections in a fixed order. ImprimirFichas still
    ''' reads dgMateriales and chValorado from the form, so the cards follow the grid as it is while
    ''' printing.
    ''' </summary>
    Private Sub ImprimirTodo()

        ImprimirPortada(NPresupuestoImp, True)
        ImprimirResumen(NPresupuestoImp, True)
        ImprimirPartidaPrincipal(NPresupuestoImp, True)
        ImprimirPartidas(NPresupuestoImp, True)
        ImprimirFichas(True)

        NPresupuestoImp = ""
    End Sub

    ''' <summary>
    ''' La cabecera de la empresa y los datos del presupuesto guardado, comunes a todas sus
    ''' impresiones. Lo que se imprime es lo guardado, no lo que hay en pantalla.
    ''' </summary>
    Private Function DatosImpresion(ByVal NPres As String) As Datos
        Dim Imp As New Datos
        Dim Cabecera As Object() = CabeceraEmpresaInforme()
        ' Only the first three values from CabeceraEmpresaInforme fill the header row; the fourth
        ' column gets an empty string.
        Imp.Cabecera.AddCabeceraRow(Cabecera(0), Cabecera(1), Cabecera(2), "")
        ' The outer joins keep the budget row even when its client or VAT type is missing. Codigo
        ' repeats the budget number, and TipoIva carries the VAT type name in place of its key.
        CargarTablaInforme(Imp.Presupuesto, ConsultaSQLParametros("SELECT Presupuestos.*, Presupuestos.NPresupuesto AS Codigo, TiposIVA.Nombre AS TipoIva, " & _
            "Clientes.Direccion, Clientes.Poblacion, Clientes.Provincia, Clientes.Telefono FROM Presupuestos LEFT OUTER JOIN Clientes ON Clientes.NCliente=Presupuestos.NCliente " & _
            "LEFT OUTER JOIN TiposIVA ON TiposIVA.NIVA=Presupuestos.TipoIVA WHERE Presupuestos.NPresupuesto=@p0", NPres))
        Return Imp
    End Function

    Private Sub ImprimirPortada(ByVal NPres As String, ByVal Directo As Boolean)
        Dim Imp As Datos = DatosImpresion(NPres)
        ' Clauses are printed in their stored Indice order.
        CargarTablaInforme(Imp.Clausulas, ConsultaSQLParametros("SELECT Clausula FROM ClausulasPresupuesto WHERE NPresupuesto=@p0 ORDER BY Indice", NPres))
        Dim Informe As New clausulasPresupuesto
        Informe.SetDataSource(Imp)
        MostrarInforme(Informe, "Presupuesto " & NPres, Directo, Impresora.PrinterSettings.PrinterName)
    End Sub

    ''' <summary>
    ''' Una línea por partida con sus totales de materiales y de mano de obra; la partida principal
    ''' son las líneas del propio presupuesto.
    ''' </summary>
    Private Sub ImprimirResumen(ByVal NPres As String, ByVal Directo As Boolean)
        Dim Imp As Datos = DatosImpresion(NPres)
        ' DetallePresupuesto holds the material lines and DetallePresupuesto2 the labour lines.
        ' Each SUM returns one row, whose value ExtraeCampo reads with 0 as the fallback.
        Dim Materiales As DataTable = ConsultaSQLParametros("SELECT SUM(Importe) FROM DetallePresupuesto WHERE NPresupuesto=@p0", NPres)
        Dim Trabajos As DataTable = ConsultaSQLParametros("SELECT SUM(Importe) FROM DetallePresupuesto2 WHERE NPresupuesto=@p0", NPres)
        ' AddResumenRow receives the labour total before the materials total.
        Imp.Resumen.AddResumenRow("Partida Principal", ExtraeCampo(Trabajos.Rows(0)(0), 0), ExtraeCampo(Materiales.Rows(0)(0), 0))
        ' Two sum queries run per partida. With three partidas that makes six, on top of the two
        ' for the main partida.
        For Each Partida As DataRow In ConsultaSQLParametros("SELECT NPartida, Titulo FROM PartidasPresupuesto WHERE NPresupuesto=@p0 ORDER BY NPartida", NPres).Rows
            Materiales = ConsultaSQLParametros("SELECT SUM(Importe) FROM DetallePartidaPresupuesto WHERE NPresupuesto=@p0 AND NPartida=@p1", NPres, Partida("NPartida"))
            Trabajos = ConsultaSQLParametros("SELECT SUM(Importe) FROM DetallePartidaPresupuesto2 WHERE NPresupuesto=@p0 AND NPartida=@p1", NPres, Partida("NPartida"))
            Imp.Resumen.AddResumenRow(ExtraeCampo(Partida("Titulo"), ""), ExtraeCampo(Trabajos.Rows(0)(0), 0), ExtraeCampo(Materiales.Rows(0)(0), 0))
        Next
        Dim Informe As New resumenPresupuesto
        Informe.SetDataSource(Imp)
        MostrarInforme(Informe, "Presupuesto " & NPres, Directo, Impresora.PrinterSettings.PrinterName)
    End Sub

    Private Sub ImprimirPartidaPrincipal(ByVal NPres As String, ByVal Directo As Boolean)
        ' Materials and labour are two separate reports. Each gets a fresh Datos, so the second
        ' does not carry the first one's tables.
        Dim Imp As Datos = DatosImpresion(NPres)
        CargarTablaInforme(Imp.Materiales, ConsultaSQLParametros("SELECT * FROM DetallePresupuesto WHERE NPresupuesto=@p0 ORDER BY NConcepto", NPres))
        Dim Informe As New materialesPresupuesto
        Informe.SetDataSource(Imp)
        MostrarInforme(Informe, "Presupuesto " & NPres, Directo, Impresora.PrinterSettings.PrinterName)

        Imp = DatosImpresion(NPres)
        CargarTablaInforme(Imp.Trabajadores, ConsultaSQLParametros("SELECT * FROM DetallePresupuesto2 WHERE NPresupuesto=@p0 ORDER BY NConcepto", NPres))
        Dim Informe2 As New trabajosPresupuesto
        Informe2.SetDataSource(Imp)
        MostrarInforme(Informe2, "Presupuesto " & NPres, Directo, Impresora.PrinterSettings.PrinterName)
    End Sub

    Private Sub ImprimirPartidas(ByVal NPres As String, ByVal Directo As Boolean)
        Dim Imp As Datos = DatosImpresion(NPres)
        ' The partida titles are loaded next to the detail lines, which are sorted by partida and
        ' then by concept.
        CargarTablaInforme(Imp.Partidas, ConsultaSQLParametros("SELECT * FROM PartidasPresupuesto WHERE NPresupuesto=@p0 ORDER BY NPartida", NPres))
        CargarTablaInforme(Imp.MaterialesPartida, ConsultaSQLParametros("SELECT * FROM DetallePartidaPresupuesto WHERE NPresupuesto=@p0 ORDER BY NPartida, NConcepto", NPres))
        Dim Informe As New materialesPartidas
        Informe.SetDataSource(Imp)
        MostrarInforme(Informe, "Presupuesto " & NPres, Directo, Impresora.PrinterSettings.PrinterName)

        ' The second report is again built from a fresh Datos and reloads the partida list.
        Imp = DatosImpresion(NPres)
        CargarTablaInforme(Imp.Partidas, ConsultaSQLParametros("SELECT * FROM PartidasPresupuesto WHERE NPresupuesto=@p0 ORDER BY NPartida", NPres))
        CargarTablaInforme(Imp.TrabajadoresPartida, ConsultaSQLParametros("SELECT * FROM DetallePartidaPresupuesto2 WHERE NPresupuesto=@p0 ORDER BY NPartida, NConcepto", NPres))
        Dim Informe2 As New trabajosPartidas
        Informe2.SetDataSource(Imp)
        MostrarInforme(Informe2, "Presupuesto " & NPres, Directo, Impresora.PrinterSettings.PrinterName)
    End Sub

    ''' <summary>
    ''' Una ficha por cada artículo de las líneas del presupuesto en pantalla.
    ''' </summary>
    Private Sub ImprimirFichas(ByVal Directo As Boolean)
        Dim Imp As New Datos
        ' New Byte(0) has one element. That single-byte array fills the first two columns of every
        ' card row.
        Dim Vacia() As Byte = New Byte(0) {}
        For Each Fila As DataGridViewRow In dgMateriales.Rows
            ' Skips the grid's new-entry row and lines with no article code.
            If Fila.IsNewRow OrElse CStr(ExtraeCampo(Fila.Cells(cNArticulo.Name).Value, "")) = "" Then Continue For
            ' Each article gets one card even when it appears on several lines. The check runs
            ' DataTable.Select over the rows already added, with quotes doubled for the filter
            ' expression.
            If Imp.DatosGenerales.Select("NArticulo='" & Replace(CStr(Fila.Cells(cNArticulo.Name).Value), "'", "''") & "'").Length > 0 Then Continue For
            Dim Articulo As DataTable = ConsultaSQLParametros("SELECT Articulos.Nombre, Articulos.Descripcion, Articulos.PvpRecomendado, Marcas.Nombre AS Marca FROM Articulos LEFT OUTER JOIN Marcas ON Marcas.NMarca=Articulos.NMarca WHERE NArticulo=@p0", Fila.Cells(cNArticulo.Name).Value)
            ' Codes no longer found in Articulos produce no card.
            If Articulo.Rows.Count = 0 Then Continue For
            ' The recommended price is stored as text with group separators and two decimals, in
            ' the current culture, such as "1,234.50". chValorado.Checked is copied into every
            ' row.
            Imp.DatosGenerales.AddDatosGeneralesRow(Vacia, Vacia, ExtraeCampo(Articulo.Rows(0)("Marca"), ""), ExtraeCampo(Articulo.Rows(0)("Descripcion"), ""), _
                Format(ExtraeCampo(Articulo.Rows(0)("PvpRecomendado"), 0), "#,##0.00"), "", ExtraeCampo(Articulo.Rows(0)("Nombre"), ""), False, chValorado.Checked, "", Fila.Cells(cNArticulo.Name).Value)
        Next
        If Imp.DatosGenerales.Rows.Count = 0 Then
            ' When printing directly, as ImprimirTodo does, an empty result is skipped without a
            ' message.
            If Not Directo Then MsgBox("El presupuesto no tiene artículos de los que imprimir la ficha.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim Informe As New Fichas
        Informe.SetDataSource(Imp)
        MostrarInforme(Informe, "Fichas de artículos", Directo, Impresora.PrinterSettings.PrinterName)
    End Sub

#End Region

End Class
