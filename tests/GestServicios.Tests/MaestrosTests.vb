Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GestServicios

''' <summary>Master data: customers, suppliers, operators, users and the tax, absence and series tables,
''' in the demo edition after the demo user's login, on a database made by ActuBD.sql in the SQL Server stand-in.</summary>
Public Class MaestrosTests
    Inherits PruebaDeVentanas

    Private Shared Iniciada As Boolean

    Public Sub New()
        MyBase.New("MaestrosPruebas")
        ModuloComun.VersionDemostrativa = True
        ' The main database is this one: the first start writes the demo's users, groups and menu, then the login.
        ModuloComun.conexionPrincipal = New SqlClient.SqlConnection(Servidor & "initial catalog=" & Base & ";")
        If Not Iniciada Then
            Llamar(New frmSplash, "InicializaMenu", 0)
            Iniciada = True
        End If
        GenerarDatasetPermisos()
        Assert.True(Validar("demo", "demo", ""))
    End Sub

    ''' <summary>A toolbar button of the form (a ToolStrip item or an old ToolBar button), by its field's name, clicked
    ''' as the user does: a disabled one does nothing.</summary>
    Private Shared Sub Herramienta(ByVal f As Form, ByVal Nombre As String)
        Dim Boton = f.GetType.GetProperty(Nombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
        If TypeOf Boton Is ToolBarButton Then
            Dim b As ToolBarButton = Boton
            If b.Enabled Then GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b.Parent, {New ToolBarButtonClickEventArgs(b)})
        Else
            DirectCast(Boton, ToolStripItem).PerformClick()
        End If
    End Sub

    ''' <summary>The tab of that title, shown (a button of a hidden tab does not click).</summary>
    Private Shared Sub Pestaña(ByVal f As Control, ByVal Titulo As String, Optional ByVal Pestañas As String = "TabControl1")
        With Ctl(Of TabControl)(f, Pestañas)
            .SelectedTab = .TabPages.Cast(Of TabPage).First(Function(p) p.Text = Titulo)
        End With
    End Sub

    Private Shared Sub Escribir(ByVal f As Control, ByVal ParamArray NombresYTextos() As String)
        For i = 0 To NombresYTextos.Length - 1 Step 2
            Ctl(Of Control)(f, NombresYTextos(i)).Text = NombresYTextos(i + 1)
        Next
    End Sub

    ''' <summary>frmClientes as the menu opens it: its search on load takes the customer Codigo ("" cancels it).</summary>
    Private Function AbrirClientes(Optional ByVal Codigo As String = "") As frmClientes
        Dim f As New frmClientes
        Responder(Of dlgBuscador)(Sub(b) Elegir(b, Codigo))
        f.Show()
        Return f
    End Function

    ''' <summary>In a finder (dlgBuscador and the like) the row Codigo is taken with Aceptar (the toolbar's button
    ''' Aceptar of a table's dialog, or a double click if ""), or Cancelar if Codigo is "".</summary>
    Private Shared Sub Elegir(ByVal f As Form, ByVal Codigo As String, Optional ByVal Aceptar As String = "btnAceptar")
        If Codigo = "" Then Pulsar(f, "btnCancelar") : Return
        Ctl(Of ListView)(f, "Tabla").Items.Cast(Of ListViewItem).First(Function(i) i.Text = Codigo).Selected = True
        If Aceptar = "" Then
            GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(Of ListView)(f, "Tabla"), {EventArgs.Empty})
        ElseIf Aceptar = "btnAceptar" Then
            Pulsar(f, Aceptar)
        Else
            Herramienta(f, Aceptar)
        End If
    End Sub

    ''' <summary>A button on a tab of the form, clicked after showing its tab as the user does.</summary>
    Private Shared Sub Boton(ByVal f As Control, ByVal Nombre As String)
        Dim c = Ctl(Of Control)(f, Nombre)
        Do While c IsNot Nothing
            If TypeOf c Is TabPage Then DirectCast(c.Parent, TabControl).SelectedTab = c
            c = c.Parent
        Loop
        Pulsar(f, Nombre)
    End Sub

    Private Function Filas(ByVal sql As String) As String()
        Return Consulta(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) CStr(If(IsDBNull(v), "", v)).Trim))).ToArray()
    End Function

    ''' <summary>A new customer with two contacts (one refused first for its empty name) and a bank account is saved
    ''' with them; a change that the database refuses saves nothing.</summary>
    <Fact>
    Public Sub ClienteNuevoConDosContactos()
        Ejecuta("DELETE FROM Clientes; DELETE FROM ContactosCliente")
        Using f = AbrirClientes()
            Herramienta(f, "btnNuevo")
            Escribir(f, "txtNIF", "12345678Z", "txtNombre", "FERRETERIA LOPEZ", "txtPoblacion", "HUESCA")
            Pestaña(f, "Contactos")
            Responder(Of dlgAñadirContacto)(Sub(d)
                                                Pulsar(d, "btnAceptar")
                                                Escribir(d, "txtNombre", "ANA RUIZ", "txtDpto", "COMPRAS")
                                                Pulsar(d, "btnAceptar")
                                            End Sub)
            Pulsar(f, "btnAñadirContacto")
            Responder(Of dlgAñadirContacto)(Sub(d)
                                                Escribir(d, "txtNombre", "LUIS PEREZ")
                                                Pulsar(d, "btnAceptar")
                                            End Sub)
            Pulsar(f, "btnAñadirContacto")
            Pestaña(f, "Datos Financieros")
            Responder(Of dlgCuentasBancarias)(Sub(d)
                                                  Escribir(d, "txtNombre", "CAJA", "txtIBAN", "ES91", "txtEntidad", "2100", "txtOficina", "0418", "txtDC", "45", "txtCuenta", "0200051332")
                                                  Pulsar(d, "btnAceptar")
                                              End Sub)
            Pulsar(f, "btnAñadirCuenta")
            Herramienta(f, "btnGuardar")
        End Using
        Assert.Contains("Debe introducir el nombre del contacto", Mensajes)
        Assert.Equal({"000001|FERRETERIA LOPEZ|12345678Z|HUESCA"}, Filas("SELECT NCliente, Nombre, NIF, Poblacion FROM Clientes"))
        Assert.Equal({"01|ANA RUIZ|COMPRAS", "02|LUIS PEREZ|"}, Filas("SELECT NContacto, Nombre, Cargo FROM ContactosCliente WHERE NCliente='000001' ORDER BY NContacto"))
        Assert.Equal({"01|CAJA|ES91|2100|0418|45|0200051332"}, Filas("SELECT NCuenta, Nombre, IBAN, Entidad, Oficina, DC, Cuenta FROM CuentasBancarias WHERE NCliente='000001'"))
        ' Modified with a third contact and the NIF of another customer, which the database refuses (it is unique
        ' there): nothing is saved, the contacts included, and the customer stays in editing.
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF) VALUES ('000002', 'BAR PEPE', '11111111H'); CREATE UNIQUE INDEX NIF ON Clientes (NIF)")
        Try
            Using f = AbrirClientes("000001")
                Herramienta(f, "btnModificar")
                Escribir(f, "txtNIF", "11111111H")
                Pestaña(f, "Contactos")
                Responder(Of dlgAñadirContacto)(Sub(d)
                                                    Escribir(d, "txtNombre", "EVA SANZ")
                                                    Pulsar(d, "btnAceptar")
                                                End Sub)
                Pulsar(f, "btnAñadirContacto")
                Herramienta(f, "btnGuardar")
                Assert.True(Ctl(Of ToolStrip)(f, "ToolStrip1").Items("btnGuardar").Enabled)
            End Using
        Finally
            Ejecuta("DROP INDEX Clientes.NIF; DELETE FROM Clientes WHERE NCliente='000002'")
        End Try
        Assert.Equal(1, Mensajes.RemoveAll(Function(m) m.StartsWith("Error al actualizar")))
        Assert.Equal({"000001|FERRETERIA LOPEZ|12345678Z|HUESCA"}, Filas("SELECT NCliente, Nombre, NIF, Poblacion FROM Clientes"))
        Assert.Equal({"01|ANA RUIZ|COMPRAS", "02|LUIS PEREZ|"}, Filas("SELECT NContacto, Nombre, Cargo FROM ContactosCliente WHERE NCliente='000001' ORDER BY NContacto"))
    End Sub

    ''' <summary>A new customer named with an apostrophe is saved with his contact and exception concept; a new one given the code of an
    ''' existing customer is refused, and the other's contacts stay.</summary>
    <Fact>
    Public Sub ClienteConApostrofoYOtroConSuCodigo()
        Ejecuta("DELETE FROM Clientes; DELETE FROM ContactosCliente; DELETE FROM ExcepcionesCliente")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre) VALUES ('000001', 'ANA RUIZ'); INSERT INTO ContactosCliente (NCliente, NContacto, Nombre) VALUES ('000001', '01', 'LUIS')")
        Using f = AbrirClientes()
            Herramienta(f, "btnNuevo")
            Escribir(f, "txtNombre", "PUB O'BRIEN", "txtDireccion", "C/ D'ALT 1")
            Pestaña(f, "Contactos")
            Responder(Of dlgAñadirContacto)(Sub(d)
                                                Escribir(d, "txtNombre", "SEAN O'BRIEN")
                                                Pulsar(d, "btnAceptar")
                                            End Sub)
            Pulsar(f, "btnAñadirContacto")
            Pestaña(f, "Excepciones")
            Responder(Of dlgExcepcionCliente)(Sub(d)
                                                  Escribir(d, "txtCantidad", "1", "txtConcepto", "PORTE D'OBRA", "txtPVP", "30")
                                                  Pulsar(d, "btnAceptar")
                                              End Sub)
            Pulsar(f, "btnAgregarConcepto")
            Herramienta(f, "btnGuardar")
            Herramienta(f, "btnNuevo")
            Escribir(f, "txtCodigo", "000001", "txtNombre", "OTRO")
            Herramienta(f, "btnGuardar")
        End Using
        Assert.Contains("Ya existe este código de cliente", Mensajes)
        Assert.Equal({"000001|ANA RUIZ|", "000002|PUB O'BRIEN|C/ D'ALT 1"}, Filas("SELECT NCliente, Nombre, Direccion FROM Clientes ORDER BY NCliente"))
        Assert.Equal({"000001|01|LUIS", "000002|01|SEAN O'BRIEN"}, Filas("SELECT NCliente, NContacto, Nombre FROM ContactosCliente ORDER BY NCliente"))
        Assert.Equal({"000002|PORTE D'OBRA"}, Filas("SELECT NCliente, Concepto FROM ExcepcionesCliente"))
    End Sub

    ''' <summary>Two family discounts (one refused first for its empty value) and an exception concept are
    ''' saved with the customer; they are saved in a discount group made in dlgGruposDescuentos with "Guardar en grupo",
    ''' removed, and brought back from the group with "Cargar grupo" (the buttons found by their texts).</summary>
    <Fact>
    Public Sub DescuentosExcepcionesYGrupoDelCliente()
        Ejecuta("DELETE FROM Clientes; DELETE FROM DescuentosClientes; DELETE FROM DescuentosClientesManoObra; DELETE FROM ExcepcionesCliente; DELETE FROM GruposDescuentos; DELETE FROM DetalleGrupoDescuento; DELETE FROM Familias")
        Ejecuta("INSERT INTO Familias (NFamilia, Nombre) VALUES ('01', 'TORNILLERIA'); INSERT INTO Familias (NFamilia, Nombre) VALUES ('02', 'PINTURA')")
        Using f = AbrirClientes()
            Herramienta(f, "btnNuevo")
            Escribir(f, "txtNombre", "TALLERES SUR")
            Pestaña(f, "Descuentos")
            For Each Familia In {"01", "02"}
                Responder(Of dlgDescuentoCliente)(Sub(d)
                                                      Ctl(Of RadioButton)(d, "opFamilia").Checked = True
                                                      Responder(Of dlgBuscador)(Sub(b) Elegir(b, Familia))
                                                      Pulsar(d, "btnBuscarFamilia")
                                                      Pulsar(d, "btnAceptar")
                                                      Escribir(d, "txtDescuento", If(Familia = "01", "10", "5,5"))
                                                      Pulsar(d, "btnAceptar")
                                                  End Sub)
                Pulsar(f, "btnAgregarDto")
            Next
            Pestaña(f, "Excepciones")
            Responder(Of dlgExcepcionCliente)(Sub(d)
                                                  ' A quantity of a lone minus sign is refused.
                                                  Escribir(d, "txtCantidad", "-", "txtConcepto", "DESPLAZAMIENTO", "txtPVP", "30")
                                                  Pulsar(d, "btnAceptar")
                                                  Escribir(d, "txtCantidad", "1", "txtConcepto", "DESPLAZAMIENTO", "txtPVP", "30")
                                                  Pulsar(d, "btnAceptar")
                                              End Sub)
            Pulsar(f, "btnAgregarConcepto")
            Pestaña(f, "Descuentos")
            Responder(Of dlgGruposDescuentos)(Sub(d)
                                                  Herramienta(d, "btnNuevo")
                                                  Escribir(d, "txtNombre", "TALLERES")
                                                  Herramienta(d, "btnGuardar")
                                                  Herramienta(d, "btnCerrar")
                                              End Sub)
            Pulsar(f, "btnGrupos")
            Ctl(Of ComboBox)(f, "cbGrupoDescuento").SelectedItem = "01 - TALLERES"
            Dim Grupo = Ctl(Of GroupBox)(f, "GroupBox7").Controls.Cast(Of Control)
            Pulsar(f, Grupo.First(Function(c) c.Text = "Guardar en grupo").Name)
            For Each Fila As ListViewItem In Ctl(Of ListView)(f, "TablaDescuentos").Items
                Fila.Selected = True
            Next
            Pulsar(f, "btnEliminarDto")
            Pulsar(f, Grupo.First(Function(c) c.Text = "Cargar grupo").Name)
            Herramienta(f, "btnGuardar")
        End Using
        Assert.Contains("Debe establecer un valor para el descuento", Mensajes)
        Assert.Contains("Debe introducir un valor numérico", Mensajes)
        Assert.Equal({"3|01|10|1", "3|02|5,5|1"}, Filas("SELECT Tipo, Codigo, Descuento, PVP FROM DescuentosClientes WHERE NCliente='000001' ORDER BY Codigo"))
        Assert.Equal({"1|DESPLAZAMIENTO|30"}, Filas("SELECT Cantidad, Concepto, PVP FROM ExcepcionesCliente WHERE NCliente='000001'"))
        Assert.Equal({"01|3|01|10", "01|3|02|5,5"}, Filas("SELECT NGrupo, Tipo, Codigo, Descuento FROM DetalleGrupoDescuento ORDER BY Codigo"))
        ' A labour discount read back with the customer is saved again as a discount, not as an increase.
        Ejecuta("INSERT INTO DescuentosClientesManoObra (NCliente, Codigo, PVP, Descuento) VALUES ('000001', '0001', '1', '10')")
        Using f = AbrirClientes("000001")
            Herramienta(f, "btnModificar")
            Herramienta(f, "btnGuardar")
        End Using
        Assert.Equal({"0001|10|"}, Filas("SELECT Codigo, Descuento, Aumento FROM DescuentosClientesManoObra WHERE NCliente='000001'"))
    End Sub

    ''' <summary>A monthly fee with a concept and a bono of ten hours are kept with the customer; one without
    ''' its billing period is refused.</summary>
    <Fact>
    Public Sub MantenimientosDelCliente()
        Ejecuta("DELETE FROM Clientes; DELETE FROM MantenimientosClientes; DELETE FROM ConceptosMantenimientos")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF) VALUES ('000007', 'COMUNIDAD SOL', '')")
        Using f = AbrirClientes("000007")
            Herramienta(f, "btnModificar")
            Pestaña(f, "Mantenimientos")
            Herramienta(f, "btnAñadirMantenimiento")
            Escribir(f, "txtNombreMant", "REVISION ASCENSOR")
            Herramienta(f, "btnGuardarDatos")
            Ctl(Of ComboBox)(f, "cbFacturacion").SelectedItem = "Mensual"
            Ctl(Of DataGridView)(f, "dgConceptos").Rows.Add("CUOTA MENSUAL", "1", "50")
            Herramienta(f, "btnGuardarDatos")
            Herramienta(f, "btnAñadirMantenimiento")
            Escribir(f, "txtNombreMant", "BONO 10 HORAS")
            Ctl(Of ComboBox)(f, "cbFacturacion").SelectedItem = "Bono"
            Escribir(f, "txtHoras", "10", "txtPrecioHora", "30")
            Herramienta(f, "btnGuardarDatos")
            Herramienta(f, "btnGuardar")
        End Using
        Assert.Contains("Debe indicar el tipo de facturación para poder guardar.", Mensajes)
        Assert.Equal({"1|REVISION ASCENSOR|1|True", "2|BONO 10 HORAS|4|False"}, Filas("SELECT NMantenimiento, Nombre, Facturacion, CuotaFija FROM MantenimientosClientes WHERE NCliente='000007' ORDER BY NMantenimiento"))
        Assert.Equal({"1|CUOTA MENSUAL|1|50"}, Filas("SELECT NMantenimiento, Concepto, Cantidad, Precio FROM ConceptosMantenimientos WHERE NCliente='000007'"))
        ' The first taken off, a new one gets the number after the highest (3), not the bono's.
        Using f = AbrirClientes("000007")
            Herramienta(f, "btnModificar")
            Pestaña(f, "Mantenimientos")
            Ctl(Of ListView)(f, "TablaMantenimientos").Items(0).Selected = True
            Herramienta(f, "btnEliminarMantenimiento")
            Herramienta(f, "btnAñadirMantenimiento")
            Escribir(f, "txtNombreMant", "LIMPIEZA")
            Ctl(Of ComboBox)(f, "cbFacturacion").SelectedItem = "Mensual"
            Herramienta(f, "btnGuardarDatos")
            Herramienta(f, "btnGuardar")
        End Using
        Assert.Equal({"2|BONO 10 HORAS", "3|LIMPIEZA"}, Filas("SELECT NMantenimiento, Nombre FROM MantenimientosClientes WHERE NCliente='000007' ORDER BY NMantenimiento"))
    End Sub

    ''' <summary>Two follow-up notes are saved; the first's attachment is mailed through the SMTP server of the
    ''' operator's account (a listener on 127.0.0.1), after a mail without recipient is refused.</summary>
    <Fact>
    Public Sub SeguimientoYCorreoDelCliente()
        Ejecuta("DELETE FROM Clientes; DELETE FROM SeguimientoClientes; DELETE FROM AdjuntosSeguimientoClientes; DELETE FROM CuentasCorreo")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF) VALUES ('000008', 'BAR PEPE', '')")
        Ejecuta("INSERT INTO CuentasCorreo (NOperario, Indice, Nombre, Servidor, Usuario, Password, Predefinido) VALUES ('0001', 0, 'taller@example.com', '127.0.0.1', '', '', '1')")
        Dim Correo As String = Nothing
        Using Smtp As New ServidorSmtp, f = AbrirClientes("000008")
            Pestaña(f, "Gest. Doc")
            For Each Asunto In {"VISITA", "PRESUPUESTO"}
                Herramienta(f, "btnNuevoRegistro")
                Escribir(f, "txtAsunto", Asunto, "rtbDoc", "Llamar el lunes")
                Herramienta(f, "btnGuardarRegistro")
            Next
            Ejecuta("INSERT INTO AdjuntosSeguimientoClientes (NCliente, IndiceSeguimiento, Indice, Nombre, Documento) VALUES ('000008', 1, 0, 'plano.txt', 0x504C414E4F)")
            Ctl(Of ListView)(f, "TablaSeguimiento").Items.Cast(Of ListViewItem).First(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(c) c.Text = "VISITA")).Selected = True
            Ctl(Of ListView)(f, "TablaAdjuntos").Items(0).Selected = True
            Responder(Of dlgCorreo)(Sub(d)
                                        Escribir(d, "txtAsunto", "Plano de la obra")
                                        Pulsar(d, "btnAceptar")
                                        Escribir(d, "txtPara", "pepe@example.com")
                                        Pulsar(d, "btnAceptar")
                                    End Sub)
            Pulsar(f, "btnEnviarCorreo")
            Correo = Smtp.Recibido
        End Using
        Assert.Contains("Debe introducir el destinatario del correo", Mensajes)
        Assert.Equal({"1|VISITA", "2|PRESUPUESTO"}, Filas("SELECT Indice, Asunto FROM SeguimientoClientes WHERE NCliente='000008' ORDER BY Indice"))
        Assert.Contains("RCPT TO:<pepe@example.com>", Correo)
        Assert.Contains("Subject: Plano de la obra", Correo)
        Assert.Contains("plano.txt", Correo)
    End Sub

    ''' <summary>A small SMTP server on 127.0.0.1:25 that takes one mail and keeps the whole conversation.</summary>
    Private Class ServidorSmtp
        Implements IDisposable
        Private ReadOnly Escucha As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 25)
        Private ReadOnly Texto As New Text.StringBuilder
        Private ReadOnly Hilo As Threading.Thread

        Public Sub New()
            Escucha.Start()
            Hilo = New Threading.Thread(AddressOf Atender) With {.IsBackground = True}
            Hilo.Start()
        End Sub

        Private Sub Atender()
            Using Cliente = Escucha.AcceptTcpClient(), Flujo = Cliente.GetStream(), Lector As New IO.StreamReader(Flujo), Escritor As New IO.StreamWriter(Flujo) With {.AutoFlush = True, .NewLine = vbCrLf}
                Escritor.WriteLine("220 prueba")
                Dim EnDatos As Boolean
                Do
                    Dim Linea = Lector.ReadLine()
                    If Linea Is Nothing Then Exit Do
                    SyncLock Texto : Texto.AppendLine(Linea) : End SyncLock
                    If EnDatos Then
                        If Linea = "." Then EnDatos = False : Escritor.WriteLine("250 ok")
                    ElseIf Linea.StartsWith("DATA") Then
                        EnDatos = True : Escritor.WriteLine("354 adelante")
                    ElseIf Linea.StartsWith("QUIT") Then
                        Escritor.WriteLine("221 adios") : Exit Do
                    Else
                        Escritor.WriteLine("250 ok")
                    End If
                Loop
            End Using
        End Sub

        Public ReadOnly Property Recibido As String
            Get
                Hilo.Join(10000)
                SyncLock Texto : Return Texto.ToString : End SyncLock
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            Escucha.Stop()
        End Sub
    End Class

    ''' <summary>With the TPV synchronization on in the registry, the customer is copied to the point of sale's
    ''' database (its Clientes table), by the last five digits of its code, after the user confirms.</summary>
    <Fact>
    Public Sub ClienteEnviadoAlTPV()
        Ejecuta("DELETE FROM Clientes")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF, Poblacion) VALUES ('000009', 'CAFE CENTRAL', 'B12345674', 'JACA')")
        Ejecuta("IF NOT EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = 'MaestrosTPV') CREATE DATABASE MaestrosTPV", "master")
        Ejecuta("IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Clientes') CREATE TABLE Clientes (NCliente nvarchar(50), Nombre nvarchar(255), Codigo nvarchar(50), Direccion nvarchar(255), CPostal nvarchar(50), CIF nvarchar(50), Poblacion nvarchar(255), Provincia nvarchar(255), Pais nvarchar(255), Telefono nvarchar(50), Fax nvarchar(50), EMail nvarchar(255), Web nvarchar(255), DireccionE nvarchar(255), PoblacionE nvarchar(255), ProvinciaE nvarchar(255), PaisE nvarchar(255), FPago int, CPago nvarchar(50), Entidad nvarchar(50), Oficina nvarchar(50), DC nvarchar(50), Cuenta nvarchar(50), ObsCliente nvarchar(255), Descuento float)", "MaestrosTPV")
        Ejecuta("DELETE FROM Clientes", "MaestrosTPV")
        SincronizarTPV("MaestrosTPV")
        Try
            Using f = AbrirClientes("000009")
                Assert.True(CType(ArticulosTests.Campo(f, "btnEnviarTPV"), ToolStripItem).Available)
                Contestar(DialogResult.Yes)
                Herramienta(f, "btnEnviarTPV")
            End Using
        Finally
            SincronizarTPV(Nothing)
        End Try
        Assert.Contains("Importación finalizada correctamente", Mensajes)
        Using Tpv As New SqlClient.SqlDataAdapter("SELECT NCliente, Nombre, CIF, Poblacion FROM Clientes", Servidor & "initial catalog=MaestrosTPV;")
            Dim Tabla As New DataTable
            Tpv.Fill(Tabla)
            Assert.Equal("00009|CAFE CENTRAL|B12345674|JACA", String.Join("|", Tabla.Rows(0).ItemArray))
        End Using
    End Sub

    ''' <summary>The customer list, filtered by town in dlgFiltroClientes, in the report preview.</summary>
    <Fact>
    Public Sub ListadoDeClientesFiltrado()
        Ejecuta("DELETE FROM Clientes")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF, Poblacion) VALUES ('000001', 'FERRETERIA LOPEZ', '', 'HUESCA')")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF, Poblacion) VALUES ('000002', 'BAR PEPE', '', 'JACA')")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF, Poblacion) VALUES ('000003', 'TALLERES SUR', '', 'HUESCA')")
        Dim Vista As String = Nothing
        Using f = AbrirClientes()
            Responder(Of dlgFiltroClientes)(Sub(d)
                                                Ctl(Of CheckBox)(d, "chPoblacion").Checked = True
                                                Escribir(d, "txtPoblacion", "HUESCA")
                                                Pulsar(d, "btnAceptar")
                                            End Sub)
            Responder(Of frmImprimir)(Sub(v)
                                          Vista = Ctl(Of Control)(v, "Impresora").Text
                                          v.Close()
                                      End Sub)
            Herramienta(f, "btnImprimir")
        End Using
        Assert.Contains("FERRETERIA LOPEZ", Vista)
        Assert.Contains("TALLERES SUR", Vista)
        Assert.DoesNotContain("BAR PEPE", Vista)
    End Sub

    ''' <summary>The customer's repairs are listed in their tab, each column from the field its Tag names, and
    ''' Ver opens the one chosen in the main window.</summary>
    <Fact>
    Public Sub HistorialDeReparacionesDelCliente()
        Ejecuta("DELETE FROM Clientes; DELETE FROM Reparaciones; DELETE FROM Proveedores")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF) VALUES ('000010', 'OBRAS NORTE', '')")
        Ejecuta("INSERT INTO Proveedores (NProveedor, Nombre) VALUES ('000003', 'SAT LEVANTE')")
        Ejecuta("INSERT INTO Reparaciones (NReparacion, NCliente, FechaInicio, Estado, Validado, NProveedorST) VALUES ('R0001', '000010', '" & Format(Today, "dd/MM/yyyy") & "', 'PENDIENTE', 0, '000003')")
        Ejecuta("INSERT INTO Reparaciones (NReparacion, NCliente, FechaInicio, Estado, Validado, NFactura) VALUES ('R0002', '000010', '" & Format(Today, "dd/MM/yyyy") & "', 'REPARADO', 1, 'F0009')")
        GenerarDatasetEstadoControles()
        Using Ventana As New frmPrincipal, f = AbrirClientes("000010")
            ModuloComun.Principal = Ventana
            Pestaña(f, "Reparaciones")
            Dim Lista = Ctl(Of ListView)(f, "TablaRep")
            Assert.Equal({"No|R0001|SAT LEVANTE|", "Si|R0002||F0009"}, Lista.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", {i.Text, i.SubItems(1).Text, i.SubItems(4).Text, i.SubItems(5).Text})).ToArray())
            Lista.Items(1).Selected = True
            Pulsar(f, "Button9")
            Assert.Equal("Reparación R0002", Ventana.MdiChildren.Single.Text)
        End Using
    End Sub

    ''' <summary>The customers read from the sheet (the Jet OLE DB provider that reads it is not to be had here,
    ''' so the rows stand in the source list as the loader leaves them) are transferred with their contact; a code
    ''' already there is kept.</summary>
    <Fact>
    Public Sub ImportacionDeClientes()
        Ejecuta("DELETE FROM Clientes; DELETE FROM ContactosCliente")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF) VALUES ('000002', 'YA ESTABA', '')")
        Using f = AbrirClientes(), d As New dlgImportacionClientes With {.tipo = 0}
            Responder(Of dlgImportacionClientes)(Sub(i)
                                                     Dim Origen = Ctl(Of ListView)(i, "TablaOrigen")
                                                     For Each Fila In {"000001|PINTURAS ROJO|B12345674|C/ MAYOR 1|Barbastro|Huesca/Uesca|22300|974000000||||JUAN||", "000002|OTRO NOMBRE||||||||||||"}
                                                         Origen.Items.Add(New ListViewItem(Fila.Split("|"c)))
                                                     Next
                                                     Ctl(Of CheckBox)(i, "chTodos").Checked = True
                                                     Ctl(Of CheckBox)(i, "chEliminar").Checked = False
                                                     Contestar(DialogResult.Yes)
                                                     Pulsar(i, "btnTraspasar")
                                                     i.Close()
                                                 End Sub)
            Herramienta(f, "btnImportar")
        End Using
        Assert.Contains("Importación realizada correctamente", Mensajes)
        Assert.Equal({"000001|PINTURAS ROJO|BARBASTRO|HUESCA|ESPAÑA", "000002|YA ESTABA|||"}, Filas("SELECT NCliente, Nombre, Poblacion, Provincia, Pais FROM Clientes ORDER BY NCliente"))
        Assert.Equal({"000001|01|JUAN"}, Filas("SELECT NCliente, NContacto, Nombre FROM ContactosCliente"))
    End Sub

    ''' <summary>A new supplier with a payment method made in dlgFpago (one without its days refused first),
    ''' a bank made in dlgEntidadesBancarias, an expense type made in dlgTiposGastos and two contacts.</summary>
    <Fact>
    Public Sub ProveedorNuevoConFormaDePagoBancoYGasto()
        Ejecuta("DELETE FROM Proveedores; DELETE FROM ContactosProveedor; DELETE FROM FormasPago; DELETE FROM Entidades; DELETE FROM TiposGastos")
        Using f As New frmProveedores
            Responder(Of dlgBuscador)(Sub(b) Elegir(b, ""))
            f.Show()
            Herramienta(f, "btnNuevo")
            Escribir(f, "txtNombre", "HIERROS DEL NORTE", "txtNIF", "B12345674")
            Ctl(Of ComboBox)(f, "cbFormaPago").SelectedIndex = 1
            Responder(Of dlgFpago)(Sub(d)
                                       Herramienta(d, "btnNuevo")
                                       Escribir(d, "txtDescripcion", "30 DIAS")
                                       Ctl(Of ComboBox)(d, "cbTipo").SelectedIndex = 2
                                       Ctl(Of ComboBox)(d, "cbClase").SelectedIndex = 4
                                       Herramienta(d, "btnGuardar")
                                       Escribir(d, "txtDias", "30")
                                       Herramienta(d, "btnGuardar")
                                       Elegir(d, "01", "btnValidar")
                                   End Sub)
            Boton(f, "btnFPago")
            Responder(Of dlgEntidadesBancarias)(Sub(d)
                                                    Herramienta(d, "btnNuevo")
                                                    Escribir(d, "txtNombre", "CAJA RURAL", "txtEntidad", "3191", "txtOficina", "0001", "txtDC", "12", "txtCuenta", "1234567890")
                                                    Herramienta(d, "btnGuardar")
                                                    Elegir(d, "01", "btnValidar")
                                                End Sub)
            Boton(f, "btnCuentas")
            Responder(Of dlgTiposGastos)(Sub(d)
                                             Herramienta(d, "btnNuevo")
                                             Escribir(d, "txtNombre", "MATERIALES", "txtSubcuenta", "60000000")
                                             Herramienta(d, "btnGuardar")
                                             Elegir(d, "01", "btnValidar")
                                         End Sub)
            Boton(f, "btnTiposGastos")
            For Each Contacto In {"ROSA", "PEDRO"}
                Responder(Of dlgAñadirContacto)(Sub(d)
                                                    Escribir(d, "txtNombre", Contacto)
                                                    Pulsar(d, "btnAceptar")
                                                End Sub)
                Boton(f, "btnAñadirContacto")
            Next
            Herramienta(f, "btnGuardar")
            ' Another new supplier typed with the same code is refused and leaves the first one's contacts.
            Herramienta(f, "btnNuevo")
            Escribir(f, "txtCodigo", "000001", "txtNombre", "HIERROS DEL SUR")
            Herramienta(f, "btnGuardar")
        End Using
        Assert.Contains("Ya existe este código de proveedor", Mensajes)
        Assert.Contains("Debe introducir los días de los vencimientos separados por comas", Mensajes)
        Assert.Equal({"01|30 DIAS|2|30|4"}, Filas("SELECT CPago, Descripcion, Tipo, Dias, Clase FROM FormasPago"))
        Assert.Equal({"000001|HIERROS DEL NORTE|B12345674|1|01|01|01"}, Filas("SELECT NProveedor, Nombre, CIF, FPago, CPago, CuentaBancaria, NGasto FROM Proveedores"))
        Assert.Equal({"01|ROSA", "02|PEDRO"}, Filas("SELECT NContacto, Nombre FROM ContactosProveedor WHERE NProveedor='000001' ORDER BY NContacto"))
    End Sub

    ''' <summary>Two contacts of a supplier made in dlgContactosProveedor as a document opens it (one refused first
    ''' for its empty name); the second is taken back.</summary>
    <Fact>
    Public Sub ContactosDelProveedorDesdeUnDocumento()
        Ejecuta("DELETE FROM ContactosProveedor")
        Using d As New dlgContactosProveedor With {.NProveedor = "000005"}
            d.Show()
            For Each Nombre In {"", "MARTA", "JORGE"}
                If Nombre <> "MARTA" Then Herramienta(d, "btnNuevo")
                Escribir(d, "txtNombre", Nombre, "txtEmail", Nombre.ToLower & "@example.com")
                Herramienta(d, "btnGuardar")
            Next
            Elegir(d, "02", "btnValidar")
            Assert.True(d.Ok)
            Assert.Equal("JORGE", d.Nombre)
        End Using
        Assert.Contains("Debe introducir el nombre del contacto", Mensajes)
        Assert.Equal({"01|MARTA|marta@example.com", "02|JORGE|jorge@example.com"}, Filas("SELECT NContacto, Nombre, EMail FROM ContactosProveedor WHERE NProveedor='000005' ORDER BY NContacto"))
    End Sub

    ''' <summary>A contact whose code another one took meanwhile stays on screen with the next code and is saved
    ''' with it.</summary>
    <Fact>
    Public Sub ContactoDelProveedorConSuCodigoYaTomado()
        Ejecuta("DELETE FROM ContactosProveedor")
        Using d As New dlgContactosProveedor With {.NProveedor = "000005"}
            d.Show()
            Herramienta(d, "btnNuevo")
            Ejecuta("INSERT INTO ContactosProveedor (NProveedor, NContacto, Nombre) VALUES ('000005', '01', 'ANA')")
            Escribir(d, "txtNombre", "LUIS")
            Herramienta(d, "btnGuardar")
            Herramienta(d, "btnGuardar")
        End Using
        Assert.Equal({"01|ANA", "02|LUIS"}, Filas("SELECT NContacto, Nombre FROM ContactosProveedor WHERE NProveedor='000005' ORDER BY NContacto"))
    End Sub

    ''' <summary>A new operator (refused first without its sales name), with two holidays (one by hours refused
    ''' first without them), a sick leave and a mail account, is saved with them in its group; then the list is printed.</summary>
    <Fact>
    Public Sub OperarioNuevoConFestivosBajaYCuentaDeCorreo()
        Ejecuta("DELETE FROM Operarios; DELETE FROM DetalleFestivosOperario; DELETE FROM DetalleBajasOperario; DELETE FROM CuentasCorreo; DELETE FROM GruposOperarios; DELETE FROM TiposAusencias")
        Ejecuta("INSERT INTO GruposOperarios (Codigo, Nombre) VALUES ('01', 'OFICIALES'); INSERT INTO TiposAusencias (Codigo, Nombre) VALUES ('01', 'ENFERMEDAD')")
        Dim Vista As String = Nothing
        Using f As New frmOperarios
            f.Show()
            Herramienta(f, "btnNuevo")
            Escribir(f, "txtCodigo", "0007", "txtNombre", "LUIS GIL", "txtNIF", "12345678Z")
            Responder(Of dlgIntervaloFestivos)(Sub(d) Pulsar(d, "btnAceptar"))
            Boton(f, "btnAgregarLinea")
            Responder(Of dlgIntervaloFestivos)(Sub(d)
                                                   Ctl(Of RadioButton)(d, "opHoras").Checked = True
                                                   Pulsar(d, "btnAceptar")
                                                   Escribir(d, "txtHoras", "4")
                                                   Pulsar(d, "btnAceptar")
                                               End Sub)
            Boton(f, "btnAgregarLinea")
            Responder(Of dlgIntervaloEnfermedad)(Sub(d) Pulsar(d, "btnAceptar"))
            Boton(f, "btnAñadirEnfermedad")
            Responder(Of dlgAñadirCuentaCorreo)(Sub(d)
                                                    Escribir(d, "txtNombre", "luis@example.com", "txtServidor", "127.0.0.1")
                                                    Ctl(Of CheckBox)(d, "chPredefinido").Checked = True
                                                    Pulsar(d, "btnAceptar")
                                                End Sub)
            Boton(f, "btnAñadirCuenta")
            Herramienta(f, "btnGuardar")
            Escribir(f, "txtNombreVenta", "OFICIAL LUIS")
            Herramienta(f, "btnGuardar")
            Responder(Of frmImprimir)(Sub(v)
                                          Vista = Ctl(Of Control)(v, "Impresora").Text
                                          v.Close()
                                      End Sub)
            Herramienta(f, "btnImprimir")
        End Using
        Assert.Contains("Debe introducir un nombre de venta para el operario", Mensajes)
        Assert.Contains("Debe especificar la cantidad de horas", Mensajes)
        Assert.Equal({"0007|LUIS GIL|OFICIAL LUIS|01"}, Filas("SELECT NOperario, Nombre, NombreVenta, NGrupo FROM Operarios"))
        Assert.Equal(2, Consulta("SELECT * FROM DetalleFestivosOperario WHERE NOperario='0007'").Rows.Count)
        Assert.Equal({"01"}, Filas("SELECT NAusencia FROM DetalleBajasOperario WHERE NOperario='0007'"))
        Assert.Equal({"luis@example.com|127.0.0.1|1"}, Filas("SELECT Nombre, Servidor, Predefinido FROM CuentasCorreo WHERE NOperario='0007'"))
        Assert.Contains("LUIS GIL", Vista)
    End Sub

    ''' <summary>A new operator given the code of an existing one is refused, and the other's holidays and monthly
    ''' hours stay.</summary>
    <Fact>
    Public Sub OperarioNuevoConElCodigoDeOtro()
        Ejecuta("DELETE FROM Operarios; DELETE FROM DetalleFestivosOperario; DELETE FROM HorasXMes; DELETE FROM GruposOperarios")
        Ejecuta("INSERT INTO GruposOperarios (Codigo, Nombre) VALUES ('01', 'OFICIALES'); INSERT INTO Operarios (NOperario, Nombre, NombreVenta, NGrupo) VALUES ('0007', 'LUIS GIL', 'OFICIAL LUIS', '01')")
        Ejecuta("INSERT INTO DetalleFestivosOperario (NOperario, Desde, Hasta) VALUES ('0007', '" & Today.ToString("yyyyMMdd") & "', '" & Today.ToString("yyyyMMdd") & "'); INSERT INTO HorasXMes (NOperario, Mes, Horas) VALUES ('0007', 1, 160)")
        Using f As New frmOperarios
            f.Show()
            Herramienta(f, "btnNuevo")
            Escribir(f, "txtCodigo", "0007", "txtNombre", "ANA RUIZ", "txtNombreVenta", "OFICIAL ANA", "txtNIF", "12345678Z")
            Herramienta(f, "btnGuardar")
        End Using
        Assert.Contains("Ya existe este código de operario", Mensajes)
        Assert.Equal(1.0, Valor("SELECT COUNT(*) FROM DetalleFestivosOperario WHERE NOperario='0007'"))
        Assert.Equal(1.0, Valor("SELECT COUNT(*) FROM HorasXMes WHERE NOperario='0007'"))
    End Sub

    ''' <summary>Two operator groups with their hour bands (one without name refused first); the second is taken
    ''' for the operator, and the choice of hours by delivery note is kept on closing.</summary>
    <Fact>
    Public Sub GruposDeOperarios()
        Ejecuta("DELETE FROM GruposOperarios; DELETE FROM ConfiguracionHoras")
        Using f As New frmOperarios
            f.Show()
            Herramienta(f, "btnNuevo")
            Responder(Of dlgGruposOperarios)(Sub(d)
                                                 For Each Nombre In {"OFICIALES", "", "PEONES"}
                                                     If Nombre <> "PEONES" Then Herramienta(d, "btnNuevo")
                                                     Escribir(d, "txtNombre", Nombre)
                                                     Ctl(Of CheckBox)(d, "chLab1").Checked = True
                                                     Escribir(d, "txtLabDe1", "8", "txtLabHasta1", "18", "txtLabPrecio1", "25")
                                                     Herramienta(d, "btnGuardar")
                                                 Next
                                                 Elegir(d, "02", "btnValidar")
                                             End Sub)
            Boton(f, "btnGrupos")
            Assert.Equal("PEONES", Ctl(Of ComboBox)(f, "cbGrupo").Text)
            Responder(Of dlgGruposOperarios)(Sub(d)
                                                 Ctl(Of RadioButton)(d, "chHorasAlbaranes").Checked = True
                                                 Herramienta(d, "btnCerrar")
                                             End Sub)
            Boton(f, "btnGrupos")
        End Using
        Assert.Contains("Debe introducir el nombre del grupo", Mensajes)
        Assert.Equal({"01|OFICIALES|True|25", "02|PEONES|True|25"}, Filas("SELECT Codigo, Nombre, Lab1, LabPrecio1 FROM GruposOperarios ORDER BY Codigo"))
        Assert.Equal({"True"}, Filas("SELECT HorasAlbaranes FROM ConfiguracionHoras"))
    End Sub

    ''' <summary>In the demo edition: the system users are listed and one is taken for the operator, but none is
    ''' made: the demo refuses it.</summary>
    <Fact>
    Public Sub UsuariosDelSistemaEnLaDemo()
        Using f As New frmOperarios
            f.Show()
            Herramienta(f, "btnNuevo")
            Responder(Of dlgUsuariosSistema)(Sub(d)
                                                 Herramienta(d, "btnNuevo")
                                                 Elegir(d, "1", "")
                                             End Sub)
            Boton(f, "btnBuscarUsuarios")
            Assert.Equal("ADMINISTRADOR - 1", Ctl(Of ComboBox)(f, "cbUsuarios").Text)
        End Using
        Assert.Contains("No se pueden editar los usuarios en la version demostrativa.", Mensajes)
        Assert.Equal({"1|demo"}, Filas("SELECT NOperario, Usuario FROM UsuariosSistema"))
    End Sub

    ''' <summary>In the demo edition: the permission groups and the application's permissions are shown, and
    ''' changing a group is refused.</summary>
    <Fact>
    Public Sub GruposDePermisosEnLaDemo()
        ' The dialog is Friend: made by its name, as the menu makes it.
        Using d = DirectCast(Activator.CreateInstance(GetType(frmPrincipal).Assembly.GetType("GestServicios.dlgOperariosPermisos")), Form)
            d.Show()
            Dim Grupos = Ctl(Of ListView)(d, "ListaGrupos")
            Assert.Equal("ADMINISTRADORES", Grupos.Items(0).SubItems(1).Text)
            Assert.Contains("CLIENTES", Ctl(Of ListView)(d, "Lista").Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Grupos.Items(0).Selected = True
            Herramienta(d, "btnModificar")
        End Using
        Assert.Contains("No se pueden editar los permisos en la version demostrativa.", Mensajes)
        Assert.Equal({"001|ADMINISTRADORES"}, Filas("SELECT NGrupoPermisos, Nombre FROM GruposPermisos"))
    End Sub

    ''' <summary>Two absence types; a nameless one is refused.</summary>
    <Fact>
    Public Sub TiposDeAusencia()
        Ejecuta("DELETE FROM TiposAusencias")
        Using d As New dlgTiposAusencias
            d.Show()
            For Each Nombre In {"VACACIONES", "", "BAJA MEDICA"}
                If Nombre <> "BAJA MEDICA" Then Herramienta(d, "btnNuevo")
                Escribir(d, "txtNombre", Nombre)
                Herramienta(d, "btnGuardar")
            Next
        End Using
        Assert.Contains("Debe introducir el nombre del tipo de ausencia", Mensajes)
        Assert.Equal({"01|VACACIONES", "02|BAJA MEDICA"}, Filas("SELECT Codigo, Nombre FROM TiposAusencias ORDER BY Codigo"))
    End Sub

    ''' <summary>Two VAT types with their surcharge, the second predefined; one without a value is refused.</summary>
    <Fact>
    Public Sub TiposDeIVA()
        Ejecuta("DELETE FROM TiposIVA")
        Using d As New dlgTiposIVA
            d.Show()
            Herramienta(d, "btnNuevo")
            Escribir(d, "txtNombre", "GENERAL", "txtValor", "21", "txtValorRecargo", "5,2")
            Herramienta(d, "btnGuardar")
            Herramienta(d, "btnNuevo")
            Escribir(d, "txtNombre", "REDUCIDO")
            Herramienta(d, "btnGuardar")
            Escribir(d, "txtValor", "10", "txtValorRecargo", "1,4")
            Ctl(Of CheckBox)(d, "chPredefinido").Checked = True
            Herramienta(d, "btnGuardar")
        End Using
        Assert.Contains("Debe introducir el valor del tipo de IVA", Mensajes)
        Assert.Equal({"01|GENERAL|21|5,2|False", "02|REDUCIDO|10|1,4|True"}, Filas("SELECT NIVA, Nombre, Valor, ValorRecargo, Predefinido FROM TiposIVA ORDER BY NIVA"))
    End Sub

    ''' <summary>Two withholding types; a code of one digit is refused.</summary>
    <Fact>
    Public Sub TiposDeRetencion()
        Ejecuta("DELETE FROM TiposRetencion")
        Using d As New dlgTiposRetencion
            d.Show()
            Herramienta(d, "btnNuevo")
            Escribir(d, "txtNombre", "PROFESIONALES", "txtValor", "15")
            Herramienta(d, "btnGuardar")
            Herramienta(d, "btnNuevo")
            Escribir(d, "txtCodigo", "2", "txtNombre", "ALQUILERES", "txtValor", "19")
            Herramienta(d, "btnGuardar")
            Escribir(d, "txtCodigo", "02")
            Herramienta(d, "btnGuardar")
        End Using
        Assert.Contains("El formato de código introducido no es correcto", Mensajes)
        Assert.Equal({"01|PROFESIONALES|15", "02|ALQUILERES|19"}, Filas("SELECT NRetencion, Nombre, Valor FROM TiposRetencion ORDER BY NRetencion"))
    End Sub

    ''' <summary>Two series in each of the three series tables; a series already there is refused.</summary>
    <Fact>
    Public Sub SeriesDeDocumentos()
        Ejecuta("DELETE FROM SeriesAlbaranes; DELETE FROM SeriesAlbaranesEntrada; DELETE FROM SeriesReparaciones")
        For Each d As Form In {New dlgSeriesAlbaranes, New dlgSeriesAlbaranesEntrada, New dlgSeriesReparaciones}
            Using d
                d.Show()
                For Each Serie In {"A", "B", "B"}
                    Ctl(Of ComboBox)(d, "cmbSerie").SelectedItem = Serie
                    Pulsar(d, "btnAñadir")
                Next
            End Using
        Next
        Assert.Equal(3, Mensajes.Where(Function(m) m.Contains("el número B, ya existe")).Count)
        For Each Tabla In {"SeriesAlbaranes", "SeriesAlbaranesEntrada", "SeriesReparaciones"}
            Assert.Equal({"A", "B"}, Filas("SELECT Serie FROM " & Tabla & " ORDER BY Serie"))
        Next
    End Sub

    ''' <summary>The customer's rules: the risk button counts the due dates not yet collected, the delivery notes not yet
    ''' invoiced and the orders not yet delivered against the maximum risk only when its control is on, and the demo edition keeps to four customers.</summary>
    <Fact>
    Public Sub RiesgoMaximoYLimiteDeLaDemo()
        Ejecuta("DELETE FROM Clientes; DELETE FROM Albaranes; DELETE FROM Pedidos; DELETE FROM Facturas")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF, RiesgoMaximo, ControlarRiesgo) VALUES ('000001', 'CON CONTROL', '', 100, 1)")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF, RiesgoMaximo, ControlarRiesgo) VALUES ('000002', 'SIN CONTROL', '', 100, 0)")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF) VALUES ('000003', 'TERCERO', ''); INSERT INTO Clientes (NCliente, Nombre, NIF) VALUES ('000004', 'CUARTO', '')")
        Ejecuta("INSERT INTO Albaranes (NAlbaran, NCliente, Total) VALUES ('A0001', '000001', 150); INSERT INTO Albaranes (NAlbaran, NCliente, Total) VALUES ('A0002', '000002', 150)")
        ' Another customer's invoice, and an order not yet on a delivery note: the note and the order count.
        Ejecuta("DELETE FROM DetalleAlbaran; INSERT INTO Facturas (NFactura, NCliente, Total) VALUES ('F0001', '000003', 10); INSERT INTO Pedidos (NPedido, NCliente, Total) VALUES ('P0001', '000001', 20)")
        ' His invoice's due dates: only the one not yet collected counts.
        Ejecuta("DELETE FROM VencimientosFacturas; INSERT INTO Facturas (NFactura, NCliente, Total) VALUES ('F0002', '000001', 70); INSERT INTO VencimientosFacturas (NFactura, Numero, Total, Cobrado) VALUES ('F0002', 0, 40, 1), ('F0002', 1, 30, 0)")
        For Each Cliente In {"000001", "000002"}
            Using f = AbrirClientes(Cliente)
                Herramienta(f, "ToolStripButton1")
            End Using
        Next
        Using f = AbrirClientes()
            Herramienta(f, "btnNuevo")
            Assert.Equal("", Ctl(Of TextBox)(f, "txtCodigo").Text)
        End Using
        Assert.Equal({"El cliente supera su riesgo máximo, la deuda actual es de 200 €", "El cliente no supera su riesgo máximo.", "En la versión demo no es posible guardar mas de cuatro clientes."}, Mensajes)
    End Sub

    ''' <summary>The NIF, NIE and CIF check that the customer and supplier forms run when the document is left.</summary>
    <Fact>
    Public Sub ComprobarDocumentoNIFNIEyCIF()
        For Each Valido In {"12345678Z", "12.345.678-z", "X1234567L", "B12345674", "Q1234567D", ""}
            Assert.True(ComprobarDocumento(Valido), Valido)
        Next
        For Each Erroneo In {"12345678A", "X1234567A", "B12345670", "1234", "ZZZ"}
            Assert.False(ComprobarDocumento(Erroneo), Erroneo)
        Next
    End Sub

End Class
