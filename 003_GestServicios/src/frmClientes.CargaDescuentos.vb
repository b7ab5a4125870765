' Fills the client form's list views for one client number from database queries and lets the user
' step to the neighbouring client. Each loader clears its own list, runs a query through
' ConsultaSQL with single quotes in the client number doubled, then adds one list item per
' returned row, appending subitems in column order. CargarDescuentos fills two lists, one for
' discounts by article, group, subfamily or family and one for labour discounts by operator,
' looking up each code's name in a second query. The previous and next handlers find the adjacent
' NCliente, call Limpiar, then run every loader with that same number.
Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' List view that CargarCuentasBancarias fills, one item per bank account of the client.
    ''' </summary>
    Friend WithEvents TablaCuentas As System.Windows.Forms.ListView


    ''' <summary>
    ''' The first query's CASE turns Tipo 0, 1 and 2 into labels and any other value into 'Familia',
    ''' and ORDER BY Tipo,Codigo groups the rows by kind.
    ''' </summary>
    Private Sub CargarDescuentos(ByVal NCliente As String)
        Dim Acumulado As String, Descuento As String, Neto As String
        Dim tablaDesglose As DataSet
        ' With a sorter attached, a newly added item need not end up last, so every Items(Count -
        ' 1) below could point at the wrong row; the sorter is detached while filling and restored
        ' afterwards.
        TablaDescuentos.ListViewItemSorter = Nothing
        TablaDescuentos.Items.Clear()
        ' Doubling each apostrophe keeps a client number containing ' inside the SQL string
        ' literal.
        ConsultaSQL("SELECT *, CASE Tipo WHEN 0 THEN 'Artículo' WHEN 1 THEN 'Grupo' WHEN 2 THEN 'Subfamilia' ELSE 'Familia' END as Tip FROM DescuentosClientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "' ORDER BY Tipo,Codigo", tablaDesglose)

        For Each Campo As DataRow In tablaDesglose.Tables(0).Rows
            ' Columns are built left to right: type label, code, reference, name, price mode,
            ' increase, discount, net.
            TablaDescuentos.Items.Add(ExtraeCampo(Campo("Tip"), ""))
            TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(Campo("Codigo"), ""))

            Dim tablaAux As DataSet
            ' The branch is chosen by the label text produced in the SQL CASE, so these strings
            ' must match it exactly, accent in 'Artículo' included.
            If ExtraeCampo(Campo("Tip"), "") = "Artículo" Then
                ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(ExtraeCampo(Campo("Codigo"), ""), "'", "''") & "'", tablaAux)
                If tablaAux.Tables(0).Rows.Count > 0 Then
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(tablaAux.Tables(0).Rows(0)("Referencia"), ""))
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(tablaAux.Tables(0).Rows(0)("Nombre"), ""))
                    ' Articles whose AExtinguir flag is true are drawn in red.
                    If ExtraeCampo(tablaAux.Tables(0).Rows(0)("AExtinguir"), False) Then
                        TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).ForeColor = Color.Red
                    End If
                End If
            ElseIf ExtraeCampo(Campo("Tip"), "") = "Grupo" Then
                ' NGrupo is compared as text, so the numeric code is zero-padded first: Codigo 42
                ' becomes '000042'; subfamilies use four digits ('0042') and families two ('42').
                ConsultaSQL("SELECT * FROM Grupos WHERE NGrupo='" & Format(CInt(ExtraeCampo(Campo("Codigo"), 0)), "000000") & "'", tablaAux)
                If tablaAux.Tables(0).Rows.Count > 0 Then
                    ' Groups, subfamilies and families have no reference, so an empty cell keeps
                    ' the name in the same column as an article's name.
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(tablaAux.Tables(0).Rows(0)("Nombre"), ""))
                End If
            ElseIf ExtraeCampo(Campo("Tip"), "") = "Subfamilia" Then
                ConsultaSQL("SELECT * FROM Subfamilias WHERE NSubfamilia='" & Format(CInt(ExtraeCampo(Campo("Codigo"), 0)), "0000") & "'", tablaAux)
                If tablaAux.Tables(0).Rows.Count > 0 Then
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(tablaAux.Tables(0).Rows(0)("Nombre"), ""))
                End If
            Else
                ConsultaSQL("SELECT * FROM Familias WHERE NFamilia='" & Format(CInt(ExtraeCampo(Campo("Codigo"), 0)), "00") & "'", tablaAux)
                If tablaAux.Tables(0).Rows.Count > 0 Then
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(tablaAux.Tables(0).Rows(0)("Nombre"), ""))
                End If
            End If
            ' When the lookup finds no row, only the type and code cells exist (Count 2), so two
            ' blanks are added to keep the price-mode and amount cells in their columns.
            Do While TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Count < 4
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
            Loop

            ' Price mode cell: PVP 0 gives a blank, 1 gives "PVP", any other value "Neto", and a
            ' nonzero Descuento appends "/PVP"; for example PVP 2 with Descuento 5 shows
            ' "Neto/PVP".
            If ExtraeCampo(Campo("PVP"), 0) = 0 Then
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
            ElseIf ExtraeCampo(Campo("PVP"), 0) = 1 Then
                If ExtraeCampo(Campo("Descuento"), 0) = 0 Then
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("PVP")
                Else
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("PVP/PVP")
                End If
            Else
                If ExtraeCampo(Campo("Descuento"), 0) = 0 Then
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("Neto")
                Else
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("Neto/PVP")
                End If
            End If

            ' Null amounts show as empty cells rather than 0.00; increase and discount get two
            ' decimals and net four, so 12.5 shows "12.50" and a net of 3.2 shows "3.2000".
            If IsDBNull(Campo("Aumento")) Then
                Acumulado = ""
            Else
                Acumulado = Format(CDbl(Campo("Aumento")), "0.00")
            End If

            If IsDBNull(Campo("Descuento")) Then
                Descuento = ""
            Else
                Descuento = Format(CDbl(Campo("Descuento")), "0.00")
            End If

            If IsDBNull(Campo("Neto")) Then
                Neto = ""
            Else
                Neto = Format(CDbl(Campo("Neto")), "0.0000")
            End If

            TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(Acumulado)
            TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(Descuento)
            TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(Neto)
        Next

        ' The sorter is restored only after every item has all its cells.
        TablaDescuentos.ListViewItemSorter = OrdenarFilas
        ' The second list holds labour discounts keyed by operator code, reusing the same DataSet
        ' variable for its query.
        TablaDescuentos2.Items.Clear()
        ConsultaSQL("SELECT * FROM DescuentosClientesManoObra WHERE NCliente='" & Replace(NCliente, "'", "''") & "' ORDER BY Codigo", tablaDesglose)

        For Each Campo As DataRow In tablaDesglose.Tables(0).Rows
            TablaDescuentos2.Items.Add(ExtraeCampo(Campo("Codigo"), ""))

            Dim tablaAux As DataSet
            ' A blank cell is added when the operator is missing, so every row here reaches its
            ' price-mode cell without padding.
            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(ExtraeCampo(Campo("Codigo"), ""), "'", "''") & "'", tablaAux)
            If tablaAux.Tables(0).Rows.Count > 0 Then
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(ExtraeCampo(tablaAux.Tables(0).Rows(0)("Nombre"), ""))
            Else
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add("")
            End If


            ' Labour discounts only show "PVP" or "Neto"; the discount value does not change the
            ' label here.
            If ExtraeCampo(Campo("PVP"), 0) = 0 Then
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add("")
            Else
                If ExtraeCampo(Campo("PVP"), 0) = 1 Then
                    TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add("PVP")
                Else
                    TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add("Neto")
                End If
            End If

            If IsDBNull(Campo("Aumento")) Then
                Acumulado = ""
            Else
                Acumulado = Format(CDbl(Campo("Aumento")), "0.00")
            End If

            If IsDBNull(Campo("Descuento")) Then
                Descuento = ""
            Else
                Descuento = Format(CDbl(Campo("Descuento")), "0.00")
            End If

            If IsDBNull(Campo("Neto")) Then
                Neto = ""
            Else
                Neto = Format(CDbl(Campo("Neto")), "0.0000")
            End If


            ' In this list the discount cell comes before the increase cell, the reverse of the
            ' first list, so its columns must be laid out in that order.
            TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(Descuento)
            TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(Acumulado)
            TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(Neto)

        Next

    End Sub


    ''' <summary>
    ''' The selected column order decides what ListaData places in each list column, with NDireccion
    ''' first.
    ''' </summary>
    Private Sub CargarDirecciones(ByVal NCliente As String)
        ListaDirecciones.Items.Clear()
        Dim tablaDirecciones As DataSet
        ConsultaSQL("SELECT NDireccion,Nombre,Direccion,CPostal,Poblacion,Provincia,Pais,Observaciones FROM DireccionesEntregaCliente WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", tablaDirecciones)
        ListaData(tablaDirecciones, ListaDirecciones, 0, False)
    End Sub


    ''' <summary>
    ''' Contacts are listed with NContacto as the item text; the one marked PorDefecto gets a light
    ''' green background.
    ''' </summary>
    Private Sub CargarContactos(ByVal NCliente As String)
        Dim tablaContactos As DataSet
        ListaContactos.Items.Clear()
        ConsultaSQL("SELECT NContacto,Nombre,Cargo,Telefono,Fax,EMail,PorDefecto FROM ContactosCliente WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", tablaContactos)
        For Each contacto As DataRow In tablaContactos.Tables(0).Rows
            ListaContactos.Items.Add(contacto("NContacto"))
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(ExtraeCampo(contacto("Nombre"), ""))
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(ExtraeCampo(contacto("Cargo"), ""))
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(ExtraeCampo(contacto("Telefono"), ""))
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(ExtraeCampo(contacto("Fax"), ""))
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(ExtraeCampo(contacto("EMail"), ""))
            If ExtraeCampo(contacto("PorDefecto"), False) = True Then
                ListaContactos.Items(ListaContactos.Items.Count - 1).BackColor = Color.LightGreen
            End If
        Next

    End Sub


    ''' <summary>
    ''' Accounts come in NCuenta order; the last cell joins Entidad, Oficina, DC and Cuenta with
    ''' hyphens. The default account is painted light green and all others are set white explicitly.
    ''' </summary>
    Private Sub CargarCuentasBancarias(ByVal NCliente As String)
        Dim Tabla As DataSet
        TablaCuentas.Items.Clear()
        ConsultaSQL("SELECT * FROM CuentasBancarias WHERE NCliente='" & Replace(NCliente, "'", "''") & "' ORDER BY NCuenta", Tabla)
        For Each Campo As DataRow In Tabla.Tables(0).Rows
            TablaCuentas.Items.Add(Campo("NCuenta"))
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(Campo("Nombre"))
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(Campo("IBAN"))
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(Campo("Entidad") + "-" + Campo("Oficina") + "-" + Campo("DC") + "-" + Campo("Cuenta"))
            If ExtraeCampo(Campo("PorDefecto"), False) Then
                TablaCuentas.Items(TablaCuentas.Items.Count - 1).BackColor = Color.LightGreen
            Else
                TablaCuentas.Items(TablaCuentas.Items.Count - 1).BackColor = Color.White
            End If
        Next

    End Sub

    ''' <summary>
    ''' Moves to the client whose NCliente is the greatest below the current code; DESC makes that
    ''' row first. The comparison is on text, so '9' comes after '10'. An empty code box, or no
    ''' smaller code, leaves the form unchanged.
    ''' </summary>
    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        Dim Tabla As DataSet
        If txtCodigo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Clientes WHERE NCliente<'" & Replace(txtCodigo.Text, "'", "''") & "' ORDER BY NCliente DESC", Tabla)
            If Tabla.Tables(0).Rows.Count > 0 Then
                ' Limpiar runs before any loader so nothing from the previous client remains in
                ' the fields.
                Limpiar()
                ' Every loader receives the NCliente from the found row, not the text box value,
                ' so all tabs show the same client.
                CargarCliente(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarCuentasBancarias(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarContactos(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarMantenimientos(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarDirecciones(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarDescuentos(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarExcepciones(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarSeguimiento(Tabla.Tables(0).Rows(0).Item("NCliente"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves to the client with the smallest NCliente above the current code, using the same text
    ''' ordering and the same loader sequence as the previous button.
    ''' </summary>
    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        Dim Tabla As DataSet
        If txtCodigo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Clientes WHERE NCliente>'" & Replace(txtCodigo.Text, "'", "''") & "' ORDER BY NCliente", Tabla)
            If Tabla.Tables(0).Rows.Count > 0 Then
                ' As in the previous button, clearing comes first and then each loader refills its
                ' own list.
                Limpiar()
                CargarCliente(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarCuentasBancarias(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarContactos(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarMantenimientos(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarDirecciones(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarDescuentos(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarExcepciones(Tabla.Tables(0).Rows(0).Item("NCliente"))
                CargarSeguimiento(Tabla.Tables(0).Rows(0).Item("NCliente"))
            End If
        End If
    End Sub


End Class
