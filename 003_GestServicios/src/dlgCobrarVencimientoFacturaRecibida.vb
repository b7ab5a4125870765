''' <summary>
''' Pago de un vencimiento de una factura de proveedor. El llamador rellena los campos públicos,
''' enseña el diálogo y los lee de vuelta solo si ok es True. FechaCobro vacía quiere decir sin
''' pagar; un pago parcial deja Cobrado a False y el llamador crea otro vencimiento con el resto.
''' </summary>
Public Class dlgCobrarVencimientoFacturaRecibida

    Public FechaVto As String
    Public FechaCobro As String
    Public Cobrado As Boolean
    Public CantidadCobrada As Double
    Public ImporteVto As Double
    Public Tipo As Integer
    Public Documento As String
    Public NEntidad As String
    Public ok As Boolean

    Private Sub dlgCobrarVencimientoFacturaRecibida_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Entidades As DataSet
        ' La cuenta de pago se elige entre las entidades bancarias, como "Codigo - Nombre".
        cbEntidad.Items.Clear()
        cbEntidad.Items.Add("<NINGUNO>")
        cbEntidad.SelectedIndex = 0
        ConsultaSQL("SELECT * FROM Entidades ORDER BY Codigo", Entidades)
        For Each Entidad As DataRow In Entidades.Tables(0).Rows
            cbEntidad.Items.Add(ExtraeCampo(Entidad("Codigo"), "") & " - " & ExtraeCampo(Entidad("Nombre"), ""))
            If ExtraeCampo(Entidad("Codigo"), "") = NEntidad And NEntidad <> "" Then cbEntidad.SelectedIndex = cbEntidad.Items.Count - 1
        Next

        dtFechaVto.Value = FechaVto
        lbImporteVto.Text = Format(ImporteVto, "0.00")
        cmbTipo.SelectedIndex = Tipo
        txtDocumento.Text = Documento
        If FechaCobro <> "" Then
            dtFechaCobro.Value = FechaCobro
            dtFechaCobro.Checked = True
        Else
            dtFechaCobro.Value = Now.Date
            dtFechaCobro.Checked = False
        End If
        txtCantidad.Text = Format(IIf(CantidadCobrada = 0, ImporteVto, CantidadCobrada), "0.00")
        opPagoTotal.Checked = CantidadCobrada = 0 Or CantidadCobrada = ImporteVto
        opPagoParcial.Checked = Not opPagoTotal.Checked
    End Sub

    Private Sub opPagoTotal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opPagoTotal.CheckedChanged
        If opPagoTotal.Checked Then txtCantidad.Text = lbImporteVto.Text
        txtCantidad.Enabled = Not opPagoTotal.Checked
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Numero)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If opPagoTotal.Checked Then txtCantidad.Text = lbImporteVto.Text
        CantidadCobrada = IIf(txtCantidad.Text = "", 0, txtCantidad.Text)
        FechaCobro = IIf(dtFechaCobro.Checked, dtFechaCobro.Value.ToShortDateString, "")
        FechaVto = dtFechaVto.Value.ToShortDateString
        Tipo = cmbTipo.SelectedIndex
        ' Pagar la cantidad entera del vencimiento cuenta como pago total.
        Cobrado = opPagoTotal.Checked Or CantidadCobrada = ImporteVto
        If FechaCobro = "" Then CantidadCobrada = 0
        Documento = txtDocumento.Text
        NEntidad = IIf(cbEntidad.SelectedIndex > 0, Split(cbEntidad.Text, " - ")(0), "")
        ok = True
        Me.Close()
    End Sub

    Private Sub dlgCobrarVencimientoFacturaRecibida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then SendEnter(Me) Else If e.KeyCode = Keys.Escape Then btnCancelar.PerformClick()
    End Sub

End Class
