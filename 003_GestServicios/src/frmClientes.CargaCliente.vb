' Loads one client's record into this form and fills the lists that depend on it. Buscar opens the
' search dialog and, when a code comes back, passes it to CargarCliente and to the other
' per-client loaders. CargarCliente copies the first returned row into the controls and then
' refreshes the related lists, including the invoiced-article table built by GeneraTablaArticulos.
' Each query is sent as SQL text to ConsultaSQL together with a DataSet variable, and the first
' table of that DataSet is read afterwards. The IVA and retention combos list "<NINGUNO>" ahead of
' the names read from their tables.
Imports System.Data.OleDb
Imports GestServicios.ModuloComun
Imports System.Data.SqlClient
Imports GestServicios.Module1

Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the client row, joined to FormasPago for the payment description, into the form's
    ''' controls. Single quotes in the code are doubled before being placed in the SQL text, so
    ''' O'Brien is sent as O''Brien.
    ''' </summary>
    Private Sub CargarCliente(ByVal NCliente As String)
        Dim Datos As DataSet

        '-------------------------------------------------------------------------------------------
        ConsultaSQL("SELECT Clientes.*, FormasPago.Descripcion AS FormaPago from clientes  " & _
            "LEFT OUTER JOIN FormasPago ON Clientes.CPago = FormasPago.CPago " & _
            " WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", Datos)
        '-------------------------------------------------------------------------------------------

        If Datos.Tables(0).Rows.Count > 0 Then
            ' Only the first row is read. When the query returns no rows, every control keeps what
            ' it showed before and none of the related lists are reloaded.
            txtCodigo.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NCliente"))
            txtNombre.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Nombre"))
            txtNomComercial.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NomComercial"))

            ' The header labels repeat the code and name that also go into the editable text
            ' boxes.
            lbNCliente.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NCliente"))
            lbCliente.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Nombre"))

            txtCodContable.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("CodContable"))
            txtCuentaDev.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("CodContableDev"))
            txtCodNorma.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("CuentaNormaBancaria"))
            txtDireccion.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Direccion"))
            txtCPostal.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("CPostal"))
            txtPoblacion.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Poblacion"))
            txtProvincia.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Provincia"))
            txtPais.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Pais"))
            txtTelefono.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Telefono"))
            txtTelefono2.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Telefono2"))
            txtFax.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Fax"))
            txtEMail.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("EMail"))
            txtWeb.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Web"))
            txtNIF.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NIF"))
            dtFechaAlta.Value = ExtraeCampo(Datos.Tables(0).Rows(0).Item("FechaAlta"), Date.Today)
            cbTipoIVA.Text = ExtraeNombreIVA(ExtraeCampo(Datos.Tables(0).Rows(0).Item("NIVA"), ""))
            cbRetencion.Text = ExtraeNombreRetencion(ExtraeCampo(Datos.Tables(0).Rows(0).Item("NRetencion"), ""))
            txtObservaciones.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Observaciones"))
            ' The stored FPago number is used directly as the combo position, so a stored 2
            ' selects the third entry.
            cbFormaPago.SelectedIndex = ExtraeCampo(Datos.Tables(0).Rows(0).Item("FPago"), 0)
            lbNFPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("CPago"))
            ' FormaPago is the joined description column. Because the join is a LEFT OUTER JOIN, a
            ' client whose CPago matches no FormasPago row still loads, with this column null.
            lbFPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("FormaPago"))
            txtDiaPago1.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("DiaPago1"))
            txtDiaPago2.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("DiaPago2"))
            txtDiaPago3.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("DiaPago3"))
            cbMesNoPago.SelectedIndex = ExtraeCampo(Datos.Tables(0).Rows(0).Item("MesNoPago"), 0)
            txtRiesgoMaximo.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("RiesgoMaximo"))
            chControlarRiesgo.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("ControlarRiesgo"), False)
            ' The discount is shown with two decimals, so a stored 2.5 appears as "2.50".
            txtDto.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0).Item("DtoProntoPago"), 0), "0.00")

            ' The Baja flag decides whether the leave-date picker is checked. When the flag is not
            ' set, the picker's Value is left as it was.
            If ExtraeCampo(Datos.Tables(0).Rows(0).Item("Baja"), False) Then
                dtFechaBaja.Value = ExtraeCampo(Datos.Tables(0).Rows(0).Item("FechaBaja"), Date.Today)
                dtFechaBaja.Checked = True
            Else
                dtFechaBaja.Checked = False
            End If

            chValorados.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("AlbaranValorado"), False)
            chOcultarImp.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("OcultarImporteAlb"), False)
            opPVP.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("PVP"), False)

            txtObservacionesAlbaranes.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("ObservacionesAlb"))
            txtObservacionesFacturas.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("ObservacionesFact"))

            chMostrarObservacionesAlbaranes.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("MostrarObservacionesAlb"), False)
            chMostrarObservacionesFacturas.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("MostrarObservacionesFact"), False)

            ' The related loaders run after the fields are filled because GeneraTablaArticulos
            ' takes the client code from txtCodigo.Text, which is set above.
            CargarPedSalida()
            CargarAlbSalida()
            CargarFraEmitida()
            GeneraTablaArticulos()
            CargarReparaciones()
            ' Unlike the other loaders, CargarTickets gets its code from the loaded row rather
            ' than from a text box.
            CargarTickets(ExtraeCampo(Datos.Tables(0).Rows(0).Item("NCliente"), ""))
        End If

    End Sub

    ''' <summary>
    ''' Lists every invoice line of the current client dated within the
    ''' dtArticulosInicio–dtArticulosFin range, leaving out lines with an empty concept or a null or
    ''' '0' amount. It also writes the sum of the listed amounts to lbArticulosTotal.
    ''' </summary>
    Private Sub GeneraTablaArticulos()
        Dim Datos As DataSet
        Dim Consulta As String = ""
        Dim Total As Double

        ' The date filter starts with " AND" because it is appended after the WHERE conditions of
        ' the main query. Both picker dates are written as dd/MM/yyyy text.
        Consulta = Consulta & " AND (Facturas.Fecha BETWEEN '" & dtArticulosInicio.Value.ToString("dd/MM/yyyy") & "' AND '" & dtArticulosFin.Value.ToString("dd/MM/yyyy") & "')"

        Datos = New DataSet
        Total = 0

        ' The sorter is detached while rows are added and reattached at the end, so the list is
        ' not re-sorted after each insertion.
        TablaArticulos.ListViewItemSorter = Nothing

        TablaArticulos.BeginUpdate()
        TablaArticulos.Items.Clear()

        '-------------------------------------------------------------------------------------------
        ConsultaSQL("SELECT DetalleFactura.*,Facturas.Fecha FROM DetalleFactura LEFT OUTER JOIN " & _
            "Articulos ON Articulos.NArticulo=DetalleFactura.NArticulo " & _
            "INNER JOIN Facturas ON DetalleFactura.NFactura=Facturas.NFactura " & _
            "WHERE Facturas.NCliente='" & Replace(txtCodigo.Text, "'", "''") & "' AND DetalleFactura.Concepto<>'' AND isNUll(DetalleFactura.Importe,'0')<>'0' " & Consulta & _
            " ORDER BY DetalleFactura.NFactura,DetalleFactura.NConcepto", Datos)
        '-------------------------------------------------------------------------------------------

        If Datos.Tables(0).Rows.Count > 0 Then
            Dim fila As DataRow

            ' Each invoice line becomes one row: Referencia, then Concepto, Cantidad, Precio, Dto,
            ' Importe, Fecha and NFactura, with the three money columns shown to two decimals.
            For Each fila In Datos.Tables(0).Rows
                With TablaArticulos.Items.Add(ExtraeCampo(fila.Item("Referencia"), ""))
                    .SubItems.Add(ExtraeCampo(fila.Item("Concepto"), ""))
                    .SubItems.Add(ExtraeCampo(fila.Item("Cantidad"), ""))
                    .SubItems.Add(Format(ExtraeCampo(fila.Item("Precio"), 0), "0.00"))
                    .SubItems.Add(Format(ExtraeCampo(fila.Item("Dto"), 0), "0.00"))
                    .SubItems.Add(Format(ExtraeCampo(fila.Item("Importe"), 0), "0.00"))
                    .SubItems.Add(ExtraeCampo(fila.Item("Fecha"), ""))
                    .SubItems.Add(ExtraeCampo(fila.Item("NFactura"), ""))
                End With

                ' The running total uses the raw amounts, not the formatted text. For example,
                ' lines of 10.5 and 4.25 give a label of "14.75".
                Total = Total + ExtraeCampo(fila.Item("Importe"), 0)
            Next

        End If

        ' When no lines match, the label still shows "0.00".
        Me.lbArticulosTotal.Text = Total.ToString("0.00")

        TablaArticulos.EndUpdate()

        TablaArticulos.ListViewItemSorter = OrdenarFilas
    End Sub

    ''' <summary>
    ''' Rebuilds the IVA combo. Position 0 is always "&lt;NINGUNO&gt;", and the rows marked
    ''' Predefinido come first after it because of the descending sort.
    ''' </summary>
    Private Sub CargarComboIVA()
        Dim Aux As DataSet

        cbTipoIVA.Items.Clear()

        cbTipoIVA.Items.Add("<NINGUNO>")

        '-------------------------------------------------------------------------------------------
        ConsultaSQL("SELECT Nombre FROM TiposIVA ORDER BY Predefinido DESC", Aux)
        '-------------------------------------------------------------------------------------------

        Dim fila As DataRow

        For Each fila In Aux.Tables(0).Rows
            cbTipoIVA.Items.Add(ExtraeCampo(fila.Item("Nombre"), ""))
        Next

        ' Selects the "<NINGUNO>" entry, so a freshly filled combo starts with no IVA type chosen.
        cbTipoIVA.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Rebuilds the retention combo in the same way as the IVA combo, except that the names come in
    ''' the order the table returns them.
    ''' </summary>
    Private Sub CargarComboRetencion()
        Dim Aux As DataSet

        cbRetencion.Items.Clear()

        cbRetencion.Items.Add("<NINGUNO>")

        '-------------------------------------------------------------------------------------------
        ConsultaSQL("SELECT Nombre FROM TiposRetencion", Aux)
        '-------------------------------------------------------------------------------------------

        Dim fila As DataRow

        For Each fila In Aux.Tables(0).Rows
            cbRetencion.Items.Add(ExtraeCampo(fila.Item("Nombre"), ""))
        Next

        cbRetencion.SelectedIndex = 0

    End Sub

    Private Sub frmClientes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is switched off again on every resize of the form.
        Me.ControlBox = False

    End Sub

    ''' <summary>
    ''' Opens the client search dialog modally. If a code comes back, it enables the edit, delete
    ''' and send buttons and loads every per-client view for that code.
    ''' </summary>
    Private Sub Buscar()
        Dim f As dlgBuscador

        '----------------------------------------------------
        f = New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = 1
        f.VerBajas = True
        f.ShowDialog()

        ' An empty code means nothing was chosen. In that case the buttons and the loaded data are
        ' left unchanged.
        If f.Codigo <> "" Then
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
            Me.btnEnviarTPV.Enabled = True

            CargarCliente(f.Codigo)
            CargarMantenimientos(f.Codigo)
            CargarCuentasBancarias(f.Codigo)
            CargarContactos(f.Codigo)
            CargarDirecciones(f.Codigo)
            CargarDescuentos(f.Codigo)
            CargarExcepciones(f.Codigo)
            CargarSeguimiento(f.Codigo)
        End If

    End Sub

    ''' <summary>
    ''' The parameter is an Integer, so the string code from Buscar is converted on the call. A code
    ''' of 0 hides the tracking bar, but the list is still cleared and queried.
    ''' </summary>
    Private Sub CargarSeguimiento(ByVal NCliente As Integer)
        Dim Datos As DataSet

        If NCliente <> 0 Then
            BarraSeguimiento.Visible = True
        Else
            BarraSeguimiento.Visible = False

        End If

        LimpiarSeguimiento()

        '-------------------------------------------------------------------------------------------
        ConsultaSQL("SELECT * FROM SeguimientoClientes WHERE NCliente='" & NCliente & "' ORDER BY Fecha", Datos)
        '-------------------------------------------------------------------------------------------

        TablaSeguimiento.Items.Clear()

        ' Rows arrive in Fecha order. Each row becomes one entry showing the date and time, with
        ' Indice kept in Tag and Asunto added as a sub-item.
        For Each dato As DataRow In Datos.Tables(0).Rows
            TablaSeguimiento.Items.Add(Format(dato.Item("Fecha"), "dd/MM/yyyy HH:mm"))
            TablaSeguimiento.Items(TablaSeguimiento.Items.Count - 1).Tag = ExtraeCampo(dato.Item("Indice"))
            TablaSeguimiento.Items(TablaSeguimiento.Items.Count - 1).SubItems.Add(ExtraeCampo(dato.Item("Asunto")))
        Next

    End Sub

    ''' <summary>
    ''' Fills two lists from ExcepcionesCliente. Rows that have an article go to
    ''' listaExcepcionArticulos and rows without one go to listaExcepcionConceptos, both ordered by
    ''' NConcepto.
    ''' </summary>
    Private Sub CargarExcepciones(ByVal NCliente As String)
        Dim Datos, DatosArt As DataSet

        listaExcepcionArticulos.Items.Clear()

        '-------------------------------------------------------------------------------------------
        ConsultaSQL("SELECT * FROM ExcepcionesCliente WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND NArticulo is not NULL ORDER BY NConcepto", Datos)
        '-------------------------------------------------------------------------------------------

        For Each fila As DataRow In Datos.Tables(0).Rows

            '-------------------------------------------------------------------------------------------
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" + fila.Item("NArticulo") + "'", DatosArt)
            '-------------------------------------------------------------------------------------------

            If DatosArt.Tables(0).Rows.Count > 0 Then
                ' An exception row is listed only when its article is found in Articulos;
                ' otherwise it is skipped.
                listaExcepcionArticulos.Items.Add(fila.Item("NArticulo"))
                listaExcepcionArticulos.Items(listaExcepcionArticulos.Items.Count - 1).SubItems.Add(DatosArt.Tables(0).Rows(0).Item("Nombre"))
                listaExcepcionArticulos.Items(listaExcepcionArticulos.Items.Count - 1).SubItems.Add(DatosArt.Tables(0).Rows(0).Item("Referencia"))

                ' Articles flagged AExtinguir are shown in red.
                If ExtraeCampo(DatosArt.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                    listaExcepcionArticulos.Items(listaExcepcionArticulos.Items.Count - 1).ForeColor = Color.Red
                End If
            End If

        Next

        ' Datos is reused for the second query, which selects the exceptions that have no article.
        listaExcepcionConceptos.Items.Clear()

        '-------------------------------------------------------------------------------------------
        ConsultaSQL("SELECT * FROM ExcepcionesCliente WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND NArticulo IS NULL ORDER BY NConcepto", Datos)
        '-------------------------------------------------------------------------------------------

        For Each fila As DataRow In Datos.Tables(0).Rows
            ' Each concept exception shows Cantidad, Concepto, and PVP and Neto formatted to two
            ' decimals.
            Me.listaExcepcionConceptos.Items.Add(fila.Item("Cantidad"))
            Me.listaExcepcionConceptos.Items(listaExcepcionConceptos.Items.Count - 1).SubItems.Add(fila.Item("Concepto"))
            Me.listaExcepcionConceptos.Items(listaExcepcionConceptos.Items.Count - 1).SubItems.Add(Format(fila.Item("PVP"), "0.00"))
            Me.listaExcepcionConceptos.Items(listaExcepcionConceptos.Items.Count - 1).SubItems.Add(Format(fila.Item("Neto"), "0.00"))
        Next

    End Sub

End Class
