' Loads a stored budget into this form and keeps its price columns and totals in step with the
' chosen client and display mode. CargarPresupuesto reads the material lines joined to their
' articles, then the labour lines, then the budget header for NPresupuesto, and writes them into
' dgMateriales, dgTrabajos and the header controls. It ends by calling Valoracion, which shows or
' hides the valued columns, margins and totals. Picking a client through btnBuscar either loads
' that client's data or, when an existing budget changes client, runs RecalcularPrecios.
' RecalcularPrecios refreshes each material line from its article and recomputes amounts and
' totals. Every query escapes its values with TextoSQL.
Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

#Region "CARGA DEL PRESUPUESTO: Clientes, Presupuesto y Materiales"

    ''' <summary>
    ''' Clears the materials grid, then rebuilds both grids and the header from the stored budget
    ''' NPresupuesto. The sender and e arguments are never used, so it can be called from any event
    ''' or directly.
    ''' </summary>
    Private Sub CargarPresupuesto(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim DatosMaterial As DataSet
        Dim DatosPresupuesto As DataSet

        dgMateriales.Rows.Clear()

        'CargarPresupuesto:
        'Comprueba en todas las tablas si hay registros para esta O.T.
        'Si los hay, los carga en la nueva tabla de Materiales y Trabajos para
        'este presupuesto y mostrar los ya incorporados anteriormente, y así si
        'se decide cambiar de cliente aparezcan de nuevo los datos incorporados
        'y el usuario puede borrarlos si le interesa

        ConsultaSQL("SELECT DetallePresupuesto.*, Articulos.AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt," & _
                    "Articulos.StockMinimo,Articulos.Stock " & _
                    "FROM DetallePresupuesto LEFT OUTER JOIN Articulos ON DetallePresupuesto.Referencia=Articulos.Referencia " & _
                    "WHERE DetallePresupuesto.NPresupuesto='" & TextoSQL(NPresupuesto) & "' " & _
                    "ORDER BY DetallePresupuesto.NConcepto", Me.DatosAlbaran)

        ' The join is LEFT OUTER, so a line whose Referencia matches no article still appears,
        ' with empty article columns. Rows keep the NConcepto order of the query, and the result
        ' stays in the form field DatosAlbaran.
        Dim i As Integer
        For i = 0 To DatosAlbaran.Tables(0).Rows.Count - 1

            Dim NFila As Integer
            NFila = dgMateriales.Rows.Add()

            ' Each stored value goes to the cell of the same meaning, found by column name.
            ' ExtraeCampo is given a fallback of the cell's kind: "" for text, 0 for numbers,
            ' False for flags.
            dgMateriales.Rows(NFila).Cells(cCantidadMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("Cantidad"), "")
            dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("Referencia"), "")
            dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("Concepto"), "")
            dgMateriales.Rows(NFila).Cells(cDtoMaterial.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("Dto"), "")
            ' Prices are stored in the cells as four-decimal text and amounts as two-decimal text.
            ' For example, a Precio of 12.5 becomes "12.5000" and an Importe of 37.5 becomes
            ' "37.50", with the current culture's decimal separator, so these cells hold strings
            ' rather than numbers.
            dgMateriales.Rows(NFila).Cells(cPrecioMaterial.Name).Value = Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("Precio"), 0), "0.0000")
            dgMateriales.Rows(NFila).Cells(cImporteMaterial.Name).Value = Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("Importe"), 0), "0.00")
            dgMateriales.Rows(NFila).Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("Neto"), 0), "0.0000")
            dgMateriales.Rows(NFila).Cells(cImporteNetoMaterial.Name).Value = Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("ImporteNeto"), 0), "0.00")

            dgMateriales.Rows(NFila).Cells(cNArticulo.Name).Value = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("NArticulo"), "")

            'COLOREAMOS DE ROJO LOS ARTICULOS A EXTINGUIR
            Dim AExtinguir As Boolean
            ' A line with no matching article gets False here and is painted black. Only the
            ' reference and concept cells carry the colour.
            AExtinguir = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("AExtinguir"), False)
            If AExtinguir = True Then
                dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
            Else
                dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
            End If


            'Muestro la información del Artículo
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("NombreArt"), "") <> "" Then

                ' This block runs only for lines whose article was found, which is detected by a
                ' non-empty NombreArt from the join.
                Dim Nombre As String
                Dim Precio As Double
                Dim Referencia As String
                Dim StockMinimo As Double
                Dim Stock As Double
                Dim Texto As String

                Nombre = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("NombreArt"), "")
                Referencia = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("Referencia"), "")

                ' The PVP comes from a second query by the article's NArticulo, not from the join.
                ' Format yields text that is converted back to Double, so Precio holds the value
                ' rounded to four decimals.
                Precio = Format(ExtraerPrecio(DatosAlbaran.Tables(0).Rows(i)("NArticuloArt")), "0.0000")
                StockMinimo = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("StockMinimo"), 0)
                Stock = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i)("Stock"), 0)

                ' Example: reference R1, name Tubo, PVP 12.5, Stock 3 and StockMinimo 5 give
                ' separate blocks for the reference and the name. These are followed by "PVP:
                ' 12.5000" and "Stock Actual: 3.00   Stock Mínimo: 5.00".
                Texto = "Referencia:" & vbNewLine & Referencia & vbNewLine & vbNewLine & "Nombre:" & vbNewLine & Nombre & vbNewLine & vbNewLine & "PVP: " & _
                        Format(Precio, "#,##0.0000") & vbNewLine & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")


                ' The same text goes on the reference and concept cells, the two columns that are
                ' also coloured.
                dgMateriales.Item(cReferenciaMaterial.Name, NFila).ToolTipText = Texto
                dgMateriales.Item(cConceptoMaterial.Name, NFila).ToolTipText = Texto

            End If

        Next

        ' The labour lines come from DetallePresupuesto2. DatosMaterial starts as Nothing and is
        ' only usable afterwards because ConsultaSQL hands the filled DataSet back through this
        ' argument.
        ConsultaSQL("SELECT Cantidad,Referencia,Operario,Precio,Importe,Neto,ImporteNeto FROM DetallePresupuesto2 " & _
                    "WHERE NPresupuesto='" & TextoSQL(NPresupuesto) & "' ORDER BY NConcepto", DatosMaterial)
        dgTrabajos.Rows.Clear()


        For Each Datos As DataRow In DatosMaterial.Tables(0).Rows

            Dim NFila As Integer
            NFila = dgTrabajos.Rows.Add()

            dgTrabajos.Rows(NFila).Cells(cCantidadTrabajo.Name).Value = ExtraeCampo(Datos("Cantidad"), "")
            dgTrabajos.Rows(NFila).Cells(cRefTrabajo.Name).Value = ExtraeCampo(Datos("Referencia"), "")
            ' The stored Operario column is what dgTrabajos shows as the concept.
            dgTrabajos.Rows(NFila).Cells(cConceptoTrabajo.Name).Value = ExtraeCampo(Datos("Operario"), "")
            dgTrabajos.Rows(NFila).Cells(cPrecioTrabajo.Name).Value = Format(ExtraeCampo(Datos("Precio"), 0), "0.0000")
            dgTrabajos.Rows(NFila).Cells(cPrecioNetoTrabajo.Name).Value = Format(ExtraeCampo(Datos("Neto"), 0), "0.0000")
            dgTrabajos.Rows(NFila).Cells(cImporteTrabajo.Name).Value = Format(ExtraeCampo(Datos("Importe"), 0), "0.00")
            dgTrabajos.Rows(NFila).Cells(cImpNetoTrabajo.Name).Value = Format(ExtraeCampo(Datos("ImporteNeto"), 0), "0.00")

        Next

        'Cargamos los datos del Presupuesto
        ConsultaSQL("SELECT *, TiposIVA.Nombre AS NombreIVA FROM Presupuestos LEFT OUTER JOIN TiposIVA ON Presupuestos.TipoIVA = TiposIVA.NIVA WHERE NPresupuesto='" & TextoSQL(NPresupuesto) & "'", DatosPresupuesto)

        ' With no header row the header controls keep whatever values they already had.
        If DatosPresupuesto.Tables(0).Rows.Count > 0 Then

            ' Bloqueo is True only while the header controls are being assigned, and it is set
            ' back to False right after.
            Bloqueo = True

            ' Only the first six characters of the stored number are shown. Mid returns a shorter
            ' value whole.
            lbCodigo.Text = Mid(ExtraeCampo(DatosPresupuesto.Tables(0).Rows(0)("NPresupuesto"), ""), 1, 6)
            lbNOrden.Text = ExtraeCampo(DatosPresupuesto.Tables(0).Rows(0)("NOrden"), "")

            txtNCliente.Text = ExtraeCampo(DatosPresupuesto.Tables(0).Rows(0)("NCliente"), "")
            txtCliente.Text = ExtraeCampo(DatosPresupuesto.Tables(0).Rows(0)("Cliente"), "")

            dpFecha.Value = ExtraeCampo(DatosPresupuesto.Tables(0).Rows(0)("Fecha"), "")

            chObservaciones.Checked = ExtraeCampo(DatosPresupuesto.Tables(0).Rows(0)("ImprimirObservaciones"), False)

            Dim ValoradoPVP As Object
            ValoradoPVP = ExtraeCampo(DatosPresupuesto.Tables(0).Rows(0)("ValoradoPVP"), 0)

            ' ValoradoPVP picks the display mode: 0, also used when the field is empty, checks
            ' opNeto, and 1 checks opPVP. Any other value leaves both options as they were, and
            ' Valoracion then falls back to opPVP if neither is checked.
            If ValoradoPVP = 0 Then
                opNeto.Checked = True
            ElseIf ValoradoPVP = 1 Then
                opPVP.Checked = True
            End If

            chValorado.Checked = ExtraeCampo(DatosPresupuesto.Tables(0).Rows(0)("Valorado"), False)

            txtObservaciones.Text = ExtraeCampo(DatosPresupuesto.Tables(0).Rows(0)("Observaciones"), "")

            Bloqueo = False

        End If

        'Cargamos el Asunto de la Orden de Trabajo
        If Me.lbNOrden.Text <> "" Then
            ' An order number starting with "S" is looked up in Subordenes by NSuborden, and any
            ' other number in Ordenes by NOrden. DatosPresupuesto is reused for the result, and if
            ' no row is found the previous subject stays in lbAsuntoOrden.
            If Mid(lbNOrden.Text, 1, 1) = "S" Then
                ConsultaSQL("SELECT * FROM Subordenes WHERE NSuborden='" & TextoSQL(Me.lbNOrden.Text) & "'", DatosPresupuesto)
            Else
                ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & TextoSQL(Me.lbNOrden.Text) & "'", DatosPresupuesto)
            End If
            If DatosPresupuesto.Tables(0).Rows.Count > 0 Then lbAsuntoOrden.Text = ExtraeCampo(DatosPresupuesto.Tables(0).Rows(0)("Asunto"), "")
        End If

        ' Called explicitly because setting chValorado.Checked only raises CheckedChanged when the
        ' value changes. The loaded opNeto/opPVP choice also decides which columns show.
        Valoracion()

    End Sub

#End Region

#Region "SELECCIÓN DEL CLIENTE"

    ''' <summary>
    ''' Opens the search dialog with TipoBuscador 1 and acts only on a returned code. An empty
    ''' Codigo leaves the form untouched.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click

        Dim dlgBus As New dlgBuscador

        dlgBus.Owner = Me
        dlgBus.TipoBuscador = 1
        dlgBus.ShowDialog()

        If dlgBus.Codigo <> "" Then

            ' On an existing budget whose client really changes, the lines already entered are
            ' repriced. For a new budget, or when the same client is picked again, the else branch
            ' loads the client data instead.
            If NuevoAlbaran = False And txtNCliente.Text <> dlgBus.Codigo Then

                'Si ya estaba seleccionado el cliente (tenía datos cargados) y se cambia por otro
                'se recalculan los precios para el nuevo cliente
                txtNCliente.Text = dlgBus.Codigo
                txtCliente.Text = dlgBus.Nombre

                Call RecalcularPrecios(sender, e)

            Else

                txtNCliente.Text = dlgBus.Codigo
                txtCliente.Text = dlgBus.Nombre

                Call CargarDatosCliente()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Se recalculan los precios, para los nuevos clientes, de 
    ''' todos los materiales que ya se han añadido.
    ''' </summary>
    Private Sub RecalcularPrecios(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim f As DataSet = New DataSet

        ' Editar is held False for the whole pass, covering the cell writes and per-row
        ' recalculations, and is set back to True at the end.
        Editar = False

        For Each Linea As DataGridViewRow In dgMateriales.Rows

            ' The grid's placeholder new row is skipped, and so are lines with an empty reference.
            ' In Visual Basic an empty cell compares equal to "", so Nothing values are skipped
            ' too.
            If Not Linea.IsNewRow Then
                If Linea.Cells(cReferenciaMaterial.Name).Value <> "" Then

                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & TextoSQL(Linea.Cells(cReferenciaMaterial.Name).Value) & "'", f)

                    ' A reference no longer present in Articulos leaves that line's prices,
                    ' amounts and colour unchanged.
                    If f.Tables(0).Rows.Count > 0 Then

                        ' The price, the net cost and the colour are refreshed from the article,
                        ' and both amounts are recomputed from them. Quantity and discount are
                        ' left untouched.
                        Linea.Cells(cPrecioMaterial.Name).Value = Format(ExtraerPrecio(ExtraeCampo(f.Tables(0).Rows(0)("NArticulo"), "")), "0.0000")

                        ' The net price is the article's CosteSinIVA. Neither this lookup nor
                        ' ExtraerPrecio reads anything about the selected client.
                        Linea.Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(f.Tables(0).Rows(0)("CosteSinIVA"), 0), "0.0000")
                        ' Both amounts of this row are recomputed from the refreshed prices,
                        ' keeping the row's quantity and discount.
                        CalcularImporte(Linea.Index)
                        CalcularImporteNeto(Linea.Index)

                        'COLOREAMOS DE ROJO LOS ARTICULOS A EXTINGUIR
                        Dim AExtinguir As Boolean
                        AExtinguir = ExtraeCampo(f.Tables(0).Rows(0)("AExtinguir"), False)
                        If AExtinguir = True Then
                            Linea.Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                            Linea.Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                        Else
                            Linea.Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                            Linea.Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                        End If

                    End If
                End If
            End If

        Next
        ' Totals are summed once after every line has been repriced, not once per line.
        CalcularTotalMateriales()

        Editar = True

    End Sub

    ''' <summary>
    ''' Re-applies the layout whenever the valued option changes, whether the user or code changes
    ''' it.
    ''' </summary>
    Private Sub chValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged

        Call Valoracion()

    End Sub

    ''' <summary>
    ''' Shows or hides the valuation labels, totals, margins, VAT selector, discount column and
    ''' price columns according to chValorado. When valued, it then chooses between the PVP and net
    ''' columns from opNeto/opPVP.
    ''' </summary>
    Private Sub Valoracion()

        If chValorado.Checked = True Then
            Label5.Visible = True
            Label7.Visible = True
            Label18.Visible = True
            Label11.Visible = True
            Label10.Visible = True
            Label13.Visible = True
            Label3.Visible = True
            Label15.Visible = True
            Label12.Visible = True
            Label8.Visible = True
            Label16.Visible = True
            lbBaseImponible.Visible = True
            lbTotalMateriales.Visible = True
            lbTotalOperarios.Visible = True
            cbTipoIVA.Visible = True
            lbImporteIVA.Visible = True
            lbTotal.Visible = True
            Label14.Visible = True
            Label19.Visible = True
            lbTotalNetoMateriales.Visible = True
            lbMargenMaterial1.Visible = True
            lbMargenMaterial2.Visible = True
            Label20.Visible = True
            Label23.Visible = True
            Label24.Visible = True
            Label26.Visible = True
            lbMargenOperarios1.Visible = True
            lbMargenOperarios2.Visible = True
            Label22.Visible = True
            Label27.Visible = True
            Label28.Visible = True
            Label30.Visible = True
            lbTotalNetoOperarios.Visible = True
            Label17.Visible = True
            Label21.Visible = True

            dgMateriales.Columns(cDtoMaterial.Name).Visible = True

            ' With valuation on, the labour concept column narrows to 570 to leave room for the
            ' price columns. With valuation off it widens to 750, and the materials concept column
            ' to 540.
            dgTrabajos.Columns(cConceptoTrabajo.Name).Width = 570

            opNeto.Visible = True
            opPVP.Visible = True

            ' If neither option is checked, for example after loading an unrecognised ValoradoPVP,
            ' PVP mode is chosen.
            If opNeto.Checked = False And opPVP.Checked = False Then opPVP.Checked = True

            ' Net mode shows the net price and net amount columns of both grids and hides the PVP
            ' ones. The else branch does the opposite.
            If opNeto.Checked = True Then

                Label14.Visible = True
                Label19.Visible = True
                lbTotalNetoMateriales.Visible = True
                dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
                dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = True
                dgMateriales.Columns(cImporteMaterial.Name).Visible = False
                dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = True

                dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = False
                dgTrabajos.Columns(cPrecioNetoTrabajo.Name).Visible = True
                dgTrabajos.Columns(cImporteTrabajo.Name).Visible = False
                dgTrabajos.Columns(cImpNetoTrabajo.Name).Visible = True

            Else

                dgMateriales.Columns(cPrecioMaterial.Name).Visible = True
                dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = False
                dgMateriales.Columns(cImporteMaterial.Name).Visible = True
                dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = False

                dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = True
                dgTrabajos.Columns(cPrecioNetoTrabajo.Name).Visible = False
                dgTrabajos.Columns(cImporteTrabajo.Name).Visible = True
                dgTrabajos.Columns(cImpNetoTrabajo.Name).Visible = False

            End If
        Else

            ' Unvalued mode hides the discount column and all four price and amount columns of
            ' each grid.
            dgMateriales.Columns(cDtoMaterial.Name).Visible = False
            dgMateriales.Columns(cDtoMaterial.Name).Visible = False
            dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
            dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = False
            dgMateriales.Columns(cImporteMaterial.Name).Visible = False
            dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = False

            dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = False
            dgTrabajos.Columns(cPrecioNetoTrabajo.Name).Visible = False
            dgTrabajos.Columns(cImporteTrabajo.Name).Visible = False
            dgTrabajos.Columns(cImpNetoTrabajo.Name).Visible = False


            dgMateriales.Columns(cConceptoMaterial.Name).Width = 540

            dgTrabajos.Columns(cConceptoTrabajo.Name).Width = 750


            Label5.Visible = False
            Label7.Visible = False
            Label18.Visible = False
            Label11.Visible = False
            Label10.Visible = False
            Label13.Visible = False
            Label3.Visible = False
            Label15.Visible = False
            Label12.Visible = False
            Label8.Visible = False
            Label16.Visible = False
            lbBaseImponible.Visible = False
            cbTipoIVA.Visible = False
            lbImporteIVA.Visible = False
            lbTotal.Visible = False
            lbTotalMateriales.Visible = False
            lbTotalOperarios.Visible = False

            opNeto.Visible = False
            opPVP.Visible = False

            Label14.Visible = False
            Label19.Visible = False
            lbTotalNetoMateriales.Visible = False
            lbMargenMaterial1.Visible = False
            lbMargenMaterial2.Visible = False
            Label20.Visible = False
            Label23.Visible = False
            Label24.Visible = False
            Label26.Visible = False

            lbMargenOperarios1.Visible = False
            lbMargenOperarios2.Visible = False
            Label22.Visible = False
            Label27.Visible = False
            Label28.Visible = False
            Label30.Visible = False

            lbTotalNetoOperarios.Visible = False

            Label17.Visible = False
            Label21.Visible = False

        End If

    End Sub

#End Region


#Region "FORMATOS DE TEXTO ACEPTADOS"

    ''' <summary>
    ''' Has no Handles clause, so it runs only where attached with AddHandler. It passes the editing
    ''' control to FormatoTextBox with 6, while the text variant below passes 55.
    ''' </summary>
    Private Sub TextodgNumeroMateriales_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 6)

    End Sub

    Private Sub TextodgTextoMateriales_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 55)

    End Sub

#End Region

    ''' <summary>
    ''' Extraigo el PVP de un artículo
    ''' </summary>
    ''' <param name="NArticulo">Identificador del artículo que se va a obtener el precio.</param>
    ''' <returns>El PVP del artículo.</returns>
    Private Function ExtraerPrecio(ByVal NArticulo As String) As Double

        Dim DatosArt As DataSet
        Dim NFamilia As String
        Dim NSubfamilia As String
        Dim NGrupo As String
        Dim Precio As Double

        ' Returns 0 when no article has this NArticulo, because Precio is only assigned when a row
        ' is found. Otherwise it returns the article's Precio field.
        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & TextoSQL(NArticulo) & "'", DatosArt)

        If DatosArt.Tables(0).Rows.Count > 0 Then

            NFamilia = ExtraeCampo(DatosArt.Tables(0).Rows(0)("NFamilia"), "")
            NSubfamilia = ExtraeCampo(DatosArt.Tables(0).Rows(0)("NSubfamilia"), "")
            NGrupo = ExtraeCampo(DatosArt.Tables(0).Rows(0)("NGrupo"), "")

            Precio = ExtraeCampo(DatosArt.Tables(0).Rows(0)("Precio"), 0)

        End If

        Return Precio

    End Function

    ''' <summary>
    ''' Extraigo el PVP de los operarios.
    ''' </summary>
    ''' <param name="NOperario">Identificador del operario.</param>
    ''' <returns>PVP del operario.</returns>
    Private Function ExtraerPrecio2(ByVal NOperario As String) As Double

        Dim datosoperario As DataSet

        ' Reads PVPVenta from the first row found for the operator, with 0 as the fallback given
        ' to ExtraeCampo.
        ConsultaSQL("SELECT PVPVenta FROM Operarios WHERE NOperario='" & TextoSQL(NOperario) & "'", datosoperario)

        ExtraerPrecio2 = ExtraeCampo(datosoperario.Tables(0).Rows(0)("PVPVenta"), 0)

    End Function

    ''' <summary>
    ''' Extraigo la familia/subfamilia/grupo del artículo para el descuento.
    ''' </summary>
    ''' <param name="NArticulo">Identificador del artículo.</param>
    Private Function ExtraerDescuento(ByVal NArticulo As String) As Double

        Dim DatosArt As DataSet
        Dim NFamilia As String
        Dim NSubfamilia As String
        Dim NGrupo As String
        Dim Descuento As Double

        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & TextoSQL(NArticulo) & "'", DatosArt)

        NFamilia = ExtraeCampo(DatosArt.Tables(0).Rows(0)("NFamilia"), "")
        NSubfamilia = ExtraeCampo(DatosArt.Tables(0).Rows(0)("NSubfamilia"), "")
        NGrupo = ExtraeCampo(DatosArt.Tables(0).Rows(0)("NGrupo"), "")

        Return Descuento

    End Function

    ''' <summary>
    ''' Prepara un valor para incluirlo entre comillas simples en una consulta.
    ''' </summary>
    Private Shared Function TextoSQL(ByVal Valor As Object) As String

        ' Doubles every single quote so the value can sit between quotes in a query: it's becomes
        ' it''s. Convert.ToString turns Nothing into an empty string.
        Return Convert.ToString(Valor).Replace("'", "''")

    End Function


    Private Sub btnValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstado.Click


    End Sub


#Region "Añadir Mano de Obra"

    ''' <summary>
    ''' Has no Handles clause. It lets the user pick several labour articles and appends one row per
    ''' selection to the first table of DatosAlbaran2. Each row takes the article's Nombre as
    ''' Operario, its Referencia, its PVP as four-decimal text, and an Importe of 0.
    ''' </summary>
    Private Sub btnArticulos2_Click(sender As Object, e As EventArgs)

        Dim dlgBusco As New dlgBuscarArticulo
        Dim DatosArticulo As System.Data.DataSet

        dlgBusco.Owner = Me
        dlgBusco.ManoObra = True
        dlgBusco.SeleccionMultiple = True
        dlgBusco.ShowDialog()

        If dlgBusco.Ok = True Then

            Dim Filas As DataRow

            For j As Integer = 0 To dlgBusco.Articulos.Length - 1

                ' A fresh row with the table's schema is made for each article. Columns not set
                ' here keep their defaults.
                Filas = DatosAlbaran2.Tables(0).NewRow

                ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & TextoSQL(dlgBusco.Articulos(j)) & "'", DatosArticulo)

                Filas("Operario") = ExtraeCampo(DatosArticulo.Tables(0).Rows(0)("Nombre"), "")
                Filas("Referencia") = ExtraeCampo(DatosArticulo.Tables(0).Rows(0)("Referencia"), "")

                Filas("Precio") = Format(ExtraerPrecio(dlgBusco.Articulos(j)), "0.0000")

                Filas("Importe") = 0

                DatosAlbaran2.Tables(0).Rows.Add(Filas)

            Next

            ' AcceptChanges commits the additions, so the new rows end with RowState Unchanged
            ' rather than Added.
            DatosAlbaran2.AcceptChanges()

        End If

    End Sub

#End Region

    Private Sub MenuItem4_Click(sender As Object, e As EventArgs)

        ' Shows dlgDatosEmpresa modally with this form as owner. Nothing is read back from it
        ' afterwards.
        Dim DatosEmpresa As New dlgDatosEmpresa

        DatosEmpresa.Owner = Me
        DatosEmpresa.ShowDialog()

    End Sub
End Class
