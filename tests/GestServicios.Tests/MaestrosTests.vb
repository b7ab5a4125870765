Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GestServicios

''' <summary>Master data (jobs 24-41): customers, suppliers, operators, users and the tax, absence and series tables,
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

    ''' <summary>In a finder (dlgBuscador and the like) the row Codigo is taken with Aceptar, or Cancelar if "".</summary>
    Private Shared Sub Elegir(ByVal f As Form, ByVal Codigo As String)
        If Codigo = "" Then Pulsar(f, "btnCancelar") : Return
        Ctl(Of ListView)(f, "Tabla").Items.Cast(Of ListViewItem).First(Function(i) i.Text = Codigo).Selected = True
        Pulsar(f, "btnAceptar")
    End Sub

    Private Function Filas(ByVal sql As String) As String()
        Return Consulta(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) CStr(If(IsDBNull(v), "", v)).Trim))).ToArray()
    End Function

    ''' <summary>Job 24: a new customer with two contacts (one refused first for its empty name) and a bank account is saved
    ''' with them.</summary>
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
    End Sub

    ''' <summary>Job 25: two family discounts (one refused first for its empty value) and an exception concept are
    ''' saved with the customer; a discount group made in dlgGruposDescuentos is loaded with the customer's discounts.</summary>
    <Fact>
    Public Sub DescuentosExcepcionesYGrupoDelCliente()
        Ejecuta("DELETE FROM Clientes; DELETE FROM DescuentosClientes; DELETE FROM ExcepcionesCliente; DELETE FROM GruposDescuentos; DELETE FROM DetalleGrupoDescuento; DELETE FROM Familias")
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
            Pulsar(f, "btnCargarGrupo")
            Herramienta(f, "btnGuardar")
        End Using
        Assert.Contains("Debe establecer un valor para el descuento", Mensajes)
        Assert.Equal({"3|01|10|1", "3|02|5,5|1"}, Filas("SELECT Tipo, Codigo, Descuento, PVP FROM DescuentosClientes WHERE NCliente='000001' ORDER BY Codigo"))
        Assert.Equal({"1|DESPLAZAMIENTO|30"}, Filas("SELECT Cantidad, Concepto, PVP FROM ExcepcionesCliente WHERE NCliente='000001'"))
        Assert.Equal({"01|3|01|10", "01|3|02|5,5"}, Filas("SELECT NGrupo, Tipo, Codigo, Descuento FROM DetalleGrupoDescuento ORDER BY Codigo"))
    End Sub

    ''' <summary>Job 26: a monthly fee with a concept and a bono of ten hours are kept with the customer; one without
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
    End Sub

    ''' <summary>Job 27: two follow-up notes are saved; the first's attachment is mailed through the SMTP server of the
    ''' operator's account (a listener on 127.0.0.1), after a mail without recipient is refused.</summary>
    <Fact>
    Public Sub SeguimientoYCorreoDelCliente()
        Ejecuta("DELETE FROM Clientes; DELETE FROM SeguimientoClientes; DELETE FROM AdjuntosSeguimientoClientes; DELETE FROM CuentasCorreo")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF) VALUES ('000008', 'BAR PEPE', '')")
        Ejecuta("INSERT INTO CuentasCorreo (NOperario, Indice, Nombre, Servidor, Usuario, Password, Predefinido) VALUES ('1', 0, 'taller@example.com', '127.0.0.1', '', '', '1')")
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

    ''' <summary>Job 30: the customer is copied to the point of sale's database (its Clientes table), by the last five
    ''' digits of its code, after the user confirms.</summary>
    <Fact>
    Public Sub ClienteEnviadoAlTPV()
        Ejecuta("DELETE FROM Clientes")
        Ejecuta("INSERT INTO Clientes (NCliente, Nombre, NIF, Poblacion) VALUES ('000009', 'CAFE CENTRAL', 'B12345674', 'JACA')")
        Ejecuta("IF NOT EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = 'MaestrosTPV') CREATE DATABASE MaestrosTPV", "master")
        Ejecuta("IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Clientes') CREATE TABLE Clientes (NCliente nvarchar(50), Nombre nvarchar(255), Codigo nvarchar(50), Direccion nvarchar(255), CPostal nvarchar(50), CIF nvarchar(50), Poblacion nvarchar(255), Provincia nvarchar(255), Pais nvarchar(255), Telefono nvarchar(50), Fax nvarchar(50), EMail nvarchar(255), Web nvarchar(255), DireccionE nvarchar(255), PoblacionE nvarchar(255), ProvinciaE nvarchar(255), PaisE nvarchar(255), FPago int, CPago nvarchar(50), Entidad nvarchar(50), Oficina nvarchar(50), DC nvarchar(50), Cuenta nvarchar(50), ObsCliente nvarchar(255), Descuento float)", "MaestrosTPV")
        Ejecuta("DELETE FROM Clientes", "MaestrosTPV")
        ModuloComun.sincroTPV = True
        ModuloComun.ConexionTPV = New SqlClient.SqlConnection(Servidor & "initial catalog=MaestrosTPV;")
        Using f = AbrirClientes("000009")
            Contestar(DialogResult.Yes)
            Herramienta(f, "btnEnviarTPV")
        End Using
        ModuloComun.sincroTPV = False
        Assert.Contains("Importación finalizada correctamente", Mensajes)
        Using Tpv As New SqlClient.SqlDataAdapter("SELECT NCliente, Nombre, CIF, Poblacion FROM Clientes", Servidor & "initial catalog=MaestrosTPV;")
            Dim Tabla As New DataTable
            Tpv.Fill(Tabla)
            Assert.Equal("00009|CAFE CENTRAL|B12345674|JACA", String.Join("|", Tabla.Rows(0).ItemArray))
        End Using
    End Sub

    ''' <summary>Job 31: the customer list, filtered by town in dlgFiltroClientes, in the report preview.</summary>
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

    ''' <summary>Job 38: two absence types; a nameless one is refused.</summary>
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

    ''' <summary>Job 39: two VAT types with their surcharge, the second predefined; one without a value is refused.</summary>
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

    ''' <summary>Job 40: two withholding types; a code of one digit is refused.</summary>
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

    ''' <summary>Job 41: two series in each of the three series tables; a series already there is refused.</summary>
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
