''' <summary>
''' Copies articles from the local database into the TPV database, starting from the form's Load, so
''' the caller must set tipoEnvio, artInicio and artFin before showing it. With tipoEnvio 0 it
''' empties the TPV articles, barcodes and families and reloads them all inside one transaction. Any
''' other value sends the articles numbered artInicio to artFin one at a time, each under the next
''' free TPV code. Both paths insert through InsertarArticuloTPV, where an empty result string means
''' success and any text stops the loop; the dialog then reports the outcome and closes itself.
''' </summary>
Public Class dlgBarraProg
    ''' <summary>
    ''' 0 selects the full reload; any other value selects the numbered range.
    ''' </summary>
    Public tipoEnvio As Integer
    Public artInicio As Integer
    Public artFin As Integer
    ' El artículo del intervalo que se está enviando, y el error del envío ("" si ha ido bien).
    Private Articulo As DataRow, ResultadoEnvio As String = ""
    Private Sub dlgBarraProg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If tipoEnvio = 0 Then
            EnviarATPVTodos()
        Else
            EnviarATPVVarios(artInicio, artFin)
        End If
    End Sub

    Private Sub EnviarATPVVarios(ByVal Inicio As Integer, ByVal Fin As Integer)
        Barra.Minimum = Inicio
        Barra.Maximum = Fin
        For I As Integer = Inicio To Fin
            Dim NArticulo As String
            ' For example, I = 42 gives "000042", the six-digit text compared with NArticulo.
            NArticulo = Format(I, "000000")
            Dim ds As DataSet
            ConsultaSQL("Select * from Articulos Where NArticulo='" & NArticulo & "'", ds)
            ' A number with no article is skipped but still advances the bar.
            If ds.Tables(0).Rows.Count > 0 Then
                ' The row is kept here because ds is reused for the TPV query just below; the
                ' reference argument is read before that call replaces ds.
                Articulo = ds.Tables(0).Rows(0)
                'Si existe la referencia en el tpv avisamos
                ConsultaSQLTPV("Select *,CodigosBarras.CodigoBarras AS CBarras from Articulos LEFT OUTER JOIN CodigosBarras ON CodigosBarras.CodArticulo=Articulos.CodArticulo " _
                & "Where CodigosBarras.CodigoBarras='" & ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "") & "'", ds)
                ' A TPV article whose barcode equals this reference is reported, and the user
                ' either stops the whole run or lets that article be deleted.
                If ds.Tables(0).Rows.Count > 0 Then
                    If MsgBox("La referencia " & ExtraeCampo(ds.Tables(0).Rows(0).Item("CBarras"), "") _
                    & " ya existe en el tpv en el articulo " & ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "") & ". Si continua se eliminará el artículo," _
                    & "¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit For
                    Else
                        ' The article and its barcode rows are both deleted, outside any
                        ' transaction, before the new code is taken.
                        EjecutaSQLTPV("Delete Articulos Where codArticulo='" & ExtraeCampo(ds.Tables(0).Rows(0).Item("codArticulo"), "") & "'")
                        EjecutaSQLTPV("Delete CodigosBarras Where codArticulo='" & ExtraeCampo(ds.Tables(0).Rows(0).Item("codArticulo"), "") & "'")
                    End If
                End If
                ' The code is computed just before the insert, so it is one above the current TPV
                ' maximum after any deletion.
                EnviarATPV(AsignarCodigoArticuloTPV)
                ' The first failed send stops the run, and articles already sent stay in the TPV.
                If ResultadoEnvio <> "" Then Exit For
            End If
            ' This is skipped when the loop exits early, so the bar shows the last number fully
            ' handled.
            Barra.Value = I
        Next
        If ResultadoEnvio = "" Then
            MsgBox("Importación finalizada correctamente", MsgBoxStyle.Information)
        Else
            MsgBox("Error pasando articulos al tpv." & vbCrLf & "Detalle del error: " & ResultadoEnvio, MsgBoxStyle.Information)
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the highest TPV code and adds one, so "000123" becomes 124 and is formatted back to
    ''' "000124"; an empty table yields "000001".
    ''' </summary>
    Private Function AsignarCodigoArticuloTPV() As String
        Dim Ds As DataSet
        ConsultaSQLTPV("SELECT MAX(codArticulo) as Maximo FROM Articulos", Ds)
        If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "") = "" Then
            Return "000001"
        Else
            Return Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "") + 1, "000000")
        End If
    End Function

    ''' <summary>
    ''' The shared TPV connection is opened and closed here for each article, so it must be closed
    ''' on entry.
    ''' </summary>
    Private Sub EnviarATPV(ByVal NArticulo As String)
        ' La familia se crea en el tpv cuando falta, con el nombre que tiene aquí; el envío va fuera de transacción.
        Dim Familia As DataTable = ConsultaSQLParametros("Select Nombre from Familias Where NFamilia=@p0", CStr(ExtraeCampo(Articulo("NFamilia"), "")))
        Dim Comando As New SqlClient.SqlCommand("IF NOT EXISTS (Select * from familias Where Codigo=@p0) Insert into familias (Codigo,Familia,MostrarTPV) values (@p0,@p1,'1')", ConexionTPV)
        Comando.Parameters.AddWithValue("@p0", CStr(ExtraeCampo(Articulo("NFamilia"), "")))
        Comando.Parameters.AddWithValue("@p1", If(Familia.Rows.Count > 0, ExtraeCampo(Familia.Rows(0).Item("Nombre"), ""), ""))
        Try
            ConexionTPV.Open()
            Comando.ExecuteNonQuery()
            ' No transaction is passed, so the family insert and the article inserts each take
            ' effect on their own.
            ResultadoEnvio = InsertarArticuloTPV(Articulo, NArticulo, Nothing)
        Catch ex As Exception
            ResultadoEnvio = ex.Message
        End Try
        ConexionTPV.Close()
    End Sub

    ''' <summary>
    ''' One transaction covers every delete and insert, so an error leaves the TPV as it was.
    ''' </summary>
    Private Sub EnviarATPVTodos()
        Dim ds As DataSet
        Dim ds2 As DataSet
        ConsultaSQL("Select * from familias order by NFamilia", ds2)

        ConexionTPV.Open()
        Dim Resultado As String, Trans As SqlClient.SqlTransaction
        Resultado = ""
        IniciaTransaccion(ConexionTPV, Trans)
        Try
            ' Each step runs only while Resultado is still "", so the first error skips all later
            ' statements.
            Resultado = EjecutaSQLTPVTransaccion("Delete Articulos", Trans)
            If Resultado = "" Then Resultado = EjecutaSQLTPVTransaccion("Delete CodigosBarras", Trans)
            If Resultado = "" Then Resultado = EjecutaSQLTPVTransaccion("Delete Familias", Trans)
            For Each DR As DataRow In ds2.Tables(0).Rows
                If Resultado = "" Then Resultado = EjecutaSQLTPVTransaccion("Insert into familias (Codigo,Familia,MostrarTPV) values (@p0,@p1,'1')", Trans, _
                ExtraeCampo(DR("NFamilia"), ""), ExtraeCampo(DR("Nombre"), ""))
            Next
            ConsultaSQL("Select * from Articulos Order By NArticulo", ds)
            Barra.Minimum = 0
            ' Value rises by one per row and ends exactly at Maximum; with no articles the loop
            ' never runs.
            Barra.Maximum = ds.Tables(0).Rows.Count
            For Each DR As DataRow In ds.Tables(0).Rows
                If Resultado = "" Then Resultado = InsertarArticuloTPV(DR, ExtraeCampo(DR("NArticulo"), ""), Trans)
                Barra.Value += 1
                ' Lets the form repaint the bar during the long loop on the UI thread.
                Application.DoEvents()
                If Resultado <> "" Then Exit For
            Next
        Catch ex As Exception
            Resultado = ex.Message
        End Try
        ' Only a clean run commits; on error the connection is closed without Commit, so nothing
        ' done in the transaction is kept.
        If Resultado = "" Then
            Trans.Commit()
            ConexionTPV.Close()
            MsgBox("Importación finalizada correctamente", MsgBoxStyle.Information)
        Else
            ConexionTPV.Close()
            MsgBox("Error pasando articulos al tpv. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & Resultado, MsgBoxStyle.Information)
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Da de alta en el tpv el artículo DR con el código dado y su referencia como código de barras, dentro de Trans si
    ''' la hay. Devuelve "" si ha ido bien o el texto del error.
    ''' </summary>
    Private Function InsertarArticuloTPV(ByVal DR As DataRow, ByVal Codigo As String, ByVal Trans As SqlClient.SqlTransaction) As String
        Dim Iva As Double, Temp As Double, TotalIva As Double, dsIva As DataSet, Resultado As String
        'buscamos el valor del iva:
        ConsultaSQL("Select valor from TiposIva Where NIva='" & ExtraeCampo(DR("NIVA"), "") & "'", dsIva)
        ' The article's own VAT type is tried first, then the predefined one, then a fixed 16.
        If dsIva.Tables(0).Rows.Count > 0 Then
            Iva = ExtraeCampo(dsIva.Tables(0).Rows(0).Item("Valor"), 16)
        Else
            ConsultaSQL("Select * from TiposIva Where Predefinido='True'", dsIva)
            If dsIva.Tables(0).Rows.Count > 0 Then
                Iva = ExtraeCampo(dsIva.Tables(0).Rows(0).Item("Valor"), 16)
            Else
                Iva = 16
            End If
        End If

        ' Precio holds this price without VAT and PVP holds it with VAT, so 10 at 21% gives 10 +
        ' 210/100 = 12.1.
        Temp = ExtraeCampo(DR("Precio"), 0)
        'si en el tpv el precio no tiene iva, se lo sumamos
        TotalIva = Temp + ((Temp * Iva) / 100)
        ' Names over 25 characters are cut for Nombre while Descripcion keeps the whole name,
        ' apostrophes become ´, and decimal commas become dots, so 12,1 is written as 12.1. The
        ' reference goes into RefFab through @p0, and the TPV code is also used as CodigoBarras.
        Resultado = EjecutaSQLTPVTransaccion("INSERT INTO Articulos(CodArticulo,Nombre,Descripcion,CodigoFam,Observaciones,Coste,PVP,Beneficio,Impuestos,Precio,Compuesto," _
        + "LstCompuesto,CodigoBarras,CodigoMarca,RefFab,PVP1,PVP2,PVP3,PrecioActual,Recargo,ImpuestosR,CosteR," _
        + "PedirCantidad,PedirPrecio,PedirDescripcion,Detalle,GrupoTallas,UsarTallas,ACocina,UsarEnvases,IAE,RutaEtiq," _
        + "TipoEtiq,PasarAWeb,FechaAlta) VALUES('" & Codigo & "','" _
        + Replace(IIf(Len(ExtraeCampo(DR("Nombre"), "")) > 25, Mid(ExtraeCampo(DR("Nombre"), ""), 1, 25), ExtraeCampo(DR("Nombre"), "")), "'", "´") _
        + "','" + Replace(ExtraeCampo(DR("Nombre"), ""), "'", "´") + "','" + ExtraeCampo(DR("NFamilia"), "") _
        + "','" + "" + "'," + Replace(ExtraeCampo(DR("CosteSinIVa"), 0), ",", ".") + "," + Replace(TotalIva, ",", ".") _
        + "," + Replace(ExtraeCampo(DR("Beneficio1"), 0), ",", ".") + "," + Replace(Iva, ",", ".") _
        + "," + Replace(Temp, ",", ".") _
        + ",0,'||','" & Codigo & "','" + "" + "',@p0" _
        + ",0,0,0,0,0," + Replace(Iva, ",", ".") + "," + Replace(ExtraeCampo(DR("CosteSinIVa"), 0), ",", ".") + ",0,0,0" _
        + ",'" + "" + "','" + "" + "','" + "0" + "','" + "0" + "','" + "0" + "','" + "" + "','" + "" + "','" + "" + "','" + "0" + "','" _
        + Format(Now, "dd/MM/yy") + "')", Trans, ExtraeCampo(DR("Referencia"), ""))
        'pasarAWeb
        'FechaAlta
        If Resultado = "" Then Resultado = EjecutaSQLTPVTransaccion("INSERT INTO CodigosBarras (CodArticulo,CodigoBarras) VALUES('" & Codigo & "',@p0)", Trans, ExtraeCampo(DR("Referencia"), ""))
        ' The result is "" only when both inserts succeed, because the barcode insert is skipped
        ' after a failed article insert.
        Return Resultado
    End Function
End Class
