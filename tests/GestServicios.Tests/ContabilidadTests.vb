Imports System.IO
Imports System.Windows.Forms
Imports GestServicios
Imports Xunit

''' <summary>
''' The accounting export of frmContabilidad and the configuration dialogs, driven through their
''' controls on a database of the SQL Server stand-in made by ActuBD.sql.
''' </summary>
Public Class ContabilidadTests
    Inherits PruebaDeVentanas

    ''' <summary>
    ''' Each test instance gets its own temporary folder, named with a GUID without dashes, so
    ''' repeated or parallel runs never share export files.
    ''' </summary>
    Private ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "contab" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        ' The base class is given the database name these tests work on; the folder is created
        ' only afterwards, so every export path built from Carpeta points into an existing
        ' directory.
        MyBase.New("GestServiciosContab")
        Directory.CreateDirectory(Carpeta)
    End Sub

    Public Overrides Sub Dispose()
        ' The folder is deleted recursively, so the journals, account lists and XML the tests
        ' write go with it, before the base class's own disposal runs.
        Directory.Delete(Carpeta, True)
        MyBase.Dispose()
    End Sub

    ''' <summary>Two customers' invoices of series A, their VAT, and the subaccounts they are posted to.</summary>
    Private Sub DatosFacturas()
        ' Fourteen tables are emptied first, so each test starts from only the rows inserted
        ' below; the log and the due dates are included so that no earlier export leaves a trace.
        For Each t In {"Clientes", "Facturas", "IvaFactura", "DetalleFactura", "SeriesFacturas", "TiposIVA", "TiposRetencion", "SubcuentasVentas",
                       "SubcuentasSeries", "Subcuentas", "ConfigContabilidad", "LogContabilizaciones", "VencimientosFacturas", "DatosEmpresa"}
            Ejecuta("DELETE FROM " & t)
        Next
        Ejecuta("INSERT INTO SeriesFacturas (Serie) VALUES ('A')")
        ' Both customers get a seven-character accounting code, matching the Digitos of 7 set
        ' below. The first name carries an ñ, so the exported files show how it is written without
        ' the accent.
        Ejecuta("INSERT INTO Clientes (NCliente,Nombre,NIF,CodContable,Direccion,Poblacion,Provincia,CPostal) VALUES ('1','Peñas S.L.','B12345678','4300001','C/ Mayor 1','Ávila','Ávila','05001'),('2','Juan Ruiz','12345678Z','4300002','','','','')")
        ' The comment templates use &F for the invoice number and, in the sales one, &C for the
        ' customer name. As the expected lines show, 'IVA Fra.&F' becomes 'IVA Fra.A0001'.
        Ejecuta("INSERT INTO TiposIVA (NIVA,Nombre,Valor,ValorRecargo,Subcuenta,Comentario) VALUES ('01','IVA 21%',21,0,'4770021','IVA Fra.&F')")
        Ejecuta("INSERT INTO TiposRetencion (NRetencion,Nombre,Valor,Subcuenta,Comentario) VALUES ('1','IRPF 15%',15,'4730000','Ret. &F')")
        Ejecuta("INSERT INTO SubcuentasVentas (Codigo,Nombre,Subcuenta,Comentario) VALUES ('1','VENTAS','7000000','Fra.&F &C')")
        ' Series A is tied to sales subaccount code 1, which is how each invoice's sales line
        ' reaches 7000000.
        Ejecuta("INSERT INTO SubcuentasSeries (Serie,NCuenta) VALUES ('A',1)")
        Ejecuta("INSERT INTO Subcuentas (Digitos,NCuentaVentas,SubCobros,ComCliEmitidas,ComCobro,ComCliCobros) VALUES ('7','1','5700000','N/Fra.&F','Cobro &F','Cobro &F &C')")
        ' TipoTraspaso 0 gives the text-journal export the first test uses before it switches
        ' cbTraspaso to index 1.
        Ejecuta("INSERT INTO ConfigContabilidad (TipoTraspaso,IdEmpresaA3,TipoContabVentas,AutoArchivado) VALUES (0,'7',0,0)")
        ' The second invoice carries retention type 1. Its total of 1060 is the base of 1000 plus
        ' 210 of VAT minus the 15% retention of 150. The first invoice has no retention, so its
        ' 121 is 100 plus 21.
        Ejecuta("INSERT INTO Facturas (NFactura,Fecha,NCliente,BaseImponible,ImporteIVA,NRetencion,ImporteRetencion,Total) VALUES ('A0001','15/03/2024','1',100,21,'',0,121),('A0002','16/03/2024','2',1000,210,'1',150,1060)")
        Ejecuta("INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('A0001','01',100,21,0,121),('A0002','01',1000,210,0,1210)")
        Ejecuta("INSERT INTO DetalleFactura (NFactura,NConcepto,Concepto,Cantidad,Precio,Dto,Importe,TipoIva) VALUES ('A0001',1,'Revisión',1,100,0,100,'01')")
        ' Only the first invoice has a due date, already collected, which the collections tab
        ' later offers for export.
        Ejecuta("INSERT INTO VencimientosFacturas (NFactura,Numero,Clase,Fecha,FechaCobro,Total,Cobrado) VALUES ('A0001',1,3,'15/03/2024','20/03/2024',121,1)")
    End Sub

    ''' <summary>Two invoices to the text journal and to A3, the log undone and redone.</summary>
    <Fact>
    Public Sub TraspasoDeFacturasAlDiarioYAA3ConSuLog()
        DatosFacturas()
        Dim diario = Path.Combine(Carpeta, "xDiario.txt"), cuentas = Path.Combine(Carpeta, "Cuentas.txt"), comentarios = Path.Combine(Carpeta, "Coment.txt")
        Using f As New frmContabilidad
            f.Show()
            ' Both invoices are still unexported, so the pending list shows two rows as soon as
            ' the form opens.
            Assert.Equal(2, Ctl(Of ListView)(f, "Tabla").Items.Count)
            Ctl(Of Label)(f, "lblRuta").Text = diario : Ctl(Of Label)(f, "lblRuta2").Text = cuentas : Ctl(Of Label)(f, "lblRuta3").Text = comentarios
            ' Contestar prepares the answer to the confirmation the button asks for. It is set
            ' before Pulsar because the question is raised while the click is handled.
            Contestar(DialogResult.Yes)
            Pulsar(f, "btnAceptar")

            Assert.Equal("El archivo ha sido generado con éxito", Mensajes.Last)
            ' The seven journal lines break down as three for the first invoice (customer debit,
            ' sales credit, VAT credit) and four for the second, whose retention adds one more
            ' line.
            Dim apuntes = File.ReadAllLines(diario)
            Assert.Equal(7, apuntes.Length)
            ' Asiento, fecha, subcuenta, contrapartida, debe, concepto, haber, factura, base, IVA, recargo, documento.
            Assert.Equal("     1" & "20240315" & "4300001     " & "7000000     " & "          121.00" & "N/Fra.A0001              " & "            0.00" &
                         "A0001   " & "            0.00" & " 0.00" & " 0.00" & "A0001     ", apuntes(0))
            ' The third line is the VAT of entry 1: 21.00 on the credit side of 4770021 against
            ' the customer's 4300001, with the base of 100.00 and the rate of 21.00 beside it.
            Assert.Equal("     1202403154770021     4300001                 0.00IVA Fra.A0001                       21.00A0001             100.0021.00 0.00A0001     ", apuntes(2))
            ' The last line is entry 2's retention: 150.00 debited to the retention subaccount
            ' 4730000 against the second customer's 4300002.
            Assert.StartsWith("     2202403164730000     4300002               150.00Ret. A0002", apuntes(6))
            ' The second line of the comments file holds the sales template 'Fra.&F &C' filled in
            ' for the first invoice, with the ñ of the customer's name written plain.
            Assert.Equal("     17000000     Fra.A0001 Penas S.L.", File.ReadAllLines(comentarios)(1))
            ' The accounts file lists each customer's subaccount, padded to twelve characters,
            ' followed by the customer's name.
            Assert.StartsWith("4300001     Penas S.L.", File.ReadAllLines(cuentas)(0))
            ' After a successful export no invoice is left with Contabilizada null or 0, and the
            ' pending list empties accordingly.
            Assert.Equal(0, Consulta("SELECT * FROM Facturas WHERE isnull(Contabilizada,0)=0").Rows.Count)
            Assert.Equal(0, Ctl(Of ListView)(f, "Tabla").Items.Count)
            ' The export is logged as a single row whose fourth column joins both invoice numbers
            ' with a comma.
            Assert.Equal("A0001,A0002", Ctl(Of ListView)(f, "TablaLog").Items(0).SubItems(3).Text)

            ' Deshacer the export, on the log's tab: both invoices are listed again.
            Ctl(Of TabControl)(f, "TabControl1").SelectedTab = Ctl(Of TabPage)(f, "TabPage5")
            ' Undoing acts on the selected log row once its question is answered Yes, and it puts
            ' the two invoices back in the pending list.
            Ctl(Of ListView)(f, "TablaLog").Items(0).Selected = True
            Contestar(DialogResult.Yes)
            Pulsar(f, "btnDeshacer")
            Assert.Equal(2, Ctl(Of ListView)(f, "Tabla").Items.Count)

            ' A3: one SUENLACE.DAT.
            Ctl(Of TabControl)(f, "TabControl1").SelectedTab = Ctl(Of TabPage)(f, "tpIngresos")
            Dim a3 = Path.Combine(Carpeta, "SUENLACE.DAT")
            ' Index 1 of cbTraspaso selects the fixed-width SUENLACE.DAT records instead of the
            ' text journal; lblRuta then names that file.
            Ctl(Of ComboBox)(f, "cbTraspaso").SelectedIndex = 1
            Ctl(Of Label)(f, "lblRuta").Text = a3
            Contestar(DialogResult.Yes)
            Pulsar(f, "btnAceptar")
            Dim registros = File.ReadAllLines(a3)
            Assert.Equal(7, registros.Length)
            ' Every record is padded to 254 characters, which is why the next check trims the
            ' trailing spaces.
            Assert.All(registros, Sub(r) Assert.Equal(254, r.Length))
            ' The 00007 comes from IdEmpresaA3 '7' padded to five digits. The first record is the
            ' customer debit of 121.00 for the first invoice.
            Assert.Equal("5" & "00007" & "20240315" & "0" & "4300001     " & "D" & "A0001     " & "I" & "N/Fra.A0001                   " & "00000000121.00", registros(0).TrimEnd)
            Assert.Equal("U", registros(2).Substring(38, 1))

            ' Rehacer the first export: its journal is copied back over the current one.
            Ctl(Of TabControl)(f, "TabControl1").SelectedTab = Ctl(Of TabPage)(f, "TabPage5")
            ' The log row to redo is found by its fifth column naming xDiario followed by a space,
            ' which leaves out the SUENLACE.DAT row.
            Ctl(Of ListView)(f, "TablaLog").Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(4).Text.Contains("xDiario ")).Selected = True
            Contestar(DialogResult.Yes)
            Pulsar(f, "btnRehacer")
            ' Rehacer writes the first export's journal to the path now on lblRuta. That file
            ' therefore ends up holding the journal lines, not the 254-character records.
            Assert.Equal(apuntes, File.ReadAllLines(a3))
        End Using
    End Sub

    ''' <summary>Collections: the paid due date of an invoice, from the cash account to the customer's. Then
    ''' the day's tickets, a sale and a return of half of it (its VAT stored positive, as frmDevolucion does): the
    ''' return's entry is the sale's, turned round.</summary>
    <Fact>
    Public Sub TraspasoDeCobrosYTickets()
        DatosFacturas()
        ' Tickets are exported through SubTicketE and NCuentaVentasTPV, set here to the cash
        ' subaccount and to sales code 1, so their lines reach 5700000 and 7000000.
        Ejecuta("DELETE FROM CabTicket; DELETE FROM Tickets; UPDATE Subcuentas SET SubTicketE='5700000', NCuentaVentasTPV='1'")
        ' A sale of 12.10 and a return of -6.05 are both dated today's date, so they fall in the
        ' day's ticket list whenever the test runs.
        Ejecuta("INSERT INTO CabTicket (NTicket,Fecha_Hora,Total,Pago) VALUES ('T260100000001','" & Today.ToString("dd/MM/yyyy") & "',12.1,1),('D260100000001','" & Today.ToString("dd/MM/yyyy") & "',-6.05,1)")
        ' The return's VAT of 1.05 is stored positive, as on the sale, while its header total is
        ' negative.
        Ejecuta("INSERT INTO Tickets (NTicket,Cantidad,BaseImp,CuotaIva,ValorIva) VALUES ('T260100000001',1,10,2.1,21),('D260100000001',1,5,1.05,21)")
        Dim diario = Path.Combine(Carpeta, "xDiario.txt")
        Using f As New frmContabilidad
            f.Show()
            Ctl(Of TabControl)(f, "TabControl1").SelectedTab = Ctl(Of TabPage)(f, "TabPage1")
            ' The text journal is chosen explicitly, so the files named on the three labels are
            ' the ones written.
            Ctl(Of ComboBox)(f, "cbTraspaso").SelectedIndex = 0
            Ctl(Of Label)(f, "lblRuta").Text = diario : Ctl(Of Label)(f, "lblRuta2").Text = Path.Combine(Carpeta, "Cuentas.txt") : Ctl(Of Label)(f, "lblRuta3").Text = Path.Combine(Carpeta, "Coment.txt")
            ' The only pending item on the collections tab is the paid due date of the first
            ' invoice.
            Assert.Equal(1, Ctl(Of ListView)(f, "Tabla2").Items.Count)
            Contestar(DialogResult.Yes)
            Pulsar(f, "btnAceptar")
            Dim apuntes = File.ReadAllLines(diario)
            ' A collection is one entry of two lines: the cash subaccount is debited 121.00, then
            ' the customer's subaccount is credited the same amount.
            Assert.Equal(2, apuntes.Length)
            ' The entry takes its date from FechaCobro, not from the invoice, and the template
            ' 'Cobro &F' fills in the invoice number.
            Assert.StartsWith("     1202403205700000     4300001               121.00Cobro A0001", apuntes(0))
            ' The second line uses the ComCliCobros template, 'Cobro &F &C', so the customer's
            ' name follows the invoice number.
            Assert.StartsWith("     1202403204300001     5700000                 0.00Cobro A0001 Penas S.L.             121.00", apuntes(1))
            ' The exported due date is marked Contabilizado, so it is no longer offered.
            Assert.Equal(True, Consulta("SELECT Contabilizado FROM VencimientosFacturas").Rows(0)(0))

            Ctl(Of TabControl)(f, "TabControl1").SelectedTab = Ctl(Of TabPage)(f, "tpTickets")
            ' A new journal file keeps the ticket lines apart from the collection lines already
            ' checked.
            diario = Path.Combine(Carpeta, "xTickets.txt")
            Ctl(Of Label)(f, "lblRuta").Text = diario
            ' Both of the day's tickets are listed, the return as well as the sale.
            Assert.Equal(2, Ctl(Of ListView)(f, "TablaTickets").Items.Count)
            Contestar(DialogResult.Yes)
            Pulsar(f, "btnAceptar")
        End Using
        ' The tickets' log row lists the exported tickets, not the invoices still ticked on the first tab.
        Assert.Equal("D260100000001,T260100000001", Consulta("SELECT Facturas FROM LogContabilizaciones WHERE Tipo='1'").Rows(0)(0))
        ' Subaccount, debit and credit of each entry: the return's first, then the sale's.
        Assert.Equal({"5700000 0.00 6.05", "7000000 5.00 0.00", "4770021 1.05 0.00", "5700000 12.10 0.00", "7000000 0.00 10.00", "4770021 0.00 2.10"},
                     File.ReadAllLines(diario).Select(Function(l) l.Substring(14, 12).Trim & " " & l.Substring(38, 16).Trim & " " & l.Substring(79, 16).Trim))
    End Sub

    ''' <summary>An invoice whose customer has no subaccount stops the export: nothing is marked.</summary>
    <Fact>
    Public Sub FacturaDeUnClienteSinSubcuentaNoSeContabiliza()
        DatosFacturas()
        ' Only the second customer loses its subaccount, so the first invoice on its own could
        ' still be posted.
        Ejecuta("UPDATE Clientes SET CodContable=NULL WHERE NCliente='2'")
        Dim lista As New ListView
        lista.Items.Add("A0001").Checked = True
        lista.Items.Add("A0002").Checked = True
        ' Contabilizar is called directly with a list of checked invoice numbers; it returns the
        ' reason as text rather than raising.
        Dim respuesta = ModuloComun.Contabilizar(lista, Path.Combine(Carpeta, "xDiario.txt"), Path.Combine(Carpeta, "Coment.txt"))
        Assert.Equal("No hay subcuenta contable para el cliente Juan Ruiz. Revise la configuración de contabilidad.", respuesta)
        ' Both invoices stay pending: the failure on the second also keeps the first, listed
        ' before it, from being marked.
        Assert.Equal(2, Consulta("SELECT * FROM Facturas WHERE isnull(Contabilizada,0)=0").Rows.Count)
        ' Through the form the user is told the file was not made.
        Using f As New frmContabilidad
            f.Show()
            Ctl(Of Label)(f, "lblRuta").Text = Path.Combine(Carpeta, "xDiario.txt") : Ctl(Of Label)(f, "lblRuta3").Text = Path.Combine(Carpeta, "Coment.txt")
            Contestar(DialogResult.Yes)
            Pulsar(f, "btnAceptar")
            ' The form puts its own lead-in before the reason returned by Contabilizar.
            Assert.StartsWith("No se ha podido generar el fichero de transpaso.", Mensajes.Last)
        End Using
    End Sub

    ''' <summary>The accounting settings; too few digits is refused, the rest saved and read back.</summary>
    <Fact>
    Public Sub ConfiguracionDeContabilidad()
        DatosFacturas()
        Using d As New dlgConfigContabilidad2
            d.Show()
            ' Five is below the accepted range of 7 to 12.
            Ctl(Of TextBox)(d, "txtDigitos").Text = "5"
            Pulsar(d, "btnAceptar")
            Assert.Equal("El número de dígitos debe estar comprendido entre 7 y 12", Mensajes.Last)
            ' The dialog stays open and Subcuentas keeps its Digitos of 7.
            Assert.True(d.Visible)
            Assert.Equal("7", Consulta("SELECT Digitos FROM Subcuentas").Rows(0)(0))

            Ctl(Of TextBox)(d, "txtDigitos").Text = "8"
            Ctl(Of ComboBox)(d, "cbSubcuentaVentas").SelectedIndex = 1
            ' The collections subaccount is eight characters long, matching the eight digits just
            ' set.
            Ctl(Of TextBox)(d, "txtCobro").Text = "57000000"
            ' Index 1 of cbTraspaso is saved as TipoContabilidad T, as the read-back below shows.
            Ctl(Of ComboBox)(d, "cbTraspaso").SelectedIndex = 1
            Ctl(Of TextBox)(d, "txtIdEmpresaA3").Text = "00012"
            Pulsar(d, "btnAceptar")
            ' Accepting valid values closes the dialog.
            Assert.False(d.Visible)
        End Using
        Dim subcuentas = Consulta("SELECT Digitos, SubCobros, TipoContabilidad FROM Subcuentas")
        Assert.Equal({"8", "57000000", "T"}, subcuentas.Rows(0).ItemArray)
        Assert.Equal(1, CInt(Consulta("SELECT NCuenta FROM SubcuentasSeries WHERE Serie='A'").Rows(0)(0)))
        Using d As New dlgConfigContabilidad2
            d.Show()
            ' A second dialog shows the saved values in its controls, so they are read from the
            ' database and not kept by the first instance.
            Assert.Equal("57000000", Ctl(Of TextBox)(d, "txtCobro").Text)
            Assert.Equal(1, Ctl(Of ComboBox)(d, "cbTraspaso").SelectedIndex)
            Assert.Equal("00012", Ctl(Of TextBox)(d, "txtIdEmpresaA3").Text)
        End Using
    End Sub

    ''' <summary>The point-of-sale settings: ticket, an advert for the pole display added, points.</summary>
    <Fact>
    Public Sub ConfiguracionDelTPV()
        ' Once these three tables are emptied, the single row each holds afterwards is the one
        ' this test saves.
        For Each t In {"PubliVisor", "configuracionTPV", "ConfPuntosPorCantidad"}
            Ejecuta("DELETE FROM " & t)
        Next
        ' A fresh dsConfigTPV ensures the Ticket row checked at the end can only come from this
        ' save.
        ModuloComun.dsTPV = New dsConfigTPV
        Using f As New frmConfiguracion
            ' Responder prepares the handling of dlgAñadirPubliVisor for when btnAñadir opens it:
            ' both advert lines are filled in and accepted.
            Responder(Of dlgAñadirPubliVisor)(Sub(d)
                                                  Ctl(Of TextBox)(d, "txtLinea1").Text = "OFERTAS"
                                                  Ctl(Of TextBox)(d, "txtLinea2").Text = "HOY"
                                                  Pulsar(d, "btnAceptar")
                                              End Sub)
            f.Show()
            ' The device codes, which the program's start takes from ConfigTpv.xml.
            For Each Codigo In Enumerable.Range(1, 10).Select(Function(i) "txtCajon" & i).Concat(Enumerable.Range(1, 4).Select(Function(i) "txtCortar" & i)) _
                                   .Concat(Enumerable.Range(1, 6).SelectMany(Function(i) {"txtBorrarVisor" & i, "txtDemoVisor" & i}))
                ' Thirty boxes in all get the same value: ten drawer codes, four cut codes, and
                ' six pairs of display clear and demo codes.
                Ctl(Of TextBox)(f, Codigo).Text = "27"
            Next
            Ctl(Of TextBox)(f, "txtCabLin1").Text = "MI TIENDA"
            Ctl(Of CheckBox)(f, "ckIAE").Checked = True
            Ctl(Of TextBox)(f, "txtPuntos1").Text = "2"
            Ctl(Of TextBox)(f, "txtCantidad1").Text = "10"
            ' btnAñadir is pressed with the display tab selected, the tab that holds the advert
            ' list.
            Ctl(Of TabControl)(f, "TabControl1").SelectedTab = Ctl(Of TabPage)(f, "tbVisor")
            Pulsar(f, "btnAñadir")
            Pulsar(f, "btnAceptar")
        End Using
        ' The added advert is stored with Indice 1 and its two lines.
        Assert.Equal({"1", "OFERTAS", "HOY"}, Consulta("SELECT Indice, Linea1, Linea2 FROM PubliVisor").Rows(0).ItemArray)
        Assert.Equal(True, Consulta("SELECT IAE FROM configuracionTPV").Rows(0)(0))
        ' Puntos and Cantidad come back as doubles, 2 and 10, taken from the text boxes.
        Assert.Equal({2.0, 10.0}, Consulta("SELECT Puntos, Cantidad FROM ConfPuntosPorCantidad").Rows(0).ItemArray)
        ' The ticket header is also kept in the shared dsTPV, not only in the database.
        Assert.Equal("MI TIENDA", dsTPV.Ticket.Rows(0)("Linea1"))
        Using f As New frmConfiguracion
            f.Show()
            Assert.Equal("MI TIENDA", Ctl(Of TextBox)(f, "txtCabLin1").Text)
            Assert.Equal("OFERTAS", Ctl(Of ListView)(f, "TablaPubli").Items(0).SubItems(1).Text)
            Assert.True(Ctl(Of CheckBox)(f, "ckIAE").Checked)
        End Using
    End Sub

    ''' <summary>The terminal's code is padded to two digits; a one-digit drawer code is refused.</summary>
    <Fact>
    Public Sub IdentificacionDelTerminal()
        Ejecuta("DELETE FROM Terminal")
        ' A fresh dsConfigTPV ensures the Cajon row checked later was written by this dialog.
        ModuloComun.dsTPV = New dsConfigTPV
        Using d As New dlgConfigTerminal
            d.Show()
            ' Focus goes to txtCodigo and then to txtDescripcion, so txtCodigo loses focus after
            ' taking "7". That is where it is padded to 07, as the end of the test checks.
            Ctl(Of TextBox)(d, "txtCodigo").Focus()
            Ctl(Of TextBox)(d, "txtCodigo").Text = "7"
            Ctl(Of TextBox)(d, "txtDescripcion").Focus()
            Ctl(Of TextBox)(d, "txtDescripcion").Text = "Caja principal"
            ' The one-digit drawer code is refused with a message and nothing is written to
            ' Terminal; the two-digit 02 entered next is accepted.
            Ctl(Of TextBox)(d, "txtCodCajon").Text = "1"
            Pulsar(d, "btnAceptar")
            Assert.Equal("El campo Codigo Cajón debe tener una longitud de dos caracteres", Mensajes.Last)
            Assert.Equal(0, Consulta("SELECT * FROM Terminal").Rows.Count)
            Ctl(Of TextBox)(d, "txtCodCajon").Text = "02"
            Pulsar(d, "btnAceptar")
        End Using
        Assert.Equal({"07", "Caja principal"}, Consulta("SELECT Codigo, Descripcion FROM Terminal").Rows(0).ItemArray)
        ' The drawer code also lands in the shared dsTPV.Cajon table.
        Assert.Equal("02", dsTPV.Cajon.Rows(0)("CodCajon"))
        Using d As New dlgConfigTerminal
            d.Show()
            Assert.Equal("07", Ctl(Of TextBox)(d, "txtCodigo").Text)
            Assert.Equal("02", Ctl(Of TextBox)(d, "txtCodCajon").Text)
        End Using
    End Sub

    ''' <summary>Printers, scanner port, quotes folder and VAT by line, each saved where the program reads it.</summary>
    <Fact>
    Public Sub ImpresorasEscanerRutaEIvaPorLinea()
        Using d As New dlgConfigFax
            d.Show()
            ' An item is added by hand so the combo has a printer to select whatever printers the
            ' machine has.
            Ctl(Of ComboBox)(d, "cbImpresora").Items.Add("Oficina")
            Ctl(Of ComboBox)(d, "cbImpresora").SelectedIndex = 0
            ' Button1 saves the choice, and the chosen name ends up in ImpresoraGeneral.
            Pulsar(d, "Button1")
        End Using
        Assert.Equal("Oficina", ImpresoraGeneral)

        ' A new dsEscaner ensures the Escaner row checked is the one the dialog writes.
        ModuloComun.dsLector = New dsEscaner
        Using d As New dlgConfiguracionEscaner
            d.Show()
            Ctl(Of MaskedTextBox)(d, "txtVelocidad").Text = "4800"
            Pulsar(d, "btnAceptar")
        End Using
        Assert.Equal("4800", dsLector.Escaner.Rows(0)("Velocidad"))
        ' The test never touches Paridad; Par is the value the dialog saves by itself.
        Assert.Equal("Par", dsLector.Escaner.Rows(0)("Paridad"))

        Using d As New dlgConfigRutaPresupuestos
            d.Show()
            Ctl(Of Label)(d, "lbRuta").Text = Carpeta
            Pulsar(d, "Button1")
        End Using
        Assert.Equal(Carpeta, RutaPresupuestos)

        Ejecuta("DELETE FROM ConfiguracionIva")
        Using d As New dlgConfiguracionIvaGastoXLinea
            d.Show()
            Ctl(Of CheckBox)(d, "chIvaVentas").Checked = True
            ' Even btnCancelar writes the settings: the row read back has sales VAT by line set
            ' and the other two cleared.
            Pulsar(d, "btnCancelar")
        End Using
        Assert.Equal({True, False, False}, Consulta("SELECT IvaXLineaVentas, IvaXLineaCompras, GastoXLinea FROM ConfiguracionIva").Rows(0).ItemArray)
        Using d As New dlgConfiguracionIvaGastoXLinea
            d.Show()
            Assert.True(Ctl(Of CheckBox)(d, "chIvaVentas").Checked)
        End Using
    End Sub

    ''' <summary>The invoice layout opens in the report designer, and an edited layout is saved over
    ''' Informes\Factura.rpt beside the program when the designer is closed.</summary>
    <Fact>
    Public Sub DisenadorDelInformeDeFactura()
        ' Creada remembers whether the Informes folder beside the program was missing. Cleanup
        ' then deletes the whole folder only when the test made it, and otherwise just the file.
        Dim Informes = Path.Combine(Application.StartupPath, "Informes"), Creada = Not Directory.Exists(Informes)
        Dim Factura = Path.Combine(Informes, "Factura.rpt")
        ' The layout is read from the Informes folder beside the GestServicios assembly and copied
        ' into the one beside the running program.
        Dim Diseño = File.ReadAllBytes(Path.Combine(Path.GetDirectoryName(GetType(ModuloComun).Assembly.Location), "Informes", "Factura.rpt"))
        Directory.CreateDirectory(Informes)
        File.WriteAllBytes(Factura, Diseño)
        Try
            Using f As New frmDiseñadorInfomes
                f.Show()
                ' The designer's Text ends in the layout path, showing that Factura.rpt was the
                ' file opened.
                Assert.EndsWith("Informes\Factura.rpt", Ctl(Of Control)(f, "Diseñador").Text)
                ' The file is emptied on disk, so the final comparison passes only if closing
                ' writes the designer's layout back.
                File.WriteAllText(Factura, "")
                ' Llamar raises the private handlers by name: first the change notice, then the
                ' close button, with Yes prepared for the save question.
                Llamar(f, "Diseñador_Changed", f, EventArgs.Empty)
                Contestar(DialogResult.Yes)
                Llamar(f, "btnCerrar_Click", f, EventArgs.Empty)
            End Using
            Assert.Equal("Se ha modificado el informe. ¿Desea guardar los cambios?", Mensajes.Last)
            Assert.Equal(Diseño, File.ReadAllBytes(Factura))
        Finally
            If Creada Then Directory.Delete(Informes, True) Else File.Delete(Factura)
        End Try
    End Sub

    ''' <summary>The company's data saved and read back, by the dialog and by an e-invoice (its seller).</summary>
    <Fact>
    Public Sub DatosDeLaEmpresaEnLaFacturaElectronica()
        DatosFacturas()
        Using d As New dlgDatosEmpresa
            d.Show()
            ' The trade name and the legal name differ, so the e-invoice check can tell which of
            ' the two is used as the seller.
            Ctl(Of TextBox)(d, "txtNombre").Text = "Talleres Sur"
            Ctl(Of TextBox)(d, "txtRazonSocial").Text = "Talleres Pérez S.L."
            Ctl(Of TextBox)(d, "txtCif").Text = "B87654321"
            Ctl(Of TextBox)(d, "txtPoblacion").Text = "Sevilla"
            Pulsar(d, "btnAceptar")
        End Using
        Using d As New dlgDatosEmpresa
            d.Show()
            Assert.Equal("B87654321", Ctl(Of TextBox)(d, "txtCif").Text)
            Assert.Equal("Sevilla", Ctl(Of TextBox)(d, "txtPoblacion").Text)
        End Using
        ' Building a FacturaE for A0001 with Carpeta as the folder writes an XML file whose name
        ' starts with the invoice number.
        Dim factura As New FacturaE("A0001", True, Carpeta)
        Dim xml = File.ReadAllText(Directory.GetFiles(Carpeta, "A0001*.xml")(0))
        ' The XML carries the tax code and the legal name saved through the dialog.
        Assert.Contains("B87654321", xml)
        Assert.Contains("Talleres Pérez S.L.", xml)
    End Sub
End Class
