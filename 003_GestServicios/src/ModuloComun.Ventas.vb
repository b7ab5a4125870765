Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Lo común a las impresiones de ventas (presupuestos, pedidos, albaranes, facturas y
''' estadísticas): los datos del informe se copian de la consulta por nombre de columna y el
''' informe se ve en frmImprimir o va directo a la impresora.
''' </summary>
Partial Public Module ModuloComun

    ''' <summary>
    ''' Añade a Destino una fila por cada fila de Origen, con las columnas que se llaman igual. Las
    ''' columnas sin valor quedan nulas.
    ''' </summary>
    Public Sub CargarTablaInforme(ByVal Destino As DataTable, ByVal Origen As DataTable)
        For Each Fila As DataRow In Origen.Rows
            Dim Nueva As DataRow = Destino.NewRow()
            For Each Columna As DataColumn In Destino.Columns
                If Origen.Columns.Contains(Columna.ColumnName) AndAlso Not IsDBNull(Fila(Columna.ColumnName)) Then
                    Try
                        Nueva(Columna) = Fila(Columna.ColumnName)
                    Catch ex As Exception
                        ' Un valor que no cabe en el tipo de la columna del informe se deja vacío.
                    End Try
                End If
            Next
            Destino.Rows.Add(Nueva)
        Next
    End Sub

    ''' <summary>
    ''' El logo, el texto de cabecera y el pie de DatosEmpresa, para la tabla de cabecera del informe
    ''' (Imagen, Texto, Pie). Sin logo la imagen es un solo byte a cero.
    ''' </summary>
    Public Function CabeceraEmpresaInforme() As Object()
        Dim Datos As DataSet
        Dim Imagen() As Byte = New Byte(0) {}
        Dim Texto As String = "", Pie As String = ""
        ConsultaSQL("SELECT * FROM DatosEmpresa", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            If Datos.Tables(0).Columns.Contains("Logo") AndAlso Not IsDBNull(Datos.Tables(0).Rows(0)("Logo")) Then Imagen = Datos.Tables(0).Rows(0)("Logo")
            Texto = ExtraeCampo(Datos.Tables(0).Rows(0)("Texto"), "")
            Pie = ExtraeCampo(Datos.Tables(0).Rows(0)("PieFactura"), "")
        End If
        Return New Object() {Imagen, Texto, Pie}
    End Function

    ''' <summary>
    ''' Directo a False enseña el informe en frmImprimir; a True lo imprime en la impresora dada, o en
    ''' la general si no se da ninguna.
    ''' </summary>
    Public Sub MostrarInforme(ByVal Informe As ReportDocument, ByVal Titulo As String, ByVal Directo As Boolean, Optional ByVal NombreImpresora As String = "")
        If Directo Then
            Try
                Informe.PrintOptions.PrinterName = IIf(NombreImpresora <> "", NombreImpresora, ImpresoraGeneral)
                Informe.PrintToPrinter(1, True, 1, 99)
            Catch ex As Exception
                MsgBox("Error al imprimir " & Titulo & ":" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            End Try
        Else
            Dim Visor As New frmImprimir
            Visor.Text = "Vista Previa - " & Titulo
            Visor.Impresora.ReportSource = Informe
            Visor.ShowDialog()
        End If
    End Sub

End Module
