' Prepares the invoice detail form for editing. It fills the series, VAT and withholding lists
' from lookup tables and starts a new invoice. Nuevo enables the editing controls, switches the
' buttons into save/cancel mode and clears the fields, in that order. Only then does it set the
' invoice number, because Limpiar(True) blanks the number label.
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    Private Sub CargarCombos()

        Dim DsDatos As DataSet
        Dim Fila As DataRow

        ConsultaSQL("SELECT * FROM SeriesFacturas ORDER BY Serie", DsDatos)

        For Each Fila In DsDatos.Tables(0).Rows

            cbSerie.Items.Add(Fila("Serie"))

        Next
        ' Only selects when series exist, since setting SelectedIndex to 0 on an empty list would
        ' throw.
        If Not cbSerie.Items.Count = 0 Then cbSerie.SelectedIndex = 0

        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY NIVA", DsDatos)

        For Each Fila In DsDatos.Tables(0).Rows

            cTipoIva.Items.Add(Fila("Nombre"))
            cbTipoIVA.Items.Add(Fila("Nombre"))

        Next
        If Not cTipoIva.Items.Count = 0 Then
            ' Makes new grid rows show the first VAT type until the user picks one.
            cTipoIva.DefaultCellStyle.NullValue = cTipoIva.Items.Item(0)
            cbTipoIVA.SelectedIndex = 0
        End If

        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", DsDatos)

        ' The placeholder always sits at index 0, so selecting index 0 here and in Limpiar means
        ' no withholding.
        cbTipoRetencion.Items.Add("<NINGUNO>")

        For Each Fila In DsDatos.Tables(0).Rows
            cbTipoRetencion.Items.Add(Fila("Nombre"))
        Next
        If Not cbTipoRetencion.Items.Count = 0 Then cbTipoRetencion.SelectedIndex = 0

    End Sub

    Private Sub Nuevo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' In demo mode the total count of all invoices is checked, and a fourth invoice is
        ' refused.
        If VersionDemostrativa Then
            Dim DsDatos As New DataSet
            ConsultaSQL("Select Count(*) From Facturas", DsDatos)
            If DsDatos.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(DsDatos.Tables(0).Rows(0).Item(0), 0) >= 3 Then
                    MsgBox("En la versión demo no es posible crear mas de tres facturas.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        ProcedenteAlbaran = False
        procedeMantenimiento = False

        Habilitar(True)
        Bloquear(True)

        ' Only offers to keep the lines when the grid holds more than one row.
        If dgConceptos.Rows.Count > 1 Then
            If MsgBox("¿Desea conservar los conceptos para la nueva factura?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Limpiar(False)
            Else
                Limpiar(True)
            End If
        Else
            Limpiar(True)
        End If

        Me.Text = "Nueva Factura"
        txtNCliente.Focus()
        ' The number is assigned after Limpiar, and NFactura joins the selected series text to it.
        lbNFactura.Text = ComprobarHuecos()
        Me.NFactura = Me.cbSerie.Text & Me.lbNFactura.Text
        NuevaFactura = True
        dpFecha.Value = Now.Date
        cbSerie.Enabled = True

        cbFormaPago.SelectedIndex = 0

    End Sub

    Private Sub Limpiar(ByVal limpiarTabla As Boolean)

        If limpiarTabla Then
            txtNCliente.Text = ""
            lblNombre.Text = ""
            lbBase.Text = "0,00"
            lbNOrden.Text = ""
            lbAsuntoOrden.Text = ""
            txtNComercial.Text = ""
            lbComercial.Text = ""
            txtPorcentaje.Text = ""
            lbNFactura.Text = ""
            dpFecha.Value = Now.Date
            txtObservaciones.Text = ""
            chObservaciones.Checked = False
            chImprimirTasas.Checked = False
            lbFPago.Text = ""
            lbNFPago.Text = ""
            cbFormaPago.SelectedIndex = 0
            NFactura = ""
            cbTipoRetencion.SelectedIndex = 0
            lbImporteRetencion.Text = "0,00"
            CargarFactura()
            lstIva.Items.Clear()
        End If

        ' These counters are reset even when the grid lines are kept.
        horasUsadas = 0
        horasAcumuladasMant = 0
        NMantenimiento = ""

    End Sub


    Private Function AsignarCodigoFactura() As String

        Dim DsDatos As DataSet

        ' The pattern is the series plus the last two digits of the invoice year, with quotes
        ' doubled. For series "A" in 2024, Mid("2024",3,4) gives "24" and the pattern is 'A24%'.
        ConsultaSQL("SELECT MAX(NFactura) as Maximo FROM Facturas WHERE NFactura LIKE '" & Replace(cbSerie.Text, "'", "''") & Mid(Year(dpFecha.Value), 3, 4) & "%'", DsDatos)

        ' When no invoice matches, numbering starts at the year prefix plus "0001", e.g. "240001".
        If ExtraeCampo(DsDatos.Tables(0).Rows(0).Item(0), "") = "" Then
            Return Mid(Year(dpFecha.Value), 3, 4) & "0001"
        Else
            ' Takes characters 4 to 7 of the highest code, adds one and pads to four digits. For
            ' "A240017" that gives "0017" → 18 → "240018".
            Return Mid(Year(dpFecha.Value), 3, 4) & Format(Mid(ExtraeCampo(DsDatos.Tables(0).Rows(0).Item(0), ""), 4, 4) + 1, "0000")
        End If

    End Function

    Private Sub Habilitar(ByVal activo As Boolean)

        GroupBox1.Enabled = activo
        ' This group stays enabled whether or not the form is editable.
        GroupBox2.Enabled = (True)
        GroupBox3.Enabled = activo
        GroupBox5.Enabled = activo
        frComercial.Enabled = activo
        frOrden.Enabled = activo
        pIva.Enabled = activo
        btnAñadirLinea1.Enabled = activo
        btnEliminarLinea1.Enabled = activo
        btnBuscarArticulos1.Enabled = activo
        frFormaPago.Enabled = activo
        frVencimientos.Enabled = activo
        frResumen.Enabled = activo

        ' The concept grid follows the same editable state as the groups.
        dgConceptos.ReadOnly = Not activo

    End Sub

    Private Sub Bloquear(ByVal activo As Boolean)

        ' True disables the new/modify/close/print buttons and enables save and cancel; False does
        ' the reverse.
        btnNuevo.Enabled = Not (activo)
        btnModificar.Enabled = Not (activo)
        btnGuardar.Enabled = (activo)
        btnCancelar.Enabled = (activo)
        btnCerrar.Enabled = Not (activo)
        btnImprimir.Enabled = Not (activo)
        btnImprimirResumen.Enabled = Not (activo)

    End Sub

End Class
