''' <summary>
''' Modal form for editing one invoice line. The caller fills the public string fields and shows it,
''' and Load copies them into the controls. Any change to quantity, price, discount, net price or
''' net discount recomputes two amounts shown in labels. Accept validates and reformats the control
''' values, copies them back to the fields, sets Tipo and Ok, and closes; Cancel closes with Ok
''' False. An article lookup can fill reference, description, price and net price from the Articulos
''' table before accepting.
''' </summary>
Public Class dlgConceptoFactura
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set True only at the end of a successful accept, so the caller must read it after the dialog
    ''' closes to tell accept from cancel.
    ''' </summary>
    Public Ok As Boolean
    Public Cantidad As String
    Public Precio As String
    Public Importe As String
    Public Dto As String
    Public Referencia As String
    Public Concepto As String
    ''' <summary>
    ''' On accept, 1 when a reference was entered and 0 when the reference box is empty.
    ''' </summary>
    Public Tipo As Integer
    Public Neto As String
    Public ImporteNeto As String
    Public DtoNeto As String

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' These three fields are copied before any check, so a rejected price or discount still
        ' leaves them updated while Ok keeps its previous value.
        Referencia = txtReferencia.Text
        Concepto = txtConcepto.Text
        Cantidad = txtCantidad.Text
        ' A lone "-" is rejected with the dialog left open. Otherwise price and net price are
        ' stored with four decimals and amounts with two, so "12.5" becomes "12.5000".
        If txtPrecio.Text = "" Then
            Precio = ""
        Else
            If txtPrecio.Text = "-" Then
                MsgBox("Atención: El precio introducido no es válido", MsgBoxStyle.Exclamation)
                txtPrecio.Focus()
                Exit Sub
            Else
                Precio = Format(CDbl(txtPrecio.Text), "0.0000")
            End If
        End If
        If lbImporte.Text = "" Then
            Importe = ""
        Else
            Importe = Format(CDbl(lbImporte.Text), "0.00")
        End If
        ' No Exit Sub is needed here because the rest of the accept path sits in the Else branch;
        ' Dto keeps its previous value.
        If txtDto.Text = "-" Then
            MsgBox("Atención: El descuento introducido no es válido", MsgBoxStyle.Exclamation)

            txtDto.Focus()
        Else
            Dto = txtDto.Text
            If txtNeto.Text = "" Then
                Neto = ""
            Else
                If txtNeto.Text = "-" Then
                    MsgBox("Atención: El precio neto introducido no es válido", MsgBoxStyle.Exclamation)
                    txtNeto.Focus()
                    Exit Sub
                Else
                    Neto = Format(CDbl(txtNeto.Text), "0.0000")
                End If
            End If
            If lbImporteNeto.Text = "" Then
                ImporteNeto = ""
            Else
                ImporteNeto = Format(CDbl(lbImporteNeto.Text), "0.00")
            End If
            If txtDtoNeto.Text = "-" Then
                MsgBox("Atención: El descuento introducido no es válido", MsgBoxStyle.Exclamation)

                txtDtoNeto.Focus()
            Else
                DtoNeto = txtDtoNeto.Text
                If txtReferencia.Text <> "" Then
                    Tipo = 1
                Else
                    Tipo = 0
                End If
                Ok = True
                Me.Close()
            End If
        End If


    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting a text box fires its TextChanged handler when the text changes, which can recompute
    ''' the labels. lbImporteNeto is assigned last, so it shows the passed value.
    ''' </summary>
    Private Sub dlgConceptoFactura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Asignar valores iniciales
        txtReferencia.Text = Referencia
        txtConcepto.Text = Concepto
        txtCantidad.Text = Cantidad
        txtPrecio.Text = Precio
        txtDto.Text = Dto
        lbImporte.Text = Importe
        txtNeto.Text = Neto
        txtDtoNeto.Text = DtoNeto
        lbImporteNeto.Text = ImporteNeto
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        Call CalcularImporte()
    End Sub

    ''' <summary>
    ''' Line amount is quantity times price less the discount percentage. For example, 3 × 10 with
    ''' 15 gives 30 − 4.5 = 25.50. The net amount uses the same formula with net price and net
    ''' discount.
    ''' </summary>
    Private Sub CalcularImporte()
        Dim dbCantidad As Double
        Dim dbPrecio As Double
        Dim dbImporte As Double
        Dim dbDto As Double
        Dim dbDtoNeto As Double
        Dim dbNeto As Double
        Dim dbImporteNeto As Double

        ' Empty or non-numeric text counts as 0. An empty quantity therefore gives 0.00 for both
        ' amounts.
        dbCantidad = IIf(Not IsNumeric(txtCantidad.Text), 0, txtCantidad.Text)
        dbDto = IIf(Not IsNumeric(txtDto.Text), 0, txtDto.Text)
        dbPrecio = IIf(Not IsNumeric(txtPrecio.Text), 0, txtPrecio.Text)
        dbImporte = dbCantidad * dbPrecio - dbCantidad * dbPrecio * dbDto / 100
        lbImporte.Text = Format(dbImporte, "0.00")

        dbDtoNeto = IIf(Not IsNumeric(txtDtoNeto.Text), 0, txtDtoNeto.Text)
        dbNeto = IIf(Not IsNumeric(txtNeto.Text), 0, txtNeto.Text)
        dbImporteNeto = dbCantidad * dbNeto - dbCantidad * dbNeto * dbDtoNeto / 100
        lbImporteNeto.Text = Format(dbImporteNeto, "0.00")
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecio.TextChanged
        Call CalcularImporte()
    End Sub

    Private Sub FormattedTextBoxVB1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDto.TextChanged
        Call CalcularImporte()
    End Sub

    Private Sub dlgConceptoFactura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes to SendEnter and Escape runs the same path as the Cancel button.
            SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub btnBuscarArticulos1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos1.Click
        ' Only a single article can be picked, and the search form is disposed whether or not a
        ' row was found.
        Dim frmTemp As New dlgBuscarArticulo
        Dim TempDs As DataSet
        frmTemp.ManoObra = False ' Cargamos tanto articulos "producto" como "servicios"
        frmTemp.SeleccionMultiple = False
        frmTemp.Owner = Me
        frmTemp.ShowDialog()
        If frmTemp.Ok Then
            'Cargar articulo seleccionado
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(frmTemp.NArticulo, "'", "''") & "'", TempDs)
            If TempDs.Tables(0).Rows.Count > 0 Then
                txtReferencia.Text = ExtraeCampo(TempDs.Tables(0).Rows(0)("Referencia"), "")                    ' Referencia
                txtConcepto.Text = ExtraeCampo(TempDs.Tables(0).Rows(0)("Nombre"), "")                           ' Descripción de la mano de obra
                ' Setting price and net price fires their TextChanged handlers, so both amounts
                ' are recalculated with the current quantity before focus moves to it.
                txtPrecio.Text = Format(ExtraeCampo(TempDs.Tables(0).Rows(0)("Precio"), ""), "0.0000")      ' Precio
                txtNeto.Text = Format(ExtraeCampo(TempDs.Tables(0).Rows(0)("CosteSinIVA"), ""), "0.0000")      ' Precio
                Me.txtCantidad.Focus()
            End If
        End If
        frmTemp.Dispose()
    End Sub

    Private Sub txtNeto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNeto.TextChanged
        Call CalcularImporte()
    End Sub

    Private Sub txtDtoNeto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDtoNeto.TextChanged
        Call CalcularImporte()
    End Sub

    Private Sub txtConcepto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConcepto.TextChanged
        ' Both free-text boxes pass the same value, 55, to FormatoTextBox on every change.
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub
End Class
