' Collects one supplement entry (quantity, price, type and operator) in a modal dialog and returns
' it to the caller through public fields. On load, the operator list is filled from active
' operators. Every change of type or operator re-reads the operator's group rates, so the price
' box shows the rate for the chosen type. A caller that sets NOperario before showing the dialog
' locks the operator choice. After closing, the caller should check ok before reading the other
' fields.
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Imports GarreTo

Public Class dlgAñadirSuplemento
    ''' <summary>
    ''' True only after Aceptar passes its checks; Cerrar and Escape leave it False.
    ''' </summary>
    Public ok As Boolean
    Public Cantidad As Double
    Public Precio As Double
    Public Tipo As String
    ''' <summary>
    ''' Set to a non-empty value before showing to fix the operator; on accept it holds the first
    ''' four characters of the combo text.
    ''' </summary>
    Public NOperario As String
    Public Operario As String

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtCantidad.Text = "" Then
            MsgBox("Debe especificar la cantidad", MsgBoxStyle.Exclamation)
            txtCantidad.Focus()
            Exit Sub
        End If
        If txtPrecio.Text = "" Then
            MsgBox("Debe especificar un precio", MsgBoxStyle.Exclamation)
            txtPrecio.Focus()
            Exit Sub
        End If
        ' Text is converted implicitly to Double here, after the empty checks above.
        Cantidad = txtCantidad.Text
        Tipo = cbTipo.Text
        Precio = txtPrecio.Text
        ' Combo items are built as "code - name", so for "0012 - Juan" Mid(…,1,4) gives "0012" and
        ' Mid(…,8) gives "Juan"; this relies on four-character codes.
        NOperario = Mid(cbOperario.Text, 1, 4)
        Operario = Mid(cbOperario.Text, 8)
        ok = True

        Me.Close()

    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 5) 'tipoformato=5 entero
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecio.TextChanged
        FormatoTextBox(sender, 5) 'tipoformato=5 entero
    End Sub

    Private Sub dlgAñadirPernocta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape goes through the close button, so ok is reset the same way as a click.
            btnCerrar.PerformClick()
        End If
    End Sub

    Private Sub dlgAñadirPernocta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarOperarios()
        ' Setting index 0 fires SelectedIndexChanged, which fills the price with the pernocta rate
        ' for the operator selected by CargarOperarios.
        cbTipo.SelectedIndex = 0

        Dim ds As DataSet
        ' A preset operator is looked up by code and, when found, shown in the combo, which is
        ' then disabled; the order frame is offered only in this case and only when HorasAlbaranes
        ' is off.
        If NOperario <> "" Then
            ConsultaSQL("SELECT * FROM Operarios  WHERE NOperario='" & Replace(NOperario, "'", "''") & "' ORDER BY NOperario", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                cbOperario.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("NOperario") + " - " + ds.Tables(0).Rows(0).Item("Nombre"), "")
            End If
            cbOperario.Enabled = False
            If HorasAlbaranes Then
                frOrden.Visible = False
            Else

                frOrden.Visible = True
            End If
        Else
            frOrden.Visible = False
        End If
    End Sub


    Private Sub cbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipo.SelectedIndexChanged
        CalcularPrecio()
    End Sub

    Private Sub CargarOperarios()
        Dim ds As DataSet

        ' Only operators with Baja 0 or null are listed, ordered by code; selecting the first item
        ' triggers a price recalculation.
        ConsultaSQL("SELECT * FROM Operarios  WHERE (Baja=0 OR Baja IS NULL) ORDER BY NOperario", ds)

        cbOperario.Items.Clear()
        For Each row As Data.DataRow In ds.Tables(0).Rows
            cbOperario.Items.Add(ExtraeCampo(row.Item("NOperario") + " - " + row.Item("Nombre"), ""))
        Next

        If cbOperario.Items.Count > 0 Then cbOperario.SelectedIndex = 0
    End Sub

    Private Sub CalcularPrecio()
        Dim ds As DataSet
        ' The operator code is the first four characters of the combo text, joined to its group to
        ' read the rate columns.
        ConsultaSQL("SELECT * FROM GruposOperarios INNER JOIN Operarios ON GruposOperarios.Codigo = Operarios.NGrupo WHERE NOperario='" & Replace(Mid(cbOperario.Text, 1, 4), "'", "''") & "'", ds)
        Dim km As Double
        Dim guardia As Double
        Dim pernocta As Double
        Dim pernocta_inter As Double
        Dim dieta As Double
        ' With no matching row every rate stays 0, so the price box shows 0.
        If ds.Tables(0).Rows.Count > 0 Then
            km = ExtraeCampo(ds.Tables(0).Rows(0).Item("Km"), 0)
            pernocta = ExtraeCampo(ds.Tables(0).Rows(0).Item("Pernocta"), 0)
            guardia = ExtraeCampo(ds.Tables(0).Rows(0).Item("Guardia"), 0)
            pernocta_inter = ExtraeCampo(ds.Tables(0).Rows(0).Item("PernoctaInter"), 0)
            dieta = ExtraeCampo(ds.Tables(0).Rows(0).Item("Dieta"), 0)
        Else
            km = 0
            pernocta = 0
            guardia = 0
            pernocta_inter = 0
            dieta = 0
        End If

        ' Index order must match the items of cbTipo; an index outside 0–4 (such as -1 before a
        ' type is chosen) leaves the price unchanged.
        Select Case cbTipo.SelectedIndex
            Case 0 'pernocta
                txtPrecio.Text = pernocta
            Case 1 'desplazamiento
                txtPrecio.Text = km
            Case 2 'guardia
                txtPrecio.Text = guardia
            Case 3 'pernocta internacional
                txtPrecio.Text = pernocta_inter
            Case 4 'dieta
                txtPrecio.Text = dieta

        End Select
    End Sub

    Private Sub cbOperario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOperario.SelectedIndexChanged
        CalcularPrecio()
    End Sub

    Private Sub btnBuscarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim sel As New dlgBuscadorOrdenes

        sel.Owner = Me
        sel.ShowDialog()

        ' An empty NOrden from the search dialog means nothing was picked, so the labels keep
        ' their previous values.
        If sel.NOrden <> "" Then
            lbNOrden.Text = sel.NOrden
            lbAsuntoOrden.Text = sel.Asunto
        End If
        sel.Dispose()
    End Sub


End Class
