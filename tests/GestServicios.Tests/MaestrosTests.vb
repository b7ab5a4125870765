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

    Private Function Filas(ByVal sql As String) As String()
        Return Consulta(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) CStr(If(IsDBNull(v), "", v)).Trim))).ToArray()
    End Function

    ''' <summary>Job 24: a new customer with two contacts (one refused first for its empty name) is saved with them.</summary>
    <Fact>
    Public Sub ClienteNuevoConDosContactos()
        Ejecuta("DELETE FROM Clientes; DELETE FROM ContactosCliente")
        Using f As New frmClientes
            Responder(Of dlgBuscador)(Sub(b) b.Close())
            f.Show()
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
            Herramienta(f, "btnGuardar")
        End Using
        Assert.Contains("Debe introducir el nombre del contacto", Mensajes)
        Assert.Equal({"000001|FERRETERIA LOPEZ|12345678Z|HUESCA"}, Filas("SELECT NCliente, Nombre, NIF, Poblacion FROM Clientes"))
        Assert.Equal({"01|ANA RUIZ|COMPRAS", "02|LUIS PEREZ|"}, Filas("SELECT NContacto, Nombre, Cargo FROM ContactosCliente WHERE NCliente='000001' ORDER BY NContacto"))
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
