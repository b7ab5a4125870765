Imports System.Data.SqlClient

''' <summary>
''' Agrega al grupo elegido los artículos del archivo de traspaso de Baselec (RutaArchivoBaselec,
''' configurado en dlgConfigTraspaso) cuya referencia no está dada de alta. Cada fila da la
''' Referencia, el Nombre y el Precio (de coste) del artículo.
''' </summary>
Public Class dlgTraspaso

    ''' <summary>
    ''' The labels' Tags hold the chosen codes. An empty Tag means nothing has been chosen, and
    ''' btnAceptar and the subfamily and group searches read them that way.
    ''' </summary>
    Private Sub dlgTraspaso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbRuta.Text = RutaArchivoBaselec
        lbFamilia.Tag = ""
        lbSubfamilia.Tag = ""
        lbGrupo.Tag = ""
    End Sub

    ''' <summary>
    ''' A new family invalidates the subfamily and group chosen under the old one, so both are
    ''' reset. A search closed without a choice leaves everything as it was.
    ''' </summary>
    Private Sub btnFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFamilia.Click
        Dim buscador As New dlgBuscador
        buscador.Owner = Me
        buscador.TipoBuscador = 3
        buscador.ShowDialog()
        If buscador.Codigo <> "" Then
            lbFamilia.Tag = buscador.Codigo
            lbFamilia.Text = buscador.Codigo & " - " & buscador.Nombre
            lbSubfamilia.Tag = ""
            lbSubfamilia.Text = "<NINGUNA>"
            lbGrupo.Tag = ""
            lbGrupo.Text = "<NINGUNO>"
        End If
    End Sub

    ''' <summary>
    ''' The subfamily search is limited by the family in lbFamilia.Tag. A new subfamily resets the
    ''' group.
    ''' </summary>
    Private Sub btnSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubfamilia.Click
        Dim buscador As New dlgBuscador
        buscador.Owner = Me
        buscador.NFamilia = lbFamilia.Tag
        buscador.TipoBuscador = 4
        buscador.ShowDialog()
        If buscador.Codigo <> "" Then
            lbSubfamilia.Tag = buscador.Codigo
            lbSubfamilia.Text = buscador.Codigo & " - " & buscador.Nombre
            lbGrupo.Tag = ""
            lbGrupo.Text = "<NINGUNO>"
        End If
    End Sub

    ''' <summary>
    ''' The group search is limited by both the family and the subfamily Tags.
    ''' </summary>
    Private Sub btnGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo.Click
        Dim buscador As New dlgBuscador
        buscador.Owner = Me
        buscador.NFamilia = lbFamilia.Tag
        buscador.NSubfamilia = lbSubfamilia.Tag
        buscador.TipoBuscador = TipoBuscador.Grupos
        buscador.ShowDialog()
        If buscador.Codigo <> "" Then
            lbGrupo.Tag = buscador.Codigo
            lbGrupo.Text = buscador.Codigo & " - " & buscador.Nombre
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Archivo As DataTable
        Dim Grupo As DataSet
        Dim Comando As SqlCommand
        Dim Agregados As Integer
        Dim Codigo As String

        ' Only the group is required, because its family and subfamily are read from Grupos below.
        If CStr(lbGrupo.Tag) = "" Then
            MsgBox("Debe seleccionar el grupo de los artículos", MsgBoxStyle.Information)
            Exit Sub
        End If
        Archivo = LeerArchivoBaselec()
        ' Nothing means the file could not be used, and the dialog stays open without changes.
        If Archivo Is Nothing Then Exit Sub

        ' The family and subfamily written to each article come from this Grupos row, not from the
        ' labels. If the group no longer exists, the method ends silently.
        Comando = New SqlCommand("SELECT NFamilia,NSubfamilia,NGrupo FROM Grupos WHERE NGrupo=@NGrupo", Conexion)
        Comando.Parameters.AddWithValue("@NGrupo", CStr(lbGrupo.Tag))
        Grupo = New DataSet
        ' The connection is still closed here, and Fill opens and closes it by itself.
        Dim Adaptador As New SqlDataAdapter(Comando)
        Adaptador.Fill(Grupo)
        If Grupo.Tables(0).Rows.Count = 0 Then Exit Sub

        ' The bar advances once per file row, skipped rows included, so it reaches Maximum at the
        ' end.
        Barra.Maximum = Archivo.Rows.Count
        Barra.Value = 0
        Try
            Conexion.Open()
            For Each Fila As DataRow In Archivo.Rows
                Barra.Value += 1
                ' DoEvents repaints the bar and lets other UI events run during the loop.
                Application.DoEvents()
                If CStr(ExtraeCampo(CampoBaselec(Fila, "Referencia", 0), "")) = "" Then Continue For
                ' The command is reused for several statements per row, so its parameters are
                ' rebuilt each time.
                Comando.Parameters.Clear()
                Comando.Parameters.AddWithValue("@Referencia", CStr(ExtraeCampo(CampoBaselec(Fila, "Referencia", 0), "")))
                Comando.CommandText = "SELECT COUNT(*) FROM Articulos WHERE Referencia=@Referencia"
                ' A reference that already exists is skipped, not updated; price changes are
                ' handled by dlgTraspaso2.
                If Comando.ExecuteScalar() > 0 Then Continue For
                Comando.CommandText = "SELECT MAX(NArticulo) FROM Articulos"
                ' The new code is the current maximum plus one. For example "000041" gives
                ' "000042", and an empty table gives "000001".
                Codigo = CStr(ExtraeCampo(Comando.ExecuteScalar(), ""))
                ' En la versión demo no se pasa de seis artículos, como al crearlos a mano.
                If VersionDemostrativa And Codigo <> "" Then
                    Comando.CommandText = "SELECT COUNT(*) FROM Articulos"
                    If Comando.ExecuteScalar() >= 6 Then
                        MsgBox("En la versión demo no es posible crear mas de seis articulos.", MsgBoxStyle.Information)
                        ' Leaving the loop here still shows the count of articles already added.
                        Exit For
                    End If
                End If
                Codigo = IIf(Codigo = "", "000001", Format(Val(Codigo) + 1, "000000"))
                ' The file's price goes to both CosteSinIVA and Precio, with both margins at 0.
                Comando.CommandText = "INSERT INTO Articulos (NArticulo,Referencia,Nombre,NFamilia,NSubfamilia,NGrupo,CosteSinIVA,Precio,Beneficio1,Beneficio,AExtinguir,ObligarNumSerie,CalculoMargenPvp,TipoActualizacion) VALUES (@NArticulo,@Referencia,@Nombre,@NFamilia,@NSubfamilia,@NGrupo,@Coste,@Coste,0,0,0,0,0,0)"
                Comando.Parameters.AddWithValue("@NArticulo", Codigo)
                Comando.Parameters.AddWithValue("@Nombre", CStr(ExtraeCampo(CampoBaselec(Fila, "Nombre", 1), "")))
                Comando.Parameters.AddWithValue("@NFamilia", CStr(ExtraeCampo(Grupo.Tables(0).Rows(0)("NFamilia"), "")))
                Comando.Parameters.AddWithValue("@NSubfamilia", CStr(ExtraeCampo(Grupo.Tables(0).Rows(0)("NSubfamilia"), "")))
                Comando.Parameters.AddWithValue("@NGrupo", CStr(ExtraeCampo(Grupo.Tables(0).Rows(0)("NGrupo"), "")))
                ' Val reads only a dot as the decimal sign, so a comma is replaced first. For
                ' example "12,50" becomes 12.5.
                Comando.Parameters.AddWithValue("@Coste", CDec(Val(Replace(CStr(ExtraeCampo(CampoBaselec(Fila, "Precio", 2), "0")), ",", "."))))
                Comando.ExecuteNonQuery()
                Agregados += 1
            Next
        Catch ex As Exception
            ' An error stops the loop. Rows inserted before it remain, and the message below
            ' reports how many were added.
            MsgBox("Error al actualizar la base de datos:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        Finally
            Conexion.Close()
        End Try
        MsgBox("Artículos agregados: " & Agregados, MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

End Class
