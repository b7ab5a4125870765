''' <summary>
''' Collects optional client search criteria (name, town, province, country) and turns them into a
''' SQL filter fragment plus a readable summary. Each check box shows or hides its text box. Accept
''' builds one LIKE clause per checked box, stores the results in the public fields, sets ok to True
''' and closes the dialog. Cancel sets ok to False and closes without touching the filter. The
''' caller should read ok before using filtro or condiciones.
''' </summary>
Public Class dlgFiltroClientes
    Public ok As Boolean
    ''' <summary>
    ''' Each clause starts with " AND ", so the text only makes sense appended after an existing
    ''' WHERE condition. It is empty when no box is checked.
    ''' </summary>
    Public filtro As String
    ''' <summary>
    ''' Holds one CRLF-terminated line per checked criterion, built from the raw, unescaped text.
    ''' </summary>
    Public condiciones As String

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The text box's visibility follows its check box. The other three criteria use the same
    ''' pattern.
    ''' </summary>
    Private Sub chNombre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre.CheckedChanged
        If chNombre.Checked = True Then
            txtNombre.Visible = True
        Else
            txtNombre.Visible = False
        End If
    End Sub
    Private Sub chPoblacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPoblacion.CheckedChanged
        If chPoblacion.Checked = True Then
            txtPoblacion.Visible = True
        Else
            txtPoblacion.Visible = False
        End If
    End Sub

    Private Sub chProvincia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProvincia.CheckedChanged
        If chProvincia.Checked = True Then
            txtProvincia.Visible = True
        Else
            txtProvincia.Visible = False
        End If
    End Sub

    Private Sub chPais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPais.CheckedChanged
        If chPais.Checked = True Then
            txtPais.Visible = True
        Else
            txtPais.Visible = False
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim filtroNombre As String
        Dim filtroPoblacion As String
        Dim filtroProvincia As String
        Dim filtroPais As String

        Dim filtroTelefono As String
        Dim filtroEMail As String


        If (chNombre.Checked) Then
            ' Doubling single quotes keeps input such as O'Brien inside the SQL literal, and the %
            ' signs make it a contains match. For example, "Ana" gives " AND Clientes.Nombre like
            ' '%Ana%'".
            filtroNombre = " AND Clientes.Nombre like '%" & txtNombre.Text.Replace("'", "''") & "%'"
            condiciones = condiciones & "Cliente :" & txtNombre.Text & vbCrLf
        Else
            filtroNombre = ""
        End If
        If (chPoblacion.Checked) Then
            filtroPoblacion = " AND Clientes.Poblacion LIKE '%" & txtPoblacion.Text.Replace("'", "''") & "%' "
            condiciones = condiciones & "Población :" & txtPoblacion.Text & vbCrLf
        Else
            filtroPoblacion = ""
        End If
        If (chProvincia.Checked) Then
            filtroProvincia = " AND Clientes.Provincia LIKE '%" & txtProvincia.Text.Replace("'", "''") & "%' "
            condiciones = condiciones & "Provincia :" & txtProvincia.Text & vbCrLf
        Else
            filtroProvincia = ""
        End If
        If (chPais.Checked) Then
            filtroPais = " AND Clientes.Pais LIKE '%" & txtPais.Text.Replace("'", "''") & "%' "
            condiciones = condiciones & "País :" & txtPais.Text & vbCrLf
        Else
            filtroPais = ""
        End If

        ' Unchecked criteria add nothing. With only País checked as "Perú", filtro is " AND
        ' Clientes.Pais LIKE '%Perú%' ".
        filtro = filtroNombre & filtroPoblacion & filtroProvincia & filtroPais & filtroTelefono _
                & filtroEMail

        ok = True
        Me.Close()
    End Sub
    Private Sub dlgFiltroClientes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub
End Class
