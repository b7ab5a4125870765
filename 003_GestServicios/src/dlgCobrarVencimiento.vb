''' <summary>
''' Records the collection of one due installment in a modal dialog. The caller fills the public
''' fields, shows the form, then reads the fields back when ok is True. On load, those fields seed
''' the controls, and the bank entity combo is rebuilt from the Entidades table. The payment type
''' and the collection-date checkbox decide which of the bank, document and promissory-note groups
''' are visible. Accept copies the controls back into the fields after checking remittances and the
''' bank entity, while Cancel and Escape leave ok False.
''' </summary>
Public Class dlgCobrarVencimiento
    '---------------------------------------------------
    Public FechaVto As String
    Public FechaCobro As String
    Public FechaVtoPagare As String
    Public Cobrado As Boolean
    Public CantidadCobrada As Double
    Public ImporteVto As Double
    Public Tipo As Integer
    Public Documento As String
    Public VtoDocumento As String
    Public NEntidad As String
    Public BancoEmisor As String
    '-------------------
    Public ok As Boolean
    '----------------------------------------------------
    Private Sub dlgCobrarVencimiento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo must be filled before the lookup below assigns its text. If no entity row
        ' matches NEntidad, the selection stays on <NINGUNO>.
        CargarEntidades()
        'rellenar combo con ent bancarias

        Dim r As DataSet
        ' Apostrophes are doubled so that a code containing one stays inside the SQL literal.
        ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Replace(NEntidad, "'", "''") & "'", r)
        If r.Tables(0).Rows.Count > 0 Then
            cbEntidad.Text = ExtraeCampo((r.Tables(0).Rows(0)("Codigo") + " - " + _
                                   ExtraeCampo(r.Tables(0).Rows(0)("Nombre"), "")), "")
        End If

        dtFechaVto.Value = FechaVto
        ' An empty promissory-note due date falls back to the installment's own due date.
        dtFechaVtoPagare.Value = IIf(FechaVtoPagare = "", FechaVto, FechaVtoPagare)

        lbImporteVto.Text = Format(ImporteVto, "0.00")
        txtCantidad.Text = Format(CantidadCobrada, "0.00")

        ' The collection date starts unchecked at the due date, or at 01/01/1900 when there is
        ' none. The handler is then called by hand so an uncollected installment opens with the
        ' bank and document groups hidden.
        dtFechaCobro.Value = IIf(FechaVto = "", "01/01/1900", FechaVto)
        dtFechaCobro.Checked = False
        cmbTipo.SelectedIndex = Tipo
        dtFechaCobro_ValueChanged(sender, e)
        txtDocumento.Text = Documento
        txtBancoEmisor.Text = BancoEmisor

        ' The handler above does nothing when FechaCobro is already set, so an installment that
        ' was already collected gets its checkbox and type-dependent groups set up here instead.
        If FechaCobro <> "" Then
            dtFechaCobro.Value = IIf(FechaCobro = "", "01/01/1900", FechaCobro)
            dtFechaCobro.Checked = True
            If cmbTipo.Text = "Talón" Or cmbTipo.Text = "Pagaré" _
            Or cmbTipo.Text = "Transferencia" Or cmbTipo.Text = "Tarjeta" Then

                GroupBox4.Visible = True

            End If
            If cmbTipo.Text = "Pagaré" Then
                Label11.Visible = True
                dtFechaVtoPagare.Visible = True
            End If
        End If

    End Sub
    '-------------------------------------------------------------
    Private Sub CargarEntidades()
        Dim r As DataSet
        cbEntidad.Items.Clear()
        cbEntidad.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT * FROM Entidades ORDER BY Codigo", r)
        For Each rw As DataRow In r.Tables(0).Rows
            cbEntidad.Items.Add(ExtraeCampo((rw("Codigo") + " - " + _
                                    rw("Nombre")), ""))
        Next
        cbEntidad.SelectedIndex = 0
    End Sub
    '----------------------------------------------------
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
    '----------------------------------------------------
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' With full collection, the amount is forced to the displayed installment amount, for
        ' example "125.50".
        If opCobroTotal.Checked = True Then txtCantidad.Text = lbImporteVto.Text
        ' Empty text gives 0. Any other text is converted to Double implicitly.
        CantidadCobrada = IIf(txtCantidad.Text = "", 0, txtCantidad.Text)
        ' This check runs after CantidadCobrada has been overwritten but before any other field is
        ' written back.
        If cmbTipo.Text = "Remesa" And dtFechaCobro.Checked Then
            MsgBox("Para marcar como cobrada una remesa tiene que proceder " & _
                               "a la generación de la misma", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        FechaCobro = IIf(dtFechaCobro.Checked, CStr(dtFechaCobro.Value), "")
        FechaVto = dtFechaVto.Value
        FechaVtoPagare = dtFechaVtoPagare.Value
        Tipo = cmbTipo.SelectedIndex
        Cobrado = opCobroTotal.Checked
        ' A partial amount that equals the installment amount still counts as fully collected. The
        ' label text is converted to a number for this comparison.
        If CantidadCobrada = lbImporteVto.Text Then Cobrado = True
        ' Without a collection date, any amount typed in is discarded.
        If FechaCobro = "" Then CantidadCobrada = 0
        Documento = txtDocumento.Text
        BancoEmisor = txtBancoEmisor.Text
        ' This check runs after the fields have been copied, so leaving here keeps the updated
        ' fields while ok stays unchanged and the form stays open.
        If FechaCobro <> "" And cmbTipo.Text <> "Contado" And cmbTipo.Text <> "Tarjeta" _
            And cmbTipo.Text <> "Remesa" And cbEntidad.Text = "<NINGUNO>" _
            And GroupBox2.Visible = True Then
            MsgBox("Debe elegir una entidad bancaria asociada al cobro", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' NEntidad is only rewritten for non-Contado payments that have a collection date.
        ' Otherwise the caller's value is returned as it came in.
        If FechaCobro <> "" And cmbTipo.Text <> "Contado" Then
            If cbEntidad.Text = "<NINGUNO>" Then
                NEntidad = ""
            Else
                ' The code is taken as the first two characters of the combo text, so "03 - Name"
                ' gives "03".
                NEntidad = Mid(cbEntidad.Text, 1, 2)
            End If
        End If
        ok = True
        Me.Close()
    End Sub
    '----------------------------------------------------
    Private Sub dtFechaCobro_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFechaCobro.ValueChanged
        ' This only reacts when the dialog opened without a collection date. For installments
        ' already collected, toggling the checkbox leaves visibility as it is.
        If FechaCobro = "" Then
            If dtFechaCobro.Checked = True Then
                GroupBox2.Visible = True

                If cmbTipo.Text = "Tarjeta" Or cmbTipo.Text = "Talón" _
                Or cmbTipo.Text = "Pagaré" Or cmbTipo.Text = "Transferencia" Then

                    GroupBox4.Visible = True

                End If
                If cmbTipo.Text = "Pagaré" Then
                    Label11.Visible = True
                    dtFechaVtoPagare.Visible = True

                End If
            Else
                GroupBox2.Visible = False
                GroupBox4.Visible = False
                Label11.Visible = False
                dtFechaVtoPagare.Visible = False
            End If
        End If
    End Sub
    '----------------------------------------------------
    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 6)
    End Sub
    '----------------------------------------------------
    Private Sub dlgCobrarVencimiento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter is handed to SendEnter, and Escape behaves exactly like the Cancel button.
        If e.KeyCode = Keys.Enter Then SendEnter(Me) Else If e.KeyCode = Keys.Escape Then btnCancelar.PerformClick()
    End Sub
    '----------------------------------------------------
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCobroTotal.CheckedChanged
        ' Full collection hides the amount entry, because accepting will overwrite it with the
        ' installment amount anyway.
        If opCobroTotal.Checked = True Then
            txtCantidad.Text = lbImporteVto.Text
            txtCantidad.Visible = False
            Label3.Visible = False
            Label8.Visible = False
        Else
            txtCantidad.Visible = True
            Label3.Visible = True
            Label8.Visible = True

        End If
    End Sub
    '-------------------------------------------------------------
    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        ' Remesa, Talón, Transferencia and Tarjeta show the document group only while a collection
        ' date is checked. Pagaré also shows its own due date. Every other type hides all of
        ' these.
        If cmbTipo.Text = "Remesa" Or cmbTipo.Text = "Talón" Or cmbTipo.Text = "Transferencia" _
        Or cmbTipo.Text = "Tarjeta" Then

            If dtFechaCobro.Checked Then GroupBox4.Visible = True
            dtFechaVtoPagare.Visible = False
            Label11.Visible = False
        Else
            If cmbTipo.Text = "Pagaré" Then
                If dtFechaCobro.Checked Then
                    GroupBox4.Visible = True
                    dtFechaVtoPagare.Visible = True
                    Label11.Visible = True
                End If
            Else
                GroupBox4.Visible = False
                Label11.Visible = False
                dtFechaVtoPagare.Visible = False
            End If
        End If
    End Sub
    '----------------------------------------------------
    Private Sub btnEntidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntidades.Click
        Dim Dialogo As New dlgEntidadesBancarias()
        Dialogo.Owner = Me
        Dialogo.Origen = True
        Dialogo.ShowDialog()

        ' The combo is reloaded even when the editor is cancelled, since entities may have changed
        ' there. Reloading resets the selection to <NINGUNO>, so the earlier choice is restored
        ' only by the editor's Ok result.
        CargarEntidades()
        If Dialogo.Ok Then cbEntidad.Text = Dialogo.NEntidad & " - " & _
                                            Dialogo.Nombre
        Dialogo.Dispose()
    End Sub
    '----------------------------------------------------
    Private Sub txtBancoEmisor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBancoEmisor.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
End Class
