''' <summary>
''' Lista las bases de datos del servidor Servidor para elegir una. El que la abre lee
''' lstBases.SelectedItem cuando devuelve OK.
''' </summary>
Public Class dlgListaBaseDatos
    Inherits System.Windows.Forms.Form

    Public Servidor As String

    Private Sub dlgListaBaseDatos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
        CargarBases()
    End Sub

    ''' <summary>
    ''' El texto de la caja Nombre de la ventana que abre la lista (el usuario y la contraseña que se
    ''' han escrito allí), o PorDefecto si no la tiene.
    ''' </summary>
    Private Function TextoPropietario(ByVal Nombre As String, ByVal PorDefecto As String) As String
        If Not Me.Owner Is Nothing Then
            Dim Cajas() As Control = Me.Owner.Controls.Find(Nombre, True)
            If Cajas.Length > 0 Then Return Cajas(0).Text
        End If
        Return PorDefecto
    End Function

    Private Sub CargarBases()
        Dim ds As New DataSet
        Dim cnCadena As String = CadenaConexionSQL(Servidor, TextoPropietario("txtUsuario", "sa"), TextoPropietario("txtContraseña", ""), "master", 30, False)
        lstBases.Items.Clear()
        Try
            Dim da As New SqlClient.SqlDataAdapter("SELECT name FROM master.dbo.sysdatabases ORDER BY name", cnCadena)
            da.Fill(ds)
        Catch ex As Exception
            MsgBox("No se han podido leer las bases de datos del servidor " & Servidor & ", sucedió el siguiente error:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        For Each dr As DataRow In ds.Tables(0).Rows
            lstBases.Items.Add(ExtraeCampo(dr("name"), ""))
        Next
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If lstBases.SelectedItem Is Nothing Then
            MsgBox("Seleccione una base de datos de la lista", MsgBoxStyle.Information)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub lstBases_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstBases.DoubleClick
        btnAceptar.PerformClick()
    End Sub

End Class
