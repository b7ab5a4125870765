' Lets the user load client or supplier records from an .xls workbook or from a folder of dBase
' tables into TablaOrigen, shows the records already in the application database in TablaDestino,
' and copies the checked source rows across. The fields tipo and origen must be set before the
' form loads, because Load and the open button branch on them to choose the destination list, the
' dialog and the loader. Every source loader fills TablaOrigen with the same fourteen positions:
' code, name, tax id, address, town, province, postal code, phone, fax, e-mail, second phone,
' contact, accounting code and commercial name. btnTraspasar reads the checked items by those
' positions when it builds its INSERT statements. The progress bar barra is shared by every loader
' and by the transfer, and each of them resets it to zero when it finishes.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO
Imports System.Data.SqlClient

Public Class dlgImportacionClientes
    ''' <summary>
    ''' Read by Load, btnAbrir and btnTraspasar; any value other than 0 or 1 skips every loader and
    ''' the transfer.
    ''' </summary>
    Public tipo As Integer ' 0 Clientes 1 Proveedores
    ''' <summary>
    ''' Must be either "excel" or "facturaplus" before the form is shown. Any other value leaves
    ''' TablaDestino empty and makes the open button do nothing.
    ''' </summary>
    Public origen As String = "excel"

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub dlgImportacionClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Both origins load the same destination list for the chosen tipo. Only the window title
        ' and, for Excel, the file filter differ.
        Select Case origen
            Case "excel"
                Select Case tipo
                    Case 0
                        CargaClientesDestino()
                        Text = "Importación Clientes Excel"
                    Case 1
                        CargaProveedoresDestino()
                        Text = "Importación Proveedores Excel"
                End Select
                ' Only the Excel branch sets a filter, because the facturaplus branch of btnAbrir
                ' uses the folder dialog AbrirDirectorio instead of Abrir.
                Abrir.Filter = "Archivos Excel|*.xls"
            Case "facturaplus"
                Select Case tipo
                    Case 0
                        CargaClientesDestino()
                        Text = "Importación Clientes Facturaplus"
                    Case 1
                        CargaProveedoresDestino()
                        Text = "Importación Proveedores Facturaplus"
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Reads the first table that the workbook's schema reports and lists every row in TablaOrigen,
    ''' using positions 0 to 13. The sheet therefore needs at least fourteen columns, in the order
    ''' given in the overview.
    ''' </summary>
    Private Sub CargaClientesOrigen()
        Dim miConn As System.Data.OleDb.OleDbConnection
        Dim objDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim objDataSet As System.Data.DataSet
        Dim dtAccess As New DataTable
        Dim nCol, z As Integer
        Dim dtEsquema As DataTable
        Dim bOpenAccess As Boolean
        Dim empieza As Boolean
        Dim sNombreTabla As String
        ' The workbook is opened once only to read its schema, so the sheet name does not have to
        ' be known in advance.
        Try
            miConn = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & txtRuta.Text & " '; Extended Properties=Excel 8.0;")
            miConn.Open()
            dtEsquema = miConn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables_Info, Nothing)
            miConn.Close()
            bOpenAccess = True
        Catch ex As Exception
            bOpenAccess = False
        End Try
        ' AndAlso keeps dtEsquema from being touched when opening the workbook failed and the
        ' schema was never read.
        If bOpenAccess AndAlso dtEsquema.Rows.Count > 0 Then
            sNombreTabla = dtEsquema.Rows(0).Item("TABLE_NAME")
        Else
            sNombreTabla = ""
        End If

        ' If the workbook cannot be opened or reports no tables, nothing else happens. No message
        ' is shown and TablaOrigen keeps whatever it listed before.
        If sNombreTabla <> "" Then
            miConn = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & txtRuta.Text & " '; Extended Properties=Excel 8.0;")
            objDataAdapter = New OleDbDataAdapter("select * from [" & sNombreTabla & "]", miConn)
            objDataAdapter.TableMappings.Add("Table", "Tabla")
            objDataSet = New DataSet
            ' The connection is left closed before Fill. A DataAdapter opens a closed connection
            ' itself for the fill and closes it again afterwards.
            objDataAdapter.Fill(objDataSet)
            empieza = False
            z = 0
            nCol = 0
            nCol = objDataSet.Tables(0).Columns.Count

            barra.Maximum = objDataSet.Tables(0).Rows.Count
            barra.Value = 0
            TablaOrigen.BeginUpdate()
            TablaOrigen.Items.Clear()
            For Each w As DataRow In objDataSet.Tables(0).Rows
                ' The first cell must convert to an integer and is zero-padded to six digits. For
                ' example, 42 becomes "000042", so codes are listed in the same form however the
                ' cell was typed. A non-numeric cell makes CInt throw.
                TablaOrigen.Items.Add(Format(CInt(ExtraeCampo(w(0), "")), "000000"))
                ' Only some positions (name, address, town, e-mail, contact, accounting code,
                ' commercial name) pass through ConvCadena. The others are listed as read.
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(1), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(2), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(3), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(4), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(5), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(6), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(7), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(8), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(9), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(10), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(11), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(12), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(13), "")))
                z = z + 1
                barra.Value = z
            Next
            barra.Value = 0
            TablaOrigen.EndUpdate()
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Reads the sheet exactly as CargaClientesOrigen does. The supplier transfer later ignores the
    ''' contact and commercial-name positions, because it has nowhere to store them.
    ''' </summary>
    Private Sub CargaProveedoresOrigen()
        Dim miConn As System.Data.OleDb.OleDbConnection
        Dim objDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim objDataSet As System.Data.DataSet
        Dim dtAccess As New DataTable
        Dim nCol, z As Integer
        Dim dtEsquema As DataTable
        Dim bOpenAccess As Boolean
        Dim empieza As Boolean
        Dim sNombreTabla As String
        Try
            miConn = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & txtRuta.Text & " '; Extended Properties=Excel 8.0;")
            miConn.Open()
            dtEsquema = miConn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables_Info, Nothing)
            miConn.Close()
            bOpenAccess = True
        Catch ex As Exception
            bOpenAccess = False
        End Try
        If bOpenAccess AndAlso dtEsquema.Rows.Count > 0 Then
            sNombreTabla = dtEsquema.Rows(0).Item("TABLE_NAME")
        Else
            sNombreTabla = ""
        End If

        If sNombreTabla <> "" Then
            miConn = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & txtRuta.Text & " '; Extended Properties=Excel 8.0;")
            objDataAdapter = New OleDbDataAdapter("select * from [" & sNombreTabla & "]", miConn)
            objDataAdapter.TableMappings.Add("Table", "Tabla")
            objDataSet = New DataSet
            objDataAdapter.Fill(objDataSet)
            empieza = False
            z = 0
            nCol = 0
            nCol = objDataSet.Tables(0).Columns.Count

            barra.Maximum = objDataSet.Tables(0).Rows.Count
            barra.Value = 0
            TablaOrigen.BeginUpdate()
            TablaOrigen.Items.Clear()
            For Each w As DataRow In objDataSet.Tables(0).Rows
                TablaOrigen.Items.Add(Format(CInt(ExtraeCampo(w(0), "")), "000000"))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(1), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(2), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(3), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(4), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(5), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(6), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(7), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(8), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(9), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w(10), ""))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(11), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(12), "")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w(13), "")))
                z = z + 1
                barra.Value = z
            Next
            barra.Value = 0
            TablaOrigen.EndUpdate()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Opens a Jet database file at RutaArchivo, fills a new DataSet with the result of Consulta
    ''' and hands it back through Datos.
    ''' </summary>
    Public Sub ConsultaAccess(ByVal Consulta As String, ByRef Datos As DataSet, ByVal RutaArchivo As String)
        Dim Conexion As OleDbConnection
        Dim DA As OleDbDataAdapter
        Dim CB As OleDbCommandBuilder
        Dim DS As New DataSet
        Dim ConnectionString As String
        Dim DS2 As DataSet
        ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & RutaArchivo
        '
        ' Creamos los objetos necesarios y asignamos la consulta que deseemos realizar.
        '
        DS2 = New DataSet()
        Try
            Conexion = New OleDbConnection(ConnectionString)
        Catch ex As Exception
            MessageBox.Show("Error al crear la conexión:" & vbCrLf & ex.Message)
            Exit Sub
        End Try
        ' Open sits outside the Try, so a failure to open the file propagates to the caller
        ' instead of showing a message.
        Conexion.Open()

        DA = New OleDbDataAdapter(Consulta, Conexion)
        CB = New OleDbCommandBuilder(DA)
        ' AddWithKey also loads primary-key information into the filled table's schema.
        DA.MissingSchemaAction = MissingSchemaAction.AddWithKey
        '
        ' Asignamos la consulta SQL y rellenamos el DataSet con los datos extraídos de Access.
        '
        Try
            DA.Fill(DS)
            ' Datos is replaced only when Fill succeeds. On failure the caller's DataSet is left
            ' as it was, after an error message.
            Datos = DS
        Catch ex As Exception
            MessageBox.Show("Error en Fill:" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every row of Proveedores in TablaDestino, ordered by NProveedor, with the code first.
    ''' The last column is set to an empty string so suppliers fill the same number of columns as
    ''' clients, whose last column is NomComercial.
    ''' </summary>
    Private Sub CargaProveedoresDestino()
        Dim Rs As New DataSet
        Dim z As Integer

        TablaDestino.BeginUpdate()
        barra.Minimum = 0
        z = 0
        TablaDestino.Items.Clear()

        ConsultaSQL("Select NProveedor,Proveedores.Nombre AS Proveedor,CodContable,Cif,Direccion,CPostal,Telefono,Telefono2,Fax,EMail,Poblacion, Provincia From Proveedores  Order By NProveedor", Rs)
        ' When the table is empty, the list stays cleared and barra.Maximum keeps its previous
        ' value.
        If Rs.Tables(0).Rows.Count > 0 Then
            barra.Maximum = Rs.Tables(0).Rows.Count
            For Each w As DataRow In Rs.Tables(0).Rows
                TablaDestino.Items.Add(ExtraeCampo(w("NProveedor"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Proveedor"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Cif"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Direccion"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Poblacion"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Provincia"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CPostal"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Telefono"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Fax"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("EMail"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Telefono2"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CodContable"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add("")
                z = z + 1
                barra.Value = z
            Next
        End If
        TablaDestino.EndUpdate()
        barra.Value = 0

    End Sub

    ''' <summary>
    ''' Lists every row of Clientes in TablaDestino, ordered by NCliente. Nombre is read through its
    ''' alias "Cliente", and CodContable comes before NomComercial at the end, which is not the same
    ''' order as TablaOrigen.
    ''' </summary>
    Private Sub CargaClientesDestino()
        Dim Rs As New DataSet
        Dim z As Integer

        TablaDestino.BeginUpdate()
        barra.Minimum = 0
        z = 0
        TablaDestino.Items.Clear()

        ConsultaSQL("Select NCliente,Clientes.Nombre AS Cliente,CodContable,NomComercial,Nif,Direccion,Clientes.CPostal,Telefono,Telefono2,Fax,EMail,Poblacion, Provincia From Clientes  Order By NCliente", Rs)
        If Rs.Tables(0).Rows.Count > 0 Then
            barra.Maximum = Rs.Tables(0).Rows.Count
            For Each w As DataRow In Rs.Tables(0).Rows
                TablaDestino.Items.Add(ExtraeCampo(w("NCliente"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Cliente"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Nif"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Direccion"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Poblacion"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Provincia"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CPostal"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Telefono"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Fax"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("EMail"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("Telefono2"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CodContable"), ""))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(w("NomComercial"), ""))
                z = z + 1
                barra.Value = z
            Next
        End If
        TablaDestino.EndUpdate()
        barra.Value = 0
    End Sub

    ''' <summary>
    ''' For Excel, the chosen file path goes into txtRuta before the loader runs, because the
    ''' loaders build their connection string from txtRuta.Text and not from a parameter.
    ''' </summary>
    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        Select Case origen
            Case "excel"
                If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtRuta.Text = Abrir.FileName
                    Select Case tipo
                        Case 0
                            CargaClientesOrigen()
                        Case 1
                            CargaProveedoresOrigen()
                    End Select
                End If
            Case "facturaplus"
                ' For facturaplus, a folder is chosen, since ConsultaDBase treats the directory as
                ' the database and each table file in it as a table.
                If AbrirDirectorio.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtRuta.Text = AbrirDirectorio.SelectedPath
                    Select Case tipo
                        Case 0
                            CargaClientesFacturaPlus(txtRuta.Text)
                        Case 1
                            CargaProveedoresFacturaPlus(txtRuta.Text)
                    End Select
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Queries the dBase tables found in the folder RutaArchivo and returns the filled DataSet
    ''' through Datos. As in ConsultaAccess, Datos is untouched if Fill fails.
    ''' </summary>
    Public Sub ConsultaDBase(ByVal Consulta As String, ByRef Datos As DataSet, ByVal RutaArchivo As String)
        Dim Conexion As OleDbConnection
        Dim DA As OleDbDataAdapter
        Dim CB As OleDbCommandBuilder
        Dim DS As New DataSet
        Dim ConnectionString As String
        Dim DS2 As DataSet
        Conexion = New OleDbConnection()
        ' With the dBASE IV extended property, Data Source is a directory, and table names in the
        ' query such as Clientes, Provinc and Proveedo refer to files in it.
        ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RutaArchivo & ";Extended Properties=dBASE IV;User ID=Admin;Password="
        '
        ' Creamos los objetos necesarios y asignamos la consulta que deseemos realizar.
        '
        DS2 = New DataSet()
        Try
            Conexion = New OleDbConnection(ConnectionString)
        Catch ex As Exception
            MessageBox.Show("Error al crear la conexión:" & vbCrLf & ex.Message)
            Exit Sub
        End Try
        ' As in ConsultaAccess, a failure to open propagates out of this method, because Open is
        ' outside the Try.
        Conexion.Open()
        DA = New OleDbDataAdapter(Consulta, Conexion)
        CB = New OleDbCommandBuilder(DA)
        DA.MissingSchemaAction = MissingSchemaAction.AddWithKey
        '
        ' Asignamos la consulta SQL y rellenamos el DataSet con los datos extraídos de dBase.
        '
        Try
            DA.Fill(DS)
            Datos = DS
        Catch ex As Exception
            MessageBox.Show("Error en Fill:" & vbCrLf & ex.Message)
        End Try
        Conexion.Close()
    End Sub

    ''' <summary>
    ''' Loads client records from the dBase folder into TablaOrigen in the fourteen-position layout.
    ''' It checks txtRuta.Text, which btnAbrir sets to the same path it passes as Ruta.
    ''' </summary>
    Private Sub CargaClientesFacturaPlus(ByVal Ruta As String)
        Dim Rs As DataSet
        If Not System.IO.Directory.Exists(txtRuta.Text) Then
            MsgBox("Debe indicar un directorio valido de base de datos")
            txtRuta.Focus()
        Else
            TablaOrigen.BeginUpdate()
            Rs = New DataSet
            barra.Minimum = 0
            TablaOrigen.Items.Clear()
            ' The left outer join keeps clients whose province code has no match in Provinc; their
            ' PROV value comes back null. Ordering by CCODCLI lists them by source code.
            ConsultaDBase("SELECT CCODCLI,CNOMCLI,CNOMCOM,CDIRCLI,CPOBCLI,CNOMPROV AS PROV,CPTLCLI,CSUBCTA,CTFO1CLI,CTFO2CLI,CFAXCLI,CDNICIF,CCONTACTO,EMAIL FROM Clientes LEFT OUTER JOIN Provinc ON Clientes.CCODPROV=Provinc.CCODPROV order by CCODCLI", Rs, Ruta)
            ' The caller's new DataSet has no tables unless ConsultaDBase filled it. A failed
            ' query therefore leaves the list cleared instead of throwing.
            If Rs.Tables.Count > 0 Then
                barra.Maximum = Rs.Tables(0).Rows.Count
                Dim z As Integer = 0
                For Each w As DataRow In Rs.Tables(0).Rows
                    TablaOrigen.Items.Add(ExtraeCampo(w("CCODCLI"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("CNOMCLI"), "")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CDNICIF"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("CDIRCLI"), "")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("CPOBCLI"), "")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("PROV"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CPTLCLI"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CTFO1CLI"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CFAXCLI"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("EMAIL"), "")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CTFO2CLI"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("CCONTACTO"), "")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("CSUBCTA"), "")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("CNOMCOM"), "")))
                    z = z + 1
                    barra.Value = z
                Next
            End If
            barra.Value = 0
            TablaOrigen.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Loads supplier records from the dBase folder into the same fourteen positions used for
    ''' clients.
    ''' </summary>
    Private Sub CargaProveedoresFacturaPlus(ByVal Ruta As String)
        Dim Rs As DataSet
        If Not System.IO.Directory.Exists(txtRuta.Text) Then
            MsgBox("Debe indicar un directorio valido de base de datos")
            txtRuta.Focus()
        Else
            TablaOrigen.BeginUpdate()
            Rs = New DataSet
            barra.Minimum = 0
            TablaOrigen.Items.Clear()
            ' As for clients, suppliers without a matching province row are kept, with a null
            ' PROV.
            ConsultaDBase("SELECT CCODPRO,CNOMPRO,CDIRPRO,CPOBPRO,Provinc.CNOMPROV AS PROV,CPTLPRO,CSUBCTA,CTFO1PRO,CTFO2PRO,CFAX,CNIFDNI,EMAIL FROM Proveedo LEFT OUTER JOIN Provinc ON Proveedo.CCODPROV=Provinc.CCODPROV order by CCODPRO", Rs, Ruta)
            If Rs.Tables.Count > 0 Then
                barra.Maximum = Rs.Tables(0).Rows.Count
                Dim z As Integer = 0
                For Each w As DataRow In Rs.Tables(0).Rows
                    TablaOrigen.Items.Add(ExtraeCampo(w("CCODPRO"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("CNOMPRO"), "")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CNIFDNI"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("CDIRPRO"), "")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("CPOBPRO"), "")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("PROV"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CPTLPRO"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CTFO1PRO"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CFAX"), ""))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("EMAIL"), "")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(w("CTFO2PRO"), ""))
                    ' Position 11 (contact) is left empty because the supplier query returns no
                    ' contact field.
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add("")
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(w("CSUBCTA"), "")))
                    ' Position 13 (commercial name) is left empty so every item has all fourteen
                    ' positions that the transfer indexes.
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add("")
                    z = z + 1
                    barra.Value = z
                Next
            End If
            barra.Value = 0
            TablaOrigen.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Sets the check mark of every item in TablaOrigen to match chTodos. Only checked items are
    ''' copied by btnTraspasar.
    ''' </summary>
    Private Sub chTodos_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chTodos.CheckedChanged
        Dim t As Integer
        Dim i As Integer
        If chTodos.Checked Then
            For t = 0 To TablaOrigen.Items.Count - 1
                TablaOrigen.Items(t).Checked = True
            Next
        Else
            For i = 0 To TablaOrigen.Items.Count - 1
                TablaOrigen.Items(i).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the text one character at a time with Mid, which is 1-based. Each character goes
    ''' through the chain of tests in order, so a character already replaced by an earlier test is
    ''' compared as its new value by the later ones. An empty string skips the loop and returns "".
    ''' </summary>
    Private Function ConvCadena(ByVal Texto As String) As String
        Dim i As Integer
        Dim Cadena As String
        Dim Resultado As String = ""
        For i = 1 To Len(Texto)
            Cadena = Mid(Texto, i, 1)
            If Cadena = "ß" Then Cadena = "á"
            If Cadena = "Ú" Then Cadena = "é"
            If Cadena = "Ý" Then Cadena = "í"
            If Cadena = "¾" Then Cadena = "ó"
            If Cadena = "·" Then Cadena = "ú"
            If Cadena = "¦" Then Cadena = "º"
            If Cadena = "¬" Then Cadena = "ª"
            If Cadena = "±" Then Cadena = "ñ"
            If Cadena = "þ" Then Cadena = "ç"
            If Cadena = "¦" Then Cadena = "´"
            If Cadena = "¦" Then Cadena = "`"
            Resultado = Resultado & Cadena
        Next
        Return Resultado
    End Function

    ''' <summary>
    ''' Copies every checked item of TablaOrigen into Clientes or Proveedores according to tipo,
    ''' skipping codes that already exist. It then reloads TablaDestino to show the result.
    ''' </summary>
    Private Sub btnTraspasar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTraspasar.Click
        Select Case tipo
            Case 0
                ' The transfer goes ahead unless the user answers No. Existing rows are actually
                ' deleted only when chEliminar is checked.
                If Not MsgBox("Se va ha proceder a realizar el traspaso de clientes,se borrarán los existentes ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Dim Cod As String = ""
                    Dim Rs As New DataSet
                    Dim Rs2 As New DataSet
                    barra.Minimum = 0
                    ' The bar counts checked items, and it advances for skipped ones too, so it
                    ' always ends at Maximum.
                    barra.Maximum = TablaOrigen.CheckedItems.Count
                    Dim i As Integer = 0
                    Dim Resultado As Object = ""
                    Dim Codigo As Object = ""
                    Dim CodigoIVA As Object = ""
                    Dim z As String = ""
                    If chEliminar.Checked Then
                        ' Both client tables are emptied before the loop, so with chEliminar
                        ' checked every checked item is inserted, because no code can already
                        ' exist.
                        EjecutaSQL("Delete Clientes")
                        EjecutaSQL("Delete ContactosCliente")
                    End If
                    For Each w As ListViewItem In TablaOrigen.CheckedItems
                        Cod = w.SubItems(0).Text
                        ' Image 31 marks an item as processed. It changes to 32 only after an
                        ' insert, so items whose code already existed keep image 31.
                        w.ImageIndex = 31
                        ' The code is looked up with apostrophes doubled, which is the same form
                        ' used when it is inserted, so the two agree.
                        ConsultaSQL("Select * from CLientes Where NCliente='" & Replace(Cod, "'", "''") & "'", Rs)
                        ' Only codes not found in Clientes are inserted; existing clients are not
                        ' updated.
                        If Rs.Tables(0).Rows.Count <= 0 Then
                            ' Code and tax id double their apostrophes, while the other text
                            ' fields replace them with an acute accent. Town is cut to 30
                            ' characters and upper-cased. Province keeps only the part before the
                            ' first "/", so "Abc/Def" becomes "ABC". Pais is always 'ESPAÑA'.
                            EjecutaSQL("Insert Into Clientes (NCliente,Nombre,Nif,Direccion,CPostal,Telefono,Fax,Poblacion,Pais,Provincia,EMail,Telefono2,CodContable,NomComercial) Values ('" & Replace(Cod, "'", "''") & "','" & Replace(w.SubItems(1).Text, "'", "´") & "','" & Replace(w.SubItems(2).Text, "'", "''") & "','" & Replace(w.SubItems(3).Text, "'", "´") & "','" & Replace(w.SubItems(6).Text, "'", "´") & "','" & Replace(w.SubItems(7).Text, "'", "´") & "','" & Replace(w.SubItems(8).Text, "'", "´") & "','" & Mid(Replace(w.SubItems(4).Text, "'", "´"), 1, 30).ToUpper & "','ESPAÑA','" & Split(Replace(w.SubItems(5).Text, "'", "´"), "/")(0).ToUpper & "','" & Replace(w.SubItems(9).Text, "'", "´") & "','" & Replace(w.SubItems(10).Text, "'", "´") & "','" & Replace(w.SubItems(12).Text, "'", "´") & "','" & Replace(w.SubItems(13).Text, "'", "´") & "')")
                            w.ImageIndex = 32
                            ' DoEvents lets the list repaint the new image and the progress bar
                            ' while the loop is still running.
                            Application.DoEvents()
                            ' A non-empty contact in position 11 becomes contact '01' of the new
                            ' client. Clients that already existed get no contact row.
                            If w.SubItems(11).Text <> "" Then
                                EjecutaSQL("Insert into ContactosCliente (NCliente,NContacto,Nombre) values ('" & Replace(Cod, "'", "''") & "','01','" & Replace(w.SubItems(11).Text, "'", "´") & "')")
                            End If

                        End If
                        i = i + 1
                        barra.Value = i
                    Next
                    MsgBox("Importación realizada correctamente", MsgBoxStyle.Information)
                    ' Reloading TablaDestino shows the database after the inserts, including rows
                    ' that were already there.
                    CargaClientesDestino()
                End If

            Case 1
                ' Follows the same steps as the client branch, but only Proveedores is emptied and
                ' no contact rows are written.
                If Not MsgBox("Se va ha proceder a realizar el traspaso de proveedores,se borrarán los existentes ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Dim Cod As String = ""
                    Dim Rs As New DataSet
                    Dim Rs2 As New DataSet
                    barra.Minimum = 0
                    barra.Maximum = TablaOrigen.CheckedItems.Count
                    Dim i As Integer = 0
                    If chEliminar.Checked Then
                        EjecutaSQL("Delete Proveedores")
                    End If
                    For Each w As ListViewItem In TablaOrigen.CheckedItems
                        Cod = w.SubItems(0).Text
                        w.ImageIndex = 31
                        ConsultaSQL("Select * from Proveedores Where NProveedor='" & Replace(Cod, "'", "''") & "'", Rs)
                        If Rs.Tables(0).Rows.Count <= 0 Then
                            ' Unlike clients, the name, town and province are trimmed, the address
                            ' is cut to 50 characters, and positions 11 and 13 are not used. The
                            ' accounting code still comes from position 12.
                            EjecutaSQL("Insert Into Proveedores (NProveedor,Nombre,Cif,Direccion,CPostal,Telefono,Fax,Poblacion,Pais,Provincia,EMail,Telefono2,CodContable) Values ('" & Replace(Cod, "'", "''") & "','" & Replace(w.SubItems(1).Text, "'", "´").Trim & "','" & Replace(w.SubItems(2).Text, "'", "''") & "','" & Mid(Replace(w.SubItems(3).Text, "'", "´"), 1, 50) & "','" & Replace(w.SubItems(6).Text, "'", "´") & "','" & Replace(w.SubItems(7).Text, "'", "´") & "','" & Replace(w.SubItems(8).Text, "'", "´") & "','" & Mid(Replace(w.SubItems(4).Text, "'", "´"), 1, 30).ToUpper.Trim & "','ESPAÑA','" & Split(Replace(w.SubItems(5).Text, "'", "´"), "/")(0).ToUpper.Trim & "','" & Replace(w.SubItems(9).Text, "'", "´") & "','" & Replace(w.SubItems(10).Text, "'", "´") & "','" & Replace(w.SubItems(12).Text, "'", "´") & "')")
                            w.ImageIndex = 32
                            Application.DoEvents()
                        End If
                        i = i + 1
                        barra.Value = i
                    Next
                    MsgBox("Importación realizada correctamente", MsgBoxStyle.Information)
                    CargaProveedoresDestino()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs Cadena as a non-query command on the connection Conexion, declared outside this form,
    ''' which must already be open because this method does not open it. Any error is shown with the
    ''' command text and then swallowed.
    ''' </summary>
    Public Sub EjecutaSQLSinConexion(ByVal Cadena As String)
        Dim cmd As SqlCommand
        Try
            cmd = New SqlCommand(Cadena, Conexion)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Se ha producido un error al ejecutar el siguiente comando:" & vbCrLf & Cadena & vbCrLf & "Error: " & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
    End Sub

    Private Sub Abrir_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Abrir.FileOk

    End Sub
End Class
