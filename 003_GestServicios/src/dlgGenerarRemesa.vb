''' <summary>
''' Datos de una remesa nueva: la entidad bancaria que la presenta (NEntidad, código de
''' Entidades) y la norma del fichero (TipoRemesa "19" o "58"). NRemesa lo propone quien llama.
''' Ok es True sólo si se acepta con una entidad elegida.
''' </summary>
Public Class dlgGenerarRemesa
    Public NRemesa As String
    Public NEntidad As String
    Public TipoRemesa As String
    Public Ok As Boolean

    Private Sub dlgGenerarRemesa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Datos As DataSet
        ConsultaSQL("SELECT Codigo, Nombre FROM Entidades ORDER BY Codigo", Datos)
        cbEntidad.DisplayMember = "Nombre"
        cbEntidad.ValueMember = "Codigo"
        cbEntidad.DataSource = Datos.Tables(0)
        lbNRemesa.Text = NRemesa
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If cbEntidad.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar la entidad bancaria de la remesa", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        NEntidad = ExtraeCampo(cbEntidad.SelectedValue, "")
        TipoRemesa = IIf(opNorma58.Checked, "58", "19")
        Ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
