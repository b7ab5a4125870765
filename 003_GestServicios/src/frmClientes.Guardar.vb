Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

#Region "Metodos Privados"
    ''' <summary>
    ''' Validates the form, writes the client and all of its child lists inside one transaction, and
    ''' then returns the form to view mode. Each check below shows its own message, moves focus
    ''' where it can, and exits before anything is written. Child rows are not updated one by one:
    ''' every child table is emptied for this client code and then filled again from the form's
    ''' lists and from the in-memory dsMant dataset.
    ''' </summary>
    Private Sub Guardar()
        ' An enabled btnGuardarDatos means a maintenance contract is still open for editing. Its
        ' changes reach dsMant only through btnGuardarDatos_Click_1, so answering Yes saves dsMant
        ' without those pending edits.
        If btnGuardarDatos.Enabled Then
            If MsgBox("Se estan editando un mantenimiento si continua perdera la información no guardada,¿Desea Continuar?", MsgBoxStyle.YesNo) = vbNo Then
                Exit Sub
            End If
        End If

        ' The client code must be exactly six characters long, so "12345" or "1234567" is
        ' rejected. The characters themselves are not checked.
        If Len(txtCodigo.Text) <> 6 Then
            MsgBox("El código de cliente introducido no es válido", MsgBoxStyle.Exclamation)
            txtCodigo.Focus()
            Exit Sub
        End If
        ' Only a completely empty name is rejected; a name made only of spaces passes this check.
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para el cliente", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer
        Dim sSQL As String
        Dim nClientes As Integer
        Dim sEntidad As String
        Dim sOficina As String
        Dim sIBAN As String
        Dim nPVP As Integer
        Dim nDtoPP As String

        ' Excluding NCliente=@p1 stops an existing client from clashing with its own row when it
        ' is saved again with the same name.
        If ConsultaSQLParametros("SELECT * FROM Clientes WHERE Nombre=@p0 AND NCliente<>@p1", txtNombre.Text, txtCodigo.Text).Rows.Count > 0 Then
            MsgBox("Ya existe este nombre para otro cliente", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        ' The accounting sub-account must be unique only when it is filled in, so any number of
        ' clients may leave it empty. Selecting tab 0 makes the focused box visible.
        If txtCodContable.Text <> "" Then
            If ConsultaSQLParametros("SELECT * FROM Clientes WHERE CodContable=@p0 AND NCliente<>@p1", txtCodContable.Text, txtCodigo.Text).Rows.Count > 0 Then
                MsgBox("Ya existe la subcuenta contable para otro cliente", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 0
                txtCodContable.Focus()
                Exit Sub
            End If
        End If

        ' This applies the same uniqueness rule to the returns sub-account, which is also skipped
        ' when empty.
        If txtCuentaDev.Text <> "" Then
            If ConsultaSQLParametros("SELECT * FROM Clientes WHERE CodContableDev=@p0 AND NCliente<>@p1", txtCuentaDev.Text, txtCodigo.Text).Rows.Count > 0 Then
                MsgBox("Ya existe la subcuenta contable de devoluciones para otro cliente", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 0
                txtCuentaDev.Focus()
                Exit Sub
            End If
        End If

        ' Only payment type index 1 needs a payment condition in lbNFPago; every other index saves
        ' without one.
        If cbFormaPago.SelectedIndex = 1 Then
            If lbNFPago.Text = "" Then
                MsgBox("Debe seleccionar una forma de pago para este cliente", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ' An empty discount is stored as "0". nDtoPP is a String, and its comma is later turned
        ' into a dot, so "2,5" is written as '2.5'.
        If txtDto.Text = "" Then nDtoPP = "0" Else nDtoPP = txtDto.Text

        ' A new client must not reuse an existing code. When Modificado is set, the existing row
        ' is the one updated below.
        If Not Modificado Then
            If ConsultaSQLParametros("SELECT * FROM Clientes WHERE NCliente=@p0", txtCodigo.Text).Rows.Count > 0 Then
                MsgBox("Ya existe este código de cliente", MsgBoxStyle.Exclamation)
                txtCodigo.Focus()
                Exit Sub
            End If
        End If

        'Borrar y volver a grabar el cliente y sus fichas va en una transacción: si falla una sentencia (su error
        'se muestra) o salta una excepción, no se graba nada y el cliente sigue en edición.
        IniciaTransaccionConexion()
        ' Any exception in the block rolls back the transaction, and Throw passes the original
        ' exception on to the caller.
        Try
        ' Every child table is emptied for this code before the lists are written again, so rows
        ' removed in the form also disappear from the database. For a new client these deletes
        ' match nothing.
        EjecutaSQLParametros("DELETE FROM CuentasBancarias WHERE NCliente=@p0", txtCodigo.Text)
        EjecutaSQLParametros("DELETE FROM ContactosCliente WHERE NCliente=@p0", txtCodigo.Text)
        EjecutaSQLParametros("DELETE FROM DireccionesEntregaCliente WHERE NCliente=@p0", txtCodigo.Text)
        EjecutaSQLParametros("DELETE FROM DescuentosClientes WHERE NCliente=@p0", txtCodigo.Text)
        EjecutaSQLParametros("DELETE FROM DescuentosClientesManoObra WHERE NCliente=@p0", txtCodigo.Text)
        EjecutaSQLParametros("DELETE FROM ExcepcionesCliente WHERE NCliente=@p0", txtCodigo.Text)
        EjecutaSQLParametros("DELETE FROM MantenimientosClientes WHERE NCliente=@p0", txtCodigo.Text)
        EjecutaSQLParametros("DELETE FROM OrdenesMantenimiento WHERE NCliente=@p0", txtCodigo.Text)
        EjecutaSQLParametros("DELETE FROM ConceptosMantenimientos WHERE NCliente=@p0", txtCodigo.Text)

        ' Modificado picks UPDATE or INSERT. Text boxes are passed as parameters, while flags,
        ' combo indexes, dates and numbers are built into the SQL as quoted literals. Each IIf
        ' gives 1 or 0.
        If Modificado Then
            ' The values are matched to @p0..@p19 by position: @p0 is the code, @p1..@p17 run from
            ' NIF to invoice notes, @p18 is Web and @p19 is txtCodNorma. RiesgoMaximo first drops
            ' dots and then turns the comma into a dot, so "1.234,50" becomes 1234.50. FechaBaja
            ' is always written, and Baja records whether that date is checked.
            EjecutaSQLParametros("UPDATE Clientes SET " _
                & "NIF=@p1" _
                & ",Nombre=@p2" _
                & ",NomComercial=@p3" _
                & ",CodContable=@p4" _
                & ",CodContableDev=@p5" _
                & ",Direccion=@p6" _
                & ",CPostal=@p7" _
                & ",Poblacion=@p8" _
                & ",Provincia=@p9" _
                & ",Pais=@p10" _
                & ",Telefono=@p11" _
                & ",Telefono2=@p12" _
                & ",Fax=@p13" _
                & ",EMail=@p14" _
                & ",Observaciones=@p15" _
                & ",ObservacionesAlb=@p16" _
                & ",ObservacionesFact=@p17" _
                & ",MostrarObservacionesAlb='" & IIf(chMostrarObservacionesAlbaranes.Checked, 1, 0) _
                & "',MostrarObservacionesFact='" & IIf(chMostrarObservacionesFacturas.Checked, 1, 0) _
                & "',DtoProntoPago='" & Replace(nDtoPP, ",", ".") _
                & "',Web=@p18" _
                & ",NIVA='" & ExtraeCodigoIVA(cbTipoIVA.Text) _
                & "',NRetencion='" & ExtraeCodigoRetencion(cbRetencion.Text) _
                & "',FechaAlta='" & dtFechaAlta.Value _
                & "',FPago='" & cbFormaPago.SelectedIndex _
                & "',CPago='" & lbNFPago.Text _
                & "',DiaPago1='" & Replace(txtDiaPago1.Text, ",", ".") _
                & "',DiaPago2='" & Replace(txtDiaPago2.Text, ",", ".") _
                & "',DiaPago3='" & Replace(txtDiaPago3.Text, ",", ".") _
                & "',MesNoPago='" & cbMesNoPago.SelectedIndex _
                & "',RiesgoMaximo='" & Replace(Replace(txtRiesgoMaximo.Text, ".", ""), ",", ".") _
                & "',ControlarRiesgo='" & IIf(chControlarRiesgo.Checked, 1, 0) _
                & "',FechaBaja='" & dtFechaBaja.Value _
                & "',Baja='" & IIf(dtFechaBaja.Checked, 1, 0) _
                & "',CuentaNormaBancaria=@p19" _
                & ",AlbaranValorado='" & IIf(chValorados.Checked, 1, 0) _
                & "',OcultarImporteAlb='" & IIf(chOcultarImp.Checked, 1, 0) _
                & "',PVP='" & IIf(opPVP.Checked, 1, 0) _
                & "' WHERE NCliente=@p0", txtCodigo.Text, txtNIF.Text, txtNombre.Text, txtNomComercial.Text, txtCodContable.Text, txtCuentaDev.Text, _
                txtDireccion.Text, txtCPostal.Text, txtPoblacion.Text, txtProvincia.Text, txtPais.Text, txtTelefono.Text, txtTelefono2.Text, txtFax.Text, _
                txtEMail.Text, txtObservaciones.Text, txtObservacionesAlbaranes.Text, txtObservacionesFacturas.Text, txtWeb.Text, txtCodNorma.Text)
        Else
            ' The parameter order here differs from the UPDATE: @p3 is NIF, @p6 is txtCodNorma,
            ' @p7..@p14 run from address to fax, @p15..@p17 are the notes, @p18 is EMail and @p19
            ' is Web. The argument list must follow this order.
            EjecutaSQLParametros("INSERT INTO Clientes (" _
                & "NCliente,Nombre,NomComercial,NIF,CodContable,CodContableDev,CuentaNormaBancaria,FechaAlta,Direccion" _
                & ",CPostal,Poblacion,Provincia,Pais,Telefono,Telefono2,Fax,DtoProntoPago,Observaciones,ObservacionesAlb,ObservacionesFact,MostrarObservacionesAlb,MostrarObservacionesFact" _
                & ",EMail,Web,NIVA,NRetencion,FPago,CPago,DiaPago1,DiaPago2,DiaPago3,MesNoPago,FechaBaja,Baja,RiesgoMaximo" _
                & ",ControlarRiesgo,AlbaranValorado,OcultarImporteAlb,PVP" _
                & ") VALUES (" _
                & "@p0" _
                & ",@p1" _
                & ",@p2" _
                & ",@p3" _
                & ",@p4" _
                & ",@p5" _
                & ",@p6" _
                & ",'" & dtFechaAlta.Value _
                & "',@p7" _
                & ",@p8" _
                & ",@p9" _
                & ",@p10" _
                & ",@p11" _
                & ",@p12" _
                & ",@p13" _
                & ",@p14" _
                & ",'" & Replace(nDtoPP, ",", ".") _
                & "',@p15" _
                & ",@p16" _
                & ",@p17,'" _
                & IIf(chMostrarObservacionesAlbaranes.Checked, 1, 0) _
                & "','" & IIf(chMostrarObservacionesFacturas.Checked, 1, 0) _
                & "',@p18" _
                & ",@p19" _
                & ",'" & ExtraeCodigoIVA(cbTipoIVA.Text) _
                & "','" & ExtraeCodigoRetencion(cbRetencion.Text) _
                & "','" & cbFormaPago.SelectedIndex _
                & "','" & lbNFPago.Text _
                & "','" & Replace(txtDiaPago1.Text, ",", ".") _
                & "','" & Replace(txtDiaPago2.Text, ",", ".") _
                & "','" & Replace(txtDiaPago3.Text, ",", ".") _
                & "','" & cbMesNoPago.SelectedIndex _
                & "','" & dtFechaBaja.Value _
                & "','" & IIf(dtFechaBaja.Checked, 1, 0) _
                & "','" & Replace(Replace(txtRiesgoMaximo.Text, ".", ""), ",", ".") _
                & "','" & IIf(chControlarRiesgo.Checked, 1, 0) _
                & "','" & IIf(chValorados.Checked, 1, 0) _
                & "','" & IIf(chOcultarImp.Checked, 1, 0) _
                & "','" & IIf(opPVP.Checked, 1, 0) _
                & "')", txtCodigo.Text, txtNombre.Text, txtNomComercial.Text, txtNIF.Text, txtCodContable.Text, txtCuentaDev.Text, txtCodNorma.Text, _
                txtDireccion.Text, txtCPostal.Text, txtPoblacion.Text, txtProvincia.Text, txtPais.Text, txtTelefono.Text, txtTelefono2.Text, txtFax.Text, _
                txtObservaciones.Text, txtObservacionesAlbaranes.Text, txtObservacionesFacturas.Text, txtEMail.Text, txtWeb.Text)
        End If

        ' Guardar la lista de contactos
        For i = 0 To ListaContactos.Items.Count - 1
            ' The item Text is NContacto and sub-items 1 to 5 fill Nombre through EMail. A row is
            ' the default contact when its BackColor is LightGreen.
            sSQL = "INSERT INTO ContactosCliente (NCliente,NContacto,Nombre,Cargo,Telefono,Fax,EMail,PorDefecto) VALUES (" _
                & "@p0,@p1,@p2,@p3,@p4,@p5,@p6," _
                & "'"
            ' The PorDefecto flag, 1 or 0, is appended as a literal after the seven parameters.
            EjecutaSQLParametros(sSQL & IIf(ListaContactos.Items(i).BackColor.Equals(Color.LightGreen), 1, 0) & "')", txtCodigo.Text, _
                ListaContactos.Items(i).Text, _
                ListaContactos.Items(i).SubItems(1).Text, _
                ListaContactos.Items(i).SubItems(2).Text, _
                ListaContactos.Items(i).SubItems(3).Text, _
                ListaContactos.Items(i).SubItems(4).Text, _
                ListaContactos.Items(i).SubItems(5).Text)
        Next
        ' ***************************************************************************************

        ' Guardar la lista de direcciones de entrega
        For i = 0 To ListaDirecciones.Items.Count - 1
            ' The item Text is NDireccion and sub-items 1 to 7 map in order to Nombre through
            ' Observaciones.
            EjecutaSQLParametros("INSERT INTO DireccionesEntregaCliente (NCliente,NDireccion,Nombre,Direccion,CPostal,Poblacion,Provincia,Pais,Observaciones) VALUES (" _
                & "@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8)", txtCodigo.Text, _
                ListaDirecciones.Items(i).Text, _
                ListaDirecciones.Items(i).SubItems(1).Text, _
                ListaDirecciones.Items(i).SubItems(2).Text, _
                ListaDirecciones.Items(i).SubItems(3).Text, _
                ListaDirecciones.Items(i).SubItems(4).Text, _
                ListaDirecciones.Items(i).SubItems(5).Text, _
                ListaDirecciones.Items(i).SubItems(6).Text, _
                ListaDirecciones.Items(i).SubItems(7).Text)
        Next
        ' ***************************************************************************************

        ' Guardar la lista de cuentas bancarias
        For i = 0 To TablaCuentas.Items.Count - 1
            ' A LightGreen row is stored as the string 'True', and any other row as 'False'.
            ' Sub-item 3 is split by fixed positions: characters 1-4 are Entidad, 6-9 Oficina,
            ' 11-12 DC and 14-23 Cuenta. For example, "1234 5678 90 1234567890" gives 1234, 5678,
            ' 90 and 1234567890.
            EjecutaSQLParametros("INSERT INTO CuentasBancarias(NCliente,NCuenta,Nombre,PorDefecto,IBAN,Entidad,Oficina,DC,Cuenta) VALUES (" _
                & "@p0,@p1,@p2," _
                & "'" & IIf(TablaCuentas.Items(i).BackColor = Color.LightGreen, "True", "False") & "'," _
                & "@p3,@p4,@p5,@p6,@p7)", txtCodigo.Text, _
                TablaCuentas.Items(i).Text, _
                TablaCuentas.Items(i).SubItems(1).Text, _
                TablaCuentas.Items(i).SubItems(2).Text, _
                Mid(TablaCuentas.Items(i).SubItems(3).Text, 1, 4), _
                Mid(TablaCuentas.Items(i).SubItems(3).Text, 6, 4), _
                Mid(TablaCuentas.Items(i).SubItems(3).Text, 11, 2), _
                Mid(TablaCuentas.Items(i).SubItems(3).Text, 14, 10))
        Next
        ' ***************************************************************************************

        ' Guardamos la lista de excepciones
        For i = 0 To listaExcepcionArticulos.Items.Count - 1
            ' Article exceptions are numbered from 0 by the loop index, and the article code is
            ' written as a literal.
            EjecutaSQLParametros("INSERT INTO ExcepcionesCliente(NCliente,NConcepto,NArticulo) VALUES (" _
                & "@p0,'" & i & "','" & listaExcepcionArticulos.Items(i).Text & "')", txtCodigo.Text)
        Next
        ' After the For loop above, i equals the article count, so concept exceptions continue the
        ' numbering. With three articles they get 3, 4 and so on; with no articles they start at
        ' 0. The item Text is Cantidad, sub-item 1 is Concepto, 2 is PVP and 3 is Neto.
        For j = 0 To listaExcepcionConceptos.Items.Count - 1
            EjecutaSQLParametros("INSERT INTO ExcepcionesCliente(NCliente,NConcepto,Cantidad,Concepto,PVP,Neto) VALUES (" _
                & "@p0,'" & (i + j) _
                & "','" & Replace(listaExcepcionConceptos.Items(j).Text, ",", ".") _
                & "',@p1" _
                & ",'" & Replace(listaExcepcionConceptos.Items(j).SubItems(2).Text, ",", ".") _
                & "','" & Replace(listaExcepcionConceptos.Items(j).SubItems(3).Text, ",", ".") & "')", txtCodigo.Text, listaExcepcionConceptos.Items(j).SubItems(1).Text)
        Next
        ' ***************************************************************************************

        ' Guardamos los mantenimientos
        For Each Dr As DataRow In dsMant.MantenimientosClientes.Rows
            ' Contracts come from the in-memory dsMant table. Several dataset columns map to
            ' differently named table columns: FechaInicio goes to FechaInicioMantenimiento,
            ' FechaUltimaFacturacion to FechaUltimaFact, and Compensable to Compensables. FechaFin
            ' is written as NULL when it equals Nothing and as a quoted date otherwise. Hours and
            ' prices have their comma replaced by a dot.
            EjecutaSQLParametros("INSERT INTO MantenimientosClientes (" _
                & "NCliente,NMantenimiento,Nombre,Facturacion,Frecuencia,FechaInicioMantenimiento,FechaFin,FechaUltimaFact,Avisar," _
                & " DiasAviso,FrecuenciaAviso,CuotaFija,Horas,PrecioHora,HorasAcumuladas,Compensables,Activo) values (" _
                & "@p0,'" _
                & ExtraeCampo(Dr("NMantenimiento"), "") & "'," _
                & "@p1,'" _
                & ExtraeCampo(Dr("Facturacion"), "") & "','" _
                & ExtraeCampo(Dr("Frecuencia"), "") & "','" _
                & ExtraeCampo(Dr("FechaInicio"), "") & "'," _
                & IIf(Dr("FechaFin") = Nothing, "NULL", "'" & Dr("FechaFin") & "'") & ",'" _
                & ExtraeCampo(Dr("FechaUltimaFacturacion"), "") & "','" _
                & ExtraeCampo(Dr("Avisar"), False) & "','" _
                & ExtraeCampo(Dr("DiasAviso"), 1) & "','" _
                & ExtraeCampo(Dr("FrecuenciaAviso"), 1) & "','" _
                & ExtraeCampo(Dr("CuotaFija"), "") & "','" _
                & Replace(ExtraeCampo(Dr("Horas"), ""), ",", ".") & "','" _
                & Replace(ExtraeCampo(Dr("PrecioHora"), ""), ",", ".") & "','" _
                & Replace(ExtraeCampo(Dr("HorasAcumuladas"), ""), ",", ".") & "','" _
                & ExtraeCampo(Dr("Compensable"), "") & "','" _
                & ExtraeCampo(Dr("Activo"), "") & "')", txtCodigo.Text, ExtraeCampo(Dr("Nombre"), ""))
        Next
        ' Each order row is linked to its contract through NMantenimiento.
        For Each Dr As DataRow In dsMant.OrdenesMantenimiento.Rows
            EjecutaSQLParametros("INSERT INTO OrdenesMantenimiento (NCliente,NMantenimiento,NOrden,IncluirAlbaranes) values (" _
                & "@p0,'" _
                & ExtraeCampo(Dr("NMantenimiento"), "") & "','" _
                & ExtraeCampo(Dr("NOrden"), "") & "','" _
                & ExtraeCampo(Dr("IncluirAlbaranes"), "") & "')", txtCodigo.Text)
        Next
        ' Concepto text is passed as @p1, while quantity and price are literals with a dot as the
        ' decimal separator.
        For Each Dr As DataRow In dsMant.Conceptos.Rows
            EjecutaSQLParametros("INSERT INTO ConceptosMantenimientos (NCliente,NMantenimiento,NConcepto,Concepto,Cantidad,Precio) values (" _
                & "@p0,'" _
                & ExtraeCampo(Dr("NMantenimiento"), "") & "','" _
                & ExtraeCampo(Dr("NConcepto"), "") & "'," _
                & "@p1,'" _
                & Replace(ExtraeCampo(Dr("Cantidad"), ""), ",", ".") & "','" _
                & Replace(ExtraeCampo(Dr("Precio"), ""), ",", ".") & "')", txtCodigo.Text, ExtraeCampo(Dr("Concepto"), ""))
        Next
        ' ***************************************************************************************

        ' Guardamos los Descuentos de Materiales
        For i = 0 To TablaDescuentos.Items.Count - 1
            ' The row text maps to type codes: Artículo 0, Grupo 1, Subfamilia 2, Familia 3. Any
            ' other text keeps the value set for the previous row.
            Select Case TablaDescuentos.Items(i).Text
                Case "Artículo" : nClientes = 0
                Case "Grupo" : nClientes = 1
                Case "Subfamilia" : nClientes = 2
                Case "Familia" : nClientes = 3
            End Select

            ' The PVP column gives 0 when empty, 1 for "PVP" or "PVP/PVP", and 2 for any other
            ' text.
            If TablaDescuentos.Items(i).SubItems(4).Text = "" Then
                nPVP = 0
            ElseIf TablaDescuentos.Items(i).SubItems(4).Text = "PVP" Or TablaDescuentos.Items(i).SubItems(4).Text = "PVP/PVP" Then
                nPVP = 1
            Else
                nPVP = 2
            End If
            ' Each of these three values becomes an unquoted NULL when empty, or otherwise a
            ' quoted literal with a dot decimal, so "12,5" becomes '12.5'. The INSERT below places
            ' sOficina, built from sub-item 6, in Descuento; sEntidad, from sub-item 5, in
            ' Aumento; and sIBAN, from sub-item 7, in Neto.
            If TablaDescuentos.Items(i).SubItems(5).Text = "" Then
                sEntidad = " NULL "
            Else
                sEntidad = "'" & Replace(TablaDescuentos.Items(i).SubItems(5).Text, ",", ".") & "'"
            End If
            If TablaDescuentos.Items(i).SubItems(6).Text = "" Then
                sOficina = " NULL "
            Else
                sOficina = "'" & Replace(TablaDescuentos.Items(i).SubItems(6).Text, ",", ".") & "'"
            End If
            If TablaDescuentos.Items(i).SubItems(7).Text = "" Then
                sIBAN = " NULL "
            Else
                sIBAN = "'" & Replace(TablaDescuentos.Items(i).SubItems(7).Text, ",", ".") & "'"
            End If
            ' Sub-item 1 supplies Codigo, and the type and PVP codes are inserted as quoted
            ' literals.
            EjecutaSQLParametros("INSERT INTO DescuentosClientes(NCliente,Tipo,Codigo,PVP,Descuento,Aumento,Neto)" _
                & " VALUES (@p0,'" & nClientes & "','" & TablaDescuentos.Items(i).SubItems(1).Text _
                & "','" & nPVP & "'," & sOficina & "," & sEntidad & "," & sIBAN & ")", txtCodigo.Text)
        Next
        ' ***************************************************************************************

        ' Guardamos los Descuentos de Mano de Obra
        For i = 0 To TablaDescuentos2.Items.Count - 1
            ' Unlike material discounts, only the exact text "PVP" gives 1 here; an empty cell
            ' gives 0 and any other text gives 2.
            If TablaDescuentos2.Items(i).SubItems(2).Text = "" Then
                nPVP = 0
            ElseIf TablaDescuentos2.Items(i).SubItems(2).Text = "PVP" Then
                nPVP = 1
            Else
                nPVP = 2
            End If
            ' Sub-item 3 goes to Descuento, 4 to Aumento and 5 to Neto, following the same
            ' NULL-or-dot-decimal rule as material discounts.
            If TablaDescuentos2.Items(i).SubItems(3).Text = "" Then
                sOficina = " NULL "
            Else
                sOficina = "'" & Replace(TablaDescuentos2.Items(i).SubItems(3).Text, ",", ".") & "'"
            End If
            If TablaDescuentos2.Items(i).SubItems(4).Text = "" Then
                sEntidad = " NULL "
            Else
                sEntidad = "'" & Replace(TablaDescuentos2.Items(i).SubItems(4).Text, ",", ".") & "'"
            End If
            If TablaDescuentos2.Items(i).SubItems(5).Text = "" Then
                sIBAN = " NULL "
            Else
                sIBAN = "'" & Replace(TablaDescuentos2.Items(i).SubItems(5).Text, ",", ".") & "'"
            End If
            ' Labour discounts have no Tipo column, and the item Text supplies Codigo.
            EjecutaSQLParametros("INSERT INTO DescuentosClientesManoObra(NCliente,Codigo,PVP,Descuento,Aumento,Neto)" _
                & " VALUES (@p0,'" & TablaDescuentos2.Items(i).Text _
                & "','" & nPVP & "'," & sOficina & "," & sEntidad & "," & sIBAN & ")", txtCodigo.Text)
        Next
        ' ***************************************************************************************
        Catch
            ' The rollback runs before the rethrow, so no partial client is left in the database.
            FinTransaccionConexion(False)
            Throw
        End Try
        ' Everything below runs only after a successful commit.
        If Not FinTransaccionConexion(True) Then Exit Sub

        ' The header labels show the saved client. The ok, codigo and nombre fields keep the
        ' result for code that reads them after Guardar.
        lbNCliente.Text = txtCodigo.Text
        lbCliente.Text = txtNombre.Text
        ok = True
        codigo = txtCodigo.Text
        nombre = txtNombre.Text

        ' These calls return the form from edit mode to view mode.
        BarraSeguimiento.Visible = True
        Bloquear(False)
        Habilitar(False)
        HabilitarMantenimiento(False)

        ' When the owner is the delivery note, invoice or order detail form, the form closes
        ' itself right after saving; with any other owner, or none, it stays open.
        If Not (Me.Owner Is Nothing) Then
            If Me.Owner.Name = "frmDetalleAlbaran" Or Me.Owner.Name = "frmDetalleFactura" Or Me.Owner.Name = "frmDetallePedido" Then
                Me.Close()
            End If
        End If
    End Sub
#End Region

End Class
