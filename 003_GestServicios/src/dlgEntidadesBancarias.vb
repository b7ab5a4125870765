''' <summary>
''' Mantenimiento de las entidades bancarias de la empresa (Entidades): la cuenta (entidad, oficina,
''' D.C. y cuenta) y el sufijo, C.I.F. y código de plaza con que se presentan las remesas. Abierto con
''' Origen a True sirve para elegir una: Validar devuelve NEntidad y Nombre con Ok a True.
''' </summary>
Public Class dlgEntidadesBancarias
    Public NEntidad As String
    Public Nombre As String
    Public Ok As Boolean
    Public Origen As Boolean
    ' True al modificar una entidad existente, False al crear una nueva.
    Dim Modificado As Boolean

    Private Sub dlgEntidadesBancarias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub GeneraTabla()
        Dim Leer As DataSet
        ConsultaSQL("SELECT Codigo, Nombre FROM Entidades ORDER BY Codigo", Leer)
        ListaData(Leer, Tabla, 0, False)
    End Sub

    Private Sub Bloquear()
        Datos.Enabled = False
        Tabla1.Enabled = True
        btnCerrar.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnGuardar.Enabled = False
        btnDeshacer.Enabled = False
        btnEliminar.Enabled = False
        btnValidar.Enabled = False
    End Sub

    Private Sub DesBloquear()
        Datos.Enabled = True
        Tabla1.Enabled = False
        btnCerrar.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnGuardar.Enabled = True
        btnDeshacer.Enabled = True
        btnEliminar.Enabled = False
        btnValidar.Enabled = False
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtEntidad.Text = ""
        txtOficina.Text = ""
        txtDC.Text = ""
        txtCuenta.Text = ""
        txtSufijo.Text = ""
        txtCIF.Text = ""
        txtCodPlaza.Text = ""
    End Sub

    Private Sub Nuevo()
        Dim Leer As DataSet
        Modificado = False
        DesBloquear()
        Limpiar()
        txtCodigo.Enabled = True
        ' Propone el código siguiente al mayor, con dos cifras: "07" da "08" y una tabla vacía "01".
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM Entidades", Leer)
        txtCodigo.Text = Format(ExtraeCampo(Leer.Tables(0).Rows(0).Item(0), 1), "00")
        txtNombre.Focus()
    End Sub

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        ' La entidad se guarda por su código, que no cambia al modificarla.
        txtCodigo.Enabled = False
        txtNombre.Focus()
    End Sub

    Private Sub Guardar()
        If Trim(txtCodigo.Text) = "" Then
            MsgBox("Debe introducir el código de la entidad", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If
        If Trim(txtNombre.Text) = "" Then
            MsgBox("Debe introducir el nombre de la entidad", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If
        ' Las remesas escriben la cuenta con sus longitudes fijas: 4, 4, 2 y 10 cifras.
        For Each Caja As TextBox In New TextBox() {txtEntidad, txtOficina, txtDC, txtCuenta}
            If Len(Caja.Text) <> Caja.MaxLength Then
                MsgBox("El número de cuenta no está completo", MsgBoxStyle.Information)
                SetFocus2(Caja)
                Exit Sub
            End If
        Next

        If Modificado Then
            If Not EjecutaSQLParametros("UPDATE Entidades SET Nombre=@p1, Entidad=@p2, Oficina=@p3, DC=@p4, Cuenta=@p5, Sufijo=@p6, CIF=@p7, CodPlaza=@p8 WHERE Codigo=@p0", Trim(txtCodigo.Text), Trim(txtNombre.Text), txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text, txtSufijo.Text, txtCIF.Text, txtCodPlaza.Text) Then Exit Sub
        Else
            If ConsultaSQLParametros("SELECT Codigo FROM Entidades WHERE Codigo=@p0", Trim(txtCodigo.Text)).Rows.Count > 0 Then
                MsgBox("Ya existe una entidad con este código", MsgBoxStyle.Exclamation)
                SetFocus2(txtCodigo)
                Exit Sub
            End If
            If Not EjecutaSQLParametros("INSERT INTO Entidades (Codigo,Nombre,Entidad,Oficina,DC,Cuenta,Sufijo,CIF,CodPlaza) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8)", Trim(txtCodigo.Text), Trim(txtNombre.Text), txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text, txtSufijo.Text, txtCIF.Text, txtCodPlaza.Text) Then Exit Sub
        End If
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Cancelar()
        Bloquear()
        Limpiar()
        Tabla_SelectedIndexChanged(Tabla, EventArgs.Empty)
    End Sub

    Private Sub Eliminar()
        If MsgBox("¿Desea eliminar la entidad '" & txtNombre.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ' Una entidad con vencimientos remesados no se elimina.
        For Each TablaUso As String In New String() {"VencimientosFacturas", "VencimientosFacturasProveedor"}
            If ConsultaSQLParametros("SELECT NEntidad FROM " & TablaUso & " WHERE NEntidad=@p0", txtCodigo.Text).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la entidad porque tiene vencimientos asociados", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Next
        If Not EjecutaSQLParametros("DELETE FROM Entidades WHERE Codigo=@p0", txtCodigo.Text) Then Exit Sub
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 And Origen Then
            NEntidad = txtCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count = 0 Then Exit Sub
        Dim Leer As DataTable = ConsultaSQLParametros("SELECT * FROM Entidades WHERE Codigo=@p0", Tabla.SelectedItems(0).Text)
        If Leer.Rows.Count = 0 Then Exit Sub
        txtCodigo.Text = ExtraeCampo(Leer.Rows(0).Item("Codigo"), "")
        txtNombre.Text = ExtraeCampo(Leer.Rows(0).Item("Nombre"), "")
        txtEntidad.Text = ExtraeCampo(Leer.Rows(0).Item("Entidad"), "")
        txtOficina.Text = ExtraeCampo(Leer.Rows(0).Item("Oficina"), "")
        txtDC.Text = ExtraeCampo(Leer.Rows(0).Item("DC"), "")
        txtCuenta.Text = ExtraeCampo(Leer.Rows(0).Item("Cuenta"), "")
        txtSufijo.Text = ExtraeCampo(Leer.Rows(0).Item("Sufijo"), "")
        txtCIF.Text = ExtraeCampo(Leer.Rows(0).Item("CIF"), "")
        txtCodPlaza.Text = ExtraeCampo(Leer.Rows(0).Item("CodPlaza"), "")
        btnModificar.Enabled = True
        btnEliminar.Enabled = True
        btnValidar.Enabled = Origen
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnDeshacer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeshacer.Click
        Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidar.Click
        Validar()
    End Sub

    ''' <summary>
    ''' Las mismas teclas que los demás mantenimientos: F2 nuevo, F3 modificar, F4 guardar, F5
    ''' eliminar, F7 validar y Escape cancela la edición o cierra.
    ''' </summary>
    Private Sub dlgEntidadesBancarias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Boton As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2 : Boton = btnNuevo
            Case Keys.F3 : Boton = btnModificar
            Case Keys.F4 : Boton = btnGuardar
            Case Keys.F5 : Boton = btnEliminar
            Case Keys.F7 : Boton = btnValidar
            Case Keys.Escape : Boton = IIf(btnDeshacer.Enabled, btnDeshacer, btnCerrar)
            Case Keys.Enter : SendEnter(Me)
        End Select
        If Boton IsNot Nothing AndAlso Boton.Enabled Then Boton.PerformClick()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged, txtEntidad.TextChanged, txtOficina.TextChanged, txtDC.TextChanged, txtCuenta.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Codigo)
    End Sub

End Class
