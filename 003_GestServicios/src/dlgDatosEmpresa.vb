''' <summary>
''' Datos de la empresa: la única fila de DatosEmpresa, que leen las facturas electrónicas (el
''' vendedor), las impresiones (líneas de cabecera, texto, pie y logotipo) y el envío de correo.
''' Aceptar la sustituye por lo que muestra el diálogo.
''' </summary>
Public Class dlgDatosEmpresa
    ' Los bytes del logotipo tal como se guardan en DatosEmpresa.Logo; Nothing si no hay.
    Private Logo As Byte()

    Private Sub dlgDatosEmpresa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Datos As DataSet
        ConsultaSQL("SELECT * FROM DatosEmpresa", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            Dim Fila As DataRow = Datos.Tables(0).Rows(0)
            txtNombre.Text = ExtraeCampo(Fila("Nombre"), "")
            txtRazonSocial.Text = ExtraeCampo(Fila("RazonSocial"), "")
            txtCif.Text = ExtraeCampo(Fila("Cif"), "")
            txtDireccion.Text = ExtraeCampo(Fila("Direccion"), "")
            txtPoblacion.Text = ExtraeCampo(Fila("poblacion"), "")
            txtProvincia.Text = ExtraeCampo(Fila("Provincia"), "")
            txtCPostal.Text = ExtraeCampo(Fila("cPostal"), "")
            txtRegistroMercantil.Text = ExtraeCampo(Fila("RegistroMercantil"), "")
            txtTomo.Text = ExtraeCampo(Fila("Tomo"), "")
            txtLibro.Text = ExtraeCampo(Fila("Libro"), "")
            txtFolio.Text = ExtraeCampo(Fila("Folio"), "")
            txtSeccion.Text = ExtraeCampo(Fila("Seccion"), "")
            txtHoja.Text = ExtraeCampo(Fila("Hoja"), "")
            txtLinea1.Text = ExtraeCampo(Fila("Linea1"), "")
            txtLinea2.Text = ExtraeCampo(Fila("Linea2"), "")
            txtLinea3.Text = ExtraeCampo(Fila("Linea3"), "")
            txtLinea4.Text = ExtraeCampo(Fila("Linea4"), "")
            txtLinea5.Text = ExtraeCampo(Fila("Linea5"), "")
            txtTexto.Text = ExtraeCampo(Fila("texto"), "")
            txtPieFactura.Text = ExtraeCampo(Fila("PieFactura"), "")
            txtEMail.Text = ExtraeCampo(Fila("eMail"), "")
            txtServCorreo.Text = ExtraeCampo(Fila("ServCorreo"), "")
            txtUsuario.Text = ExtraeCampo(Fila("Usuario"), "")
            txtClave.Text = ExtraeCampo(Fila("Clave"), "")
            chEnvioCopia.Checked = ExtraeCampo(Fila("EnvioCopia"), False)
            If Not IsDBNull(Fila("Logo")) Then MostrarLogo(Fila("Logo"))
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        EjecutaSQL("DELETE FROM DatosEmpresa")
        EjecutaSQLParametros("INSERT INTO DatosEmpresa (Nombre,RazonSocial,Cif,Direccion,poblacion,Provincia,cPostal,RegistroMercantil,Tomo,Libro,Folio,Seccion,Hoja," & _
                             "Linea1,Linea2,Linea3,Linea4,Linea5,texto,PieFactura,eMail,ServCorreo,Usuario,Clave,EnvioCopia) VALUES " & _
                             "(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,@p18,@p19,@p20,@p21,@p22,@p23,@p24)", _
                             txtNombre.Text, txtRazonSocial.Text, txtCif.Text, txtDireccion.Text, txtPoblacion.Text, txtProvincia.Text, txtCPostal.Text, _
                             txtRegistroMercantil.Text, txtTomo.Text, txtLibro.Text, txtFolio.Text, txtSeccion.Text, txtHoja.Text, _
                             txtLinea1.Text, txtLinea2.Text, txtLinea3.Text, txtLinea4.Text, txtLinea5.Text, txtTexto.Text, txtPieFactura.Text, _
                             txtEMail.Text, txtServCorreo.Text, txtUsuario.Text, txtClave.Text, chEnvioCopia.Checked)
        ' El logotipo va aparte: un nulo de texto no se puede guardar en una columna de imagen.
        If Logo IsNot Nothing Then EjecutaSQLParametros("UPDATE DatosEmpresa SET Logo=@p0", Logo)
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnCargarLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarLogo.Click
        If AbrirLogo.ShowDialog() = DialogResult.OK Then
            Try
                MostrarLogo(System.IO.File.ReadAllBytes(AbrirLogo.FileName))
            Catch ex As Exception
                MsgBox("Error cargando la imagen seleccionada." & vbCrLf & "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    Private Sub btnQuitarLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarLogo.Click
        Logo = Nothing
        picLogo.Image = Nothing
    End Sub

    ' Muestra la imagen y la guarda en Logo; si no es una imagen lanza el error y no cambia nada.
    Private Sub MostrarLogo(ByVal Bytes As Byte())
        picLogo.Image = Image.FromStream(New System.IO.MemoryStream(Bytes))
        Logo = Bytes
    End Sub
End Class
