''' <summary>
''' Search dialog that lets the user pick one record, or several in multi-select mode, from one of
''' many tables chosen by TipoBuscador. The caller sets the public fields before showing the form.
''' Load clears Codigo, applies MultiSelect, fills the list when Cargar is True, and then adjusts
''' labels and the inactive-records checkbox for some types. Typing in the code, name or NIF boxes
''' restarts Timer1, whose tick reruns RedibujaTabla, so the query runs once after typing pauses,
''' while the checkbox reruns it at once. Accepting by button, double click, F4 or Return writes the
''' chosen code and name into Codigo and Nombre, or the codes into Operarios, then closes so the
''' caller can read them; in single-select mode an empty Codigo means nothing was chosen.
''' </summary>
Public Class dlgBuscador
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Result read by the caller after the dialog closes: the first-column text of the selected
    ''' row. Load, Cancel and the start of every session reset it to "", and only an accepted
    ''' selection fills it.
    ''' </summary>
    Public Codigo As String
    ''' <summary>
    ''' Companion result to Codigo. Which column it comes from depends on TipoBuscador in the accept
    ''' button, but F4 and Return always take the second column.
    ''' </summary>
    Public Nombre As String
    ''' <summary>
    ''' Selects the query, columns and labels. RedibujaTabla handles 1 to 29, and Load relabels the
    ''' search boxes for a few types. A value with no matching Case leaves the list's columns and
    ''' items as they were.
    ''' </summary>
    Public TipoBuscador As Integer
    ''' <summary>
    ''' Parent family code, used as an exact-match filter by types 4 and 5. Its quotes are doubled
    ''' before it is put into the SQL text.
    ''' </summary>
    Public NFamilia As String
    ''' <summary>
    ''' Subfamily code, used as an exact-match filter only by type 5, together with NFamilia.
    ''' </summary>
    Public NSubfamilia As String
    Dim Columna, Ordenacion As Integer
    ''' <summary>
    ''' When False, Load skips the first query, so the list stays empty until the user types or
    ''' toggles the checkbox.
    ''' </summary>
    Public Cargar As Boolean = True
    ''' <summary>
    ''' Copied into Tabla.MultiSelect on load. When True, accepting fills Operarios instead of
    ''' Codigo and Nombre.
    ''' </summary>
    Public SeleccionMultiple As Boolean
    ''' <summary>
    ''' Filled only in multi-select mode, resized to the number of selected rows. It holds their
    ''' first-column codes in selection order.
    ''' </summary>
    Public Operarios() As String
    Public VerBajas As Boolean

    'Control de tablas ascendente/descendente
    Private OrdenarFilas As New ListViewColumnSorter()

    ''' <summary>
    ''' Codigo is cleared first so that closing with Escape or the window button returns "", because
    ''' only an accept handler sets it again. The list is filled before the type-specific labels and
    ''' checkbox text are set; changing the checkbox text does not raise CheckedChanged, so no
    ''' second query runs.
    ''' </summary>
    Private Sub dlgBuscarCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Codigo = ""
        Tabla.MultiSelect = SeleccionMultiple
        If Cargar = True Then RedibujaTabla()

        ' Only clients (1), suppliers (2) and operators (10) have an inactive flag, so only they
        ' show CheckBox1. Only clients and suppliers also show the NIF filter box.
        Select Case TipoBuscador
            'CLIENTES
            Case 1
                CheckBox1.Visible = True
                CheckBox1.Text = "Ver clientes dados de baja"
                Label1.Visible = True
                txtNif.Visible = True

'PROVEEDORES
            Case 2
                CheckBox1.Visible = True
                CheckBox1.Text = "Ver proveedores dados de baja"
                Label1.Visible = True
                txtNif.Visible = True

'OPERARIOS
            Case 10
                CheckBox1.Visible = True
                CheckBox1.Text = "Ver operarios dados de baja"

            ' Types 15, 31 and 24 only relabel the search boxes. Type 24 searches its code box
            ' against the Referencia column.
            Case 15
                Label19.Text = "Cliente:"
            Case 31
                Label19.Text = "Proveedor:"
            Case 24
                Label18.Text = "Referencia:"
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch for the current TipoBuscador, filtering with the contents of
    ''' txtCodigo, txtNombre and, for types 1 and 2, txtNif. Each box is trimmed and has its quotes
    ''' doubled so the text stays inside the SQL string literal, then it is wrapped in '%...%' as a
    ''' contains-match. An empty box becomes LIKE '%%', which matches any non-null value, so for
    ''' example an empty name box keeps every row whose name is not NULL. rs is only declared here;
    ''' it is filled by the ConsultaSQL or ConsultaSQLPrincipal call of the chosen case.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim rs As DataSet
        Dim r As DataRow, li As ListViewItem
        ' With a sorter attached, the ListView re-sorts as items are added, so it is removed
        ' during the refill and restored at the end.
        Tabla.ListViewItemSorter = Nothing

        Select Case TipoBuscador
            Case 1
                ' Checked shows inactive clients too. Unchecked keeps only rows whose Baja is NULL
                ' or 0.
                If CheckBox1.Checked = True Then
                    ' COLLATE with the CI_AI collation makes all three filters ignore case and
                    ' accents, so typing "jose" also finds "José". A client whose NIF is NULL
                    ' never matches, even when the NIF box is empty.
                    ConsultaSQL("SELECT NCliente,  Nombre, Direccion , Poblacion, Baja FROM Clientes WHERE Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NIF COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNif.Text), "'", "''") & "%' AND NCliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NCliente", rs)
                Else
                    ConsultaSQL("SELECT NCliente,  Nombre, Direccion , Poblacion, Baja FROM Clientes WHERE (Baja IS NULL OR Baja=0) AND Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%'  AND NIF COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNif.Text), "'", "''") & "%' AND NCliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NCliente", rs)
                End If

                ' The columns are rebuilt every time because each search type has its own layout.
                ' Items are cleared here because this case fills the rows itself instead of
                ' calling ListaData.
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 250, HorizontalAlignment.Left)
                Tabla.Columns.Add("Dirección", 215, HorizontalAlignment.Left)
                Tabla.Columns.Add("Población", 125, HorizontalAlignment.Left)
                Tabla.Items.Clear()

                ' Each row adds one item for the code and then appends subitems to that last item,
                ' so the column order must match the headers above. A row whose Baja is true is
                ' painted red so inactive clients stand out when the checkbox includes them.
                For Each r In rs.Tables(0).Rows
                    Tabla.Items.Add(ExtraeCampo(r.Item("NCliente"), ""))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(r.Item("Nombre"), ""))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(r.Item("Direccion"), ""))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(r.Item("Poblacion"), ""))
                    If ExtraeCampo(r.Item("Baja"), False) = True Then Tabla.Items(Tabla.Items.Count - 1).ForeColor = Color.Red
                Next


            ' Suppliers work like clients but filter the NIF box against the CIF column and read
            ' NProveedor as the code.
            Case 2
                If CheckBox1.Checked = True Then
                    ConsultaSQL("SELECT NProveedor,  Nombre, Direccion , Poblacion, Baja FROM Proveedores WHERE Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%'  AND CIF COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNif.Text), "'", "''") & "%'  AND NProveedor COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NProveedor", rs)
                Else
                    ConsultaSQL("SELECT NProveedor,  Nombre, Direccion , Poblacion, Baja  FROM Proveedores WHERE (Baja IS NULL OR Baja=0) AND Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%'  AND CIF COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNif.Text), "'", "''") & "%' AND NProveedor COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NProveedor", rs)
                End If

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 250, HorizontalAlignment.Left)
                Tabla.Columns.Add("Dirección", 215, HorizontalAlignment.Left)
                Tabla.Columns.Add("Población", 125, HorizontalAlignment.Left)
                Tabla.Items.Clear()

                ' Same per-row fill as the client case: code, then name, address and town, with
                ' inactive suppliers shown in red.
                For Each r In rs.Tables(0).Rows
                    Tabla.Items.Add(ExtraeCampo(r.Item("NProveedor"), ""))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(r.Item("Nombre"), ""))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(r.Item("Direccion"), ""))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(r.Item("Poblacion"), ""))
                    If ExtraeCampo(r.Item("Baja"), False) = True Then Tabla.Items(Tabla.Items.Count - 1).ForeColor = Color.Red
                Next


            ' Families have no inactive flag or accent-insensitive collation. The column headers
            ' follow the order of the selected fields, and the result is passed to ListaData along
            ' with Tabla.
            Case 3
                ConsultaSQL("SELECT NFamilia,  Nombre  FROM Familias WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NFamilia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NFamilia", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)


            Case 4
                ' Subfamilies are limited to the family in NFamilia, so the caller must set it
                ' before showing the dialog. If it is left empty the condition becomes
                ' NFamilia='', which only rows with an empty family code satisfy.
                ConsultaSQL("SELECT NSubfamilia,  Nombre  FROM SubFamilias WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NSubfamilia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' AND NFamilia='" & Replace(NFamilia, "'", "''") & "' ORDER BY NSubfamilia", rs)


                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            Case 5
                ' Groups need both NFamilia and NSubfamilia from the caller. Both are matched
                ' exactly, while name and code are contains-matches.
                ConsultaSQL("SELECT NGrupo,  Nombre  FROM Grupos WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NGrupo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' AND NFamilia='" & Replace(NFamilia, "'", "''") & "' AND NSubfamilia='" & Replace(NSubfamilia, "'", "''") & "' ORDER BY NGrupo", rs)


                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            Case 6
                ConsultaSQL("SELECT NMarca,  Nombre  FROM Marcas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NMarca LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NMarca", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)
                ListaData(rs, Tabla, 0, False)

            Case 7
                ConsultaSQL("SELECT NIVA,  Nombre  FROM TiposIVA WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NIVA LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NIVA", rs)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)
            Case 8
                ConsultaSQL("SELECT CPago,  Descripcion  FROM FormasPago WHERE Descripcion LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND CPago LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY CPago", rs)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            Case 9
                ConsultaSQL("SELECT Codigo,  Nombre  FROM TiposClientes WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY Codigo", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            ' Operators have their own fill loop so the price and margin columns can be formatted:
            ' PVP and net price to 4 decimals, and the two margins to 2. "Marg. %" comes from
            ' Beneficio1 and "Marg. €" from Beneficio.
            Case 10
                If CheckBox1.Checked = True Then
                    ConsultaSQL("SELECT NOperario,  Nombre,PVPVenta,PrecioNeto,Beneficio1,Beneficio,Baja  FROM Operarios WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NOperario LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NOperario", rs)
                Else
                    ConsultaSQL("SELECT NOperario,  Nombre,PVPVenta,PrecioNeto,Beneficio1,Beneficio,Baja  FROM Operarios WHERE (Baja IS NULL OR Baja=0) AND Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NOperario LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NOperario", rs)
                End If
                ' The six widths add up to 660, the same total used by most other layouts here.
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 334, HorizontalAlignment.Left)
                Tabla.Columns.Add("PVP", 65, HorizontalAlignment.Right)
                Tabla.Columns.Add("Neto", 65, HorizontalAlignment.Right)
                Tabla.Columns.Add("Marg. %", 63, HorizontalAlignment.Right)
                Tabla.Columns.Add("Marg. €", 63, HorizontalAlignment.Right)
                Tabla.Items.Clear()

                For Each r In rs.Tables(0).Rows
                    Tabla.Items.Add(ExtraeCampo(r.Item("NOperario"), ""))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(r.Item("Nombre"), ""))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(r.Item("PVPVenta"), ""), "0.0000"))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(r.Item("PrecioNeto"), ""), "0.0000"))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(r.Item("Beneficio1"), ""), "0.00"))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(r.Item("Beneficio"), ""), "0.00"))
                    If ExtraeCampo(r.Item("Baja"), False) = True Then Tabla.Items(Tabla.Items.Count - 1).ForeColor = Color.Red
                Next

            ' Operator groups go through ConsultaSQLPrincipal instead of ConsultaSQL, like system
            ' users in type 25.
            Case 11
                ConsultaSQLPrincipal("SELECT Codigo,  Nombre  FROM GruposOperarios WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY Codigo", rs)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)
                ListaData(rs, Tabla, 0, False)

            ' Delivery notes are filtered by the Cliente text stored on the note. There is no
            ' ORDER BY, so rows appear in whatever order the database returns them until a column
            ' is clicked.
            Case 12
                ConsultaSQL("SELECT NAlbaran, Fecha, Cliente  FROM Albaranes WHERE Cliente LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NAlbaran LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)


                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 470, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            ' The name box filters on Cliente, but the third column shows Titulo. The accept
            ' button returns that Titulo as Nombre for this type.
            Case 13
                ConsultaSQL("SELECT NPresupuesto, Fecha, Titulo  FROM Presupuestos WHERE Cliente LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NPresupuesto LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Titulo", 470, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            ' Purchase orders join Proveedores so the name box can match the supplier name. Fecha
            ' is left unqualified in the SELECT.
            Case 14

                ConsultaSQL("SELECT PedidosEntrada.NPedido, Fecha, Proveedores.Nombre as Proveedor FROM PedidosEntrada INNER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor WHERE Proveedores.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND PedidosEntrada.NPedido LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Proveedor", 470, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            ' Invoices join Clientes, matching the name box against the client name; Load labels
            ' that box "Cliente:" for this type.
            Case 15

                ConsultaSQL("SELECT Facturas.NFactura, Fecha, Clientes.Nombre as Cliente FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente WHERE Clientes.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Facturas.NFactura LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 470, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            ' Types 16 to 18 share one layout: document number, date and supplier name from a join
            ' on NProveedor. They differ only in the source table.
            Case 16
                ConsultaSQL("SELECT AlbaranesEntrada.NAlbaran, Fecha, Proveedores.Nombre as Proveedor FROM AlbaranesEntrada INNER JOIN Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor WHERE Proveedores.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND AlbaranesEntrada.NAlbaran LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Proveedor", 470, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            Case 17
                ConsultaSQL("SELECT FacturasProveedor.NFactura, Fecha, Proveedores.Nombre as Proveedor FROM FacturasProveedor INNER JOIN Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor WHERE Proveedores.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND FacturasProveedor.NFactura LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)


                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Proveedor", 470, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            Case 18
                ConsultaSQL("SELECT FacturasGastos.NFactura, Fecha, Proveedores.Nombre as Proveedor FROM FacturasGastos INNER JOIN Proveedores ON FacturasGastos.NProveedor = Proveedores.NProveedor WHERE Proveedores.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND FacturasGastos.NFactura LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Proveedor", 470, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            Case 19
                ConsultaSQL("SELECT Codigo,  Nombre  FROM TiposGastos WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY Codigo", rs)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)
                ListaData(rs, Tabla, 0, False)

            Case 20
                ConsultaSQL("SELECT Codigo,  Nombre  FROM Entidades WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY Codigo", rs)


                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)
            ' Only operators flagged Comercial='1' are listed. Their percentage is shown in a
            ' third column.
            Case 21
                ConsultaSQL("SELECT NOperario, Nombre,PorcentajeComercial  FROM Operarios WHERE Comercial='1' AND Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NOperario LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NOperario", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 520, HorizontalAlignment.Left)
                Tabla.Columns.Add("Porc. (%)", 70, HorizontalAlignment.Right)

                ListaData(rs, Tabla, 0, False)
                ' ListaData fills the raw value, which is then reformatted to 2 decimals. An empty
                ' cell becomes 0, so a blank percentage shows as "0.00" and "12.5" shows as
                ' "12.50".
                For Each li In Tabla.Items
                    li.SubItems(2).Text = Format(CDbl(IIf(li.SubItems(2).Text = "", 0, li.SubItems(2).Text)), "0.00")
                Next

            Case 22
                ConsultaSQL("SELECT NRetencion,  Nombre  FROM TiposRetencion WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NRetencion LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NRetencion", rs)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)
                ListaData(rs, Tabla, 0, False)

            Case 23
                ConsultaSQL("SELECT NPedido, Fecha, Cliente  FROM Pedidos WHERE Cliente LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NPedido LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 470, HorizontalAlignment.Left)
                ListaData(rs, Tabla, 0, False)

            ' The code box matches Referencia while the first column and the returned Codigo are
            ' NArticulo. For this type txtCodigo gets the same FormatoTextBox argument as the name
            ' box.
            Case 24
                ConsultaSQL("SELECT NArticulo,Referencia, Nombre  FROM ArticulosInternos WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NArticulo", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Codigo", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Ref.", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 520, HorizontalAlignment.Left)
                ListaData(rs, Tabla, 0, False)

            ' Noperario is aliased as Codigo. The query goes through ConsultaSQLPrincipal.
            Case 25
                ConsultaSQLPrincipal("SELECT Noperario AS Codigo,  Nombre  FROM UsuariosSistema WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Noperario LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY Noperario", rs)
                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 590, HorizontalAlignment.Left)
                ListaData(rs, Tabla, 0, False)

            ' Repairs and notices (27) show a start or reception date as Fecha. The accept button
            ' returns their Cliente column as Nombre.
            Case 26
                ConsultaSQL("SELECT NReparacion, FechaInicio AS Fecha, Cliente  FROM Reparaciones WHERE Cliente LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NReparacion LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 470, HorizontalAlignment.Left)
                ListaData(rs, Tabla, 0, False)

            Case 27
                ConsultaSQL("SELECT NAviso, FechaRecepcion AS Fecha, Cliente  FROM Avisos WHERE Cliente LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NAviso LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 470, HorizontalAlignment.Left)
                ListaData(rs, Tabla, 0, False)

            ' Budgets are joined to Clientes by code so the list can show the client name next to
            ' the title. The accept button returns the fourth column, Titulo, as Nombre.
            Case 28
                ConsultaSQL("SELECT NPresupuesto, Fecha, Clientes.Nombre AS Cliente,Titulo  FROM Presupuestos LEFT OUTER JOIN Clientes on Clientes.NCliente=Presupuestos.NCliente WHERE Clientes.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NPresupuesto LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 90, HorizontalAlignment.Left)
                Tabla.Columns.Add("Fecha", 100, HorizontalAlignment.Left)
                Tabla.Columns.Add("Cliente", 200, HorizontalAlignment.Left)
                Tabla.Columns.Add("Titulo", 270, HorizontalAlignment.Left)

                ListaData(rs, Tabla, 0, False)

            ' Fees add a right-aligned price column. Nombre is still the second column.
            Case 29
                ConsultaSQL("SELECT NTasa As Código, Nombre,Precio  FROM Tasas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NTasa LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NTasa", rs)

                Tabla.Columns.Clear()
                Tabla.Columns.Add("Código", 70, HorizontalAlignment.Left)
                Tabla.Columns.Add("Nombre", 490, HorizontalAlignment.Left)
                Tabla.Columns.Add("Precio", 100, HorizontalAlignment.Right)

                ListaData(rs, Tabla, 0, False)
        End Select
        ' Reattaching the sorter re-sorts the new rows by the column and direction last chosen.
        Tabla.ListViewItemSorter = OrdenarFilas

    End Sub


    ''' <summary>
    ''' Each keystroke restarts Timer1's countdown instead of querying at once, so the search runs
    ''' only after typing stops. Disabling and re-enabling is what resets the interval.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ' Only type 24, whose code box holds a reference, formats it with the name box's argument;
        ' every other type passes 1.
        If TipoBuscador <> 24 Then FormatoTextBox(sender, 1) Else FormatoTextBox(sender, 55)
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Shortcut keys are ignored while Shift is held. F4 and Return fill Codigo and Nombre from the
    ''' first two columns for every search type and do not fill Operarios.
    ''' </summary>
    Private Sub dlgBuscarCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim boton As ToolBarButton = Nothing
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F4
                    If Tabla.SelectedItems.Count > 0 Then
                        Codigo = Tabla.SelectedItems(0).Text
                        Nombre = Tabla.SelectedItems(0).SubItems(1).Text
                        Me.Close()
                    End If

                Case Keys.Escape
                    Me.Close()
                Case Keys.Return
                    ' Return accepts only when the list has focus. From any other control the form
                    ' is handed to SendEnter.
                    If Me.ActiveControl.Name = "Tabla" Then
                        If Tabla.SelectedItems.Count > 0 Then
                            Codigo = Tabla.SelectedItems(0).Text
                            Nombre = Tabla.SelectedItems(0).SubItems(1).Text
                            Me.Close()
                        End If
                    Else
                        SendEnter(Me)
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Down arrow moves from a search box into the results and selects the first row, so Return or
    ''' F4 can accept at once. With no rows it only moves focus.
    ''' </summary>
    Private Sub txtNombre_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub txtNCliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' A double click goes through the accept button so it follows the same per-type and
    ''' multi-select rules.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        btnAceptar.PerformClick()
    End Sub

    ''' <summary>
    ''' Nothing happens unless a row is selected, so the dialog stays open. In single-select mode
    ''' only the first selected row is used.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim i As Integer
        If Me.SeleccionMultiple = False Then
            If Tabla.SelectedItems.Count > 0 Then
                Codigo = Tabla.SelectedItems(0).Text
                ' Types 13, 26 and 27 return the third column as Nombre, 28 returns the fourth,
                ' and all others return the second. For example, a budget row "P001 | date |
                ' title" under type 13 gives Codigo "P001" and the title as Nombre.
                If Me.TipoBuscador = 13 Or Me.TipoBuscador = 26 Or Me.TipoBuscador = 27 Then
                    Nombre = Tabla.SelectedItems(0).SubItems(2).Text
                ElseIf Me.TipoBuscador = 28 Then
                    Nombre = Tabla.SelectedItems(0).SubItems(3).Text
                Else
                    Nombre = Tabla.SelectedItems(0).SubItems(1).Text
                End If
                Me.Close()
            End If
        Else
            If Tabla.SelectedItems.Count > 0 Then
                ' Multi-select returns only codes. Codigo stays "" from Load, so callers in this
                ' mode read Operarios instead.
                ReDim Me.Operarios(Tabla.SelectedItems.Count - 1)
                For i = 0 To Tabla.SelectedItems.Count - 1
                    Me.Operarios(i) = Tabla.SelectedItems(i).Text
                Next
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Clears Codigo so the caller sees that nothing was chosen. Nombre and Operarios keep
        ' whatever they held before.
        Codigo = ""
        Me.Close()
    End Sub
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Sorting uses the shared OrdenarFilas instance, so RedibujaTabla reapplies the chosen
        ' order after each refill.
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Including or excluding inactive records requeries at once, with no timer delay.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' The timer is stopped before querying so it fires only once per pause in typing; the next
    ''' keystroke starts it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' The NIF box, shown only for clients and suppliers, uses the same delayed search as the other
    ''' boxes.
    ''' </summary>
    Private Sub txtNif_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNif.TextChanged
        FormatoTextBox(sender, 55)
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
End Class
