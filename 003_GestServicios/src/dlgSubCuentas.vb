' Edits the eight default subaccount codes stored in the Subcuentas table (sales, purchases,
' expenses, their discounts, pass-through costs and cash collection) and saves them back. On load,
' the required digit count is read first, then the stored codes are copied into the text boxes. On
' accept, each code is checked against that digit count, and the first mismatch stops the save.
' Only a fully valid form writes to the table and sets Aceptar to True. Cancelling closes the
' dialog and leaves Aceptar False.
Option Strict Off
Option Explicit On
Partial Public Class dlgSubCuentas

	Public dsIva As New DataSet
	Public dsBancos As New DataSet
	''' <summary>
	''' Public so the form's owner can check after the dialog closes whether the codes were saved.
	''' It becomes True only on the successful accept path.
	''' </summary>
	Public Aceptar As Boolean = False
    ''' <summary>
    ''' Filled by CargarDatosContabilidad. If Subcuentas has no rows it keeps the Integer default of
    ''' 0, and then btnAceptar_Click rejects every non-empty code, since any length other than 0
    ''' differs from 0.
    ''' </summary>
    Public DigitosSubCuenta As Integer

	Public Sub New()
		MyBase.New()
		
		'El Diseñador de Windows Forms requiere esta llamada.
		InitializeComponent()
		
	End Sub

	Private Sub dlgSubCuentas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim dsDatos As New DataSet
		Dim oRow As DataRow
		
        ' Runs before the codes are loaded so that DigitosSubCuenta is set before the user can
        ' press accept.
        CargarDatosContabilidad()
        ConsultaSQL("SELECT * FROM Subcuentas", dsDatos)
		
		If dsDatos.Tables(0).Rows.Count > 0 Then
            ' Each row overwrites the text boxes, so with several rows the last one wins. With no
            ' rows the boxes keep their designer values.
            For Each oRow In dsDatos.Tables(0).Rows
                txtVentas.Text = ExtraeCampo(oRow.Item("Ventas"), "")
                txtDto1.Text = ExtraeCampo(oRow.Item("DtoVentas"), "")
                txtCompras.Text = ExtraeCampo(oRow.Item("Compras"), "")
                txtDto2.Text = ExtraeCampo(oRow.Item("DtoCompras"), "")
                txtGastos1.Text = ExtraeCampo(oRow.Item("SuplidoCompras"), "")
                txtDto3.Text = ExtraeCampo(oRow.Item("DtoGastos"), "")
                txtGastos2.Text = ExtraeCampo(oRow.Item("SuplidoGastos"), "")
                txtCobro.Text = ExtraeCampo(oRow.Item("Cobro"), "")
            Next
		End If
	End Sub
	
	Private Sub CargarDatosContabilidad()
		Dim dsDatos As DataSet
		Dim oRow As DataRow
		
		' dsDatos is passed without New, so ConsultaSQL must supply the DataSet for Tables(0) to
		' be readable below.
		ConsultaSQL("SELECT Digitos FROM Subcuentas", dsDatos)
		
        If dsDatos.Tables(0).Rows.Count > 0 Then
            For Each oRow In dsDatos.Tables(0).Rows
                ' Like the load loop, the last row's value wins. The 7 passed to ExtraeCampo is
                ' the fallback used for this column.
                DigitosSubCuenta = ExtraeCampo(oRow.Item("Digitos"), 7)
            Next
        End If
		
	End Sub
	
	Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' A code is accepted when it is empty or exactly DigitosSubCuenta characters long. For
        ' example, with 7 digits, "4300000" passes and "4300" fails. Fields are checked in screen
        ' order, and only the first failing one gets a message and focus.
        If (Me.txtVentas.Text.Length <> Me.DigitosSubCuenta) And (Me.txtVentas.Text.Length <> 0) Then
            MsgBox("La subcuenta empleada para las ventas debe tener " & Me.DigitosSubCuenta & " digitos", MsgBoxStyle.Exclamation)
            Me.txtVentas.Focus()
        Else
            If (Me.txtDto1.Text.Length <> Me.DigitosSubCuenta) And (Me.txtDto1.Text.Length <> 0) Then
                MsgBox("La subcuenta empleada para el dto. por pronto pago en facturas emitidas debe tener " & Me.DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                Me.txtDto1.Focus()
            Else
                If (Me.txtCompras.Text.Length <> Me.DigitosSubCuenta) And (Me.txtCompras.Text.Length <> 0) Then
                    MsgBox("La subcuenta empleada para las compras debe tener " & Me.DigitosSubCuenta & " digitos", MsgBoxStyle.Exclamation)
                    Me.txtCompras.Focus()
                Else
                    If (Me.txtDto2.Text.Length <> Me.DigitosSubCuenta) And (Me.txtDto2.Text.Length <> 0) Then
                        MsgBox("La subcuenta empleada para el dto. por pronto pago en facturas de compras debe tener " & Me.DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                        Me.txtDto2.Focus()
                    Else
                        If (Me.txtGastos1.Text.Length <> Me.DigitosSubCuenta) And (Me.txtGastos1.Text.Length <> 0) Then
                            MsgBox("La subcuenta empleada para el gasto suplido en facturas de compras debe tener " & Me.DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                            Me.txtGastos1.Focus()
                        Else
                            If (Me.txtDto3.Text.Length <> Me.DigitosSubCuenta) And (Me.txtDto3.Text.Length <> 0) Then
                                MsgBox("La subcuenta empleada para el dto. por pronto pago en facturas de gastos debe tener " & Me.DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                                Me.txtDto3.Focus()
                            Else
                                If (Me.txtGastos2.Text.Length <> Me.DigitosSubCuenta) And (Me.txtGastos2.Text.Length <> 0) Then
                                    MsgBox("La subcuenta empleada para el gasto suplido en facturas de gastos debe tener " & Me.DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                                    Me.txtGastos2.Focus()
                                Else
                                    If (Me.txtCobro.Text.Length <> Me.DigitosSubCuenta) And (Me.txtCobro.Text.Length <> 0) Then
                                        MsgBox("La subcuenta empleada para el cobro en efectivo debe tener " & Me.DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                                        Me.txtCobro.Focus()
                                    Else
                                        ' The dialog saves and closes only after all eight
                                        ' codes have passed.
                                        Me.Aceptar = True
                                        GuardarDatos()
                                        Me.Close()
                                    End If

                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If


    End Sub
	
    ' Guarda las ocho subcuentas en la fila de Subcuentas, creándola si no la hay.
    Private Sub GuardarDatos()
        Dim dsDatos As DataSet
        ' Checks whether any row exists, because the UPDATE below has no WHERE clause and changes
        ' nothing on an empty table.
        ConsultaSQL("SELECT Digitos FROM Subcuentas", dsDatos)
        ' Seeds one row with a NULL digit count so that the UPDATE has a row to write to.
        If dsDatos.Tables(0).Rows.Count = 0 Then EjecutaSQL("INSERT INTO Subcuentas (Digitos) VALUES (NULL)")
        ' Without a WHERE clause this writes the same eight values to every row in Subcuentas. @p0
        ' to @p7 bind in argument order, so the text box order must match the column order.
        EjecutaSQLParametros("UPDATE Subcuentas SET Ventas=@p0, DtoVentas=@p1, Compras=@p2, DtoCompras=@p3, SuplidoCompras=@p4, DtoGastos=@p5, SuplidoGastos=@p6, Cobro=@p7", _
                             txtVentas.Text, txtDto1.Text, txtCompras.Text, txtDto2.Text, txtGastos1.Text, txtDto3.Text, txtGastos2.Text, txtCobro.Text)
    End Sub

	Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Aceptar is left untouched here, so it stays False unless an earlier accept already
        ' saved.
        Me.Close()
	End Sub

    Private Sub txtVentas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVentas.TextChanged
        ' Each of the eight code boxes calls FormatoTextBox with the same mode 1 on every edit, so
        ' they all follow one input format.
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDto1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDto1.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCompras_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompras.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDto2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDto2.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtGastos1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGastos1.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDto3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDto3.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtGastos2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGastos2.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCobro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCobro.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

End Class
