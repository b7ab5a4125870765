' Turns the instalments selected in the Tabla list view into a fixed-width bank remittance text
' file and marks them as remitted in the database. Remesar first rejects the selection if any
' instalment is already posted and asks the user to confirm those not marked as remittance. It
' then lets dlgGenerarRemesa settle the number, entity and type. For type "19" or "58" it writes
' presenter and account header lines, two lines per instalment and two closing total lines.
' Company data comes from DatosEmpresa, the bank from Entidades and each customer account from an
' invoice join. The instalment updates run inside one connection transaction, and printing is
' offered after the file is closed.
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole remittance flow, from validation to file output; every exit taken before the
    ''' save dialog returns leaves no file written.
    ''' </summary>
    Private Sub Remesar()
        ' Set when at least one selected row has something other than "Remesa" in column 4; its
        ' only use is to trigger the confirmation below.
        Dim sError As Boolean

        ' With nothing selected the method returns silently, before any dialog is shown.
        If Tabla.SelectedItems.Count = 0 Then Exit Sub

        ' Validation pass over the whole selection: a single row with "Sí" in column 0 aborts
        ' everything, even if the other rows are fine, because the Sub exits from inside the loop.
        For Each Item As ListViewItem In Tabla.SelectedItems
            If Item.SubItems(0).Text = "Sí" Then
                MsgBox("No se puede remesar un vencimiento ya contabilizado", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If Item.SubItems(4).Text <> "Remesa" Then sError = True
        Next

        If sError = True Then

            ' Answering No cancels the whole operation; answering Yes changes nothing here, and
            ' the rows are only updated later by the UPDATE inside the instalment loop.
            If MsgBox("Atención: Existen vencimientos no marcados como remesa. ¿Desea marcarlos como remesa?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        Dim NuevaRemesa As New dlgGenerarRemesa

        ' The generated code is handed to the dialog before it is shown; NRemesa is read back from
        ' the dialog afterwards for the file name, the UPDATE and printing.
        NuevaRemesa.NRemesa = GeneraCodigoRemesa()

        NuevaRemesa.Owner = Me

        NuevaRemesa.ShowDialog()

        ' Only the dialog's Ok flag, not the ShowDialog result, decides whether anything is
        ' generated.
        If NuevaRemesa.Ok = True Then
            ' The suggested file name is the remittance number plus ".txt". Cancelling the save
            ' dialog writes no file and marks no instalment.
            sdGuardarFichero.FileName = NuevaRemesa.NRemesa & ".txt"
            If sdGuardarFichero.ShowDialog() <> DialogResult.OK Then Exit Sub

            ' The file is overwritten, not appended. ASCII encoding turns non-ASCII characters
            ' into '?', which is why names and addresses pass through QuitarAcentos.
            Dim Remesa As New System.IO.StreamWriter(sdGuardarFichero.FileName, False, System.Text.Encoding.ASCII, 10000)
            ' Datos is filled twice: first with the DatosEmpresa rows, then with the Entidades
            ' row, so the account fields further down come from the chosen bank entity, not from
            ' the company.
            Dim Datos As DataSet, DatosCliente As DataSet
            Dim Registro5180 As String, Registro5380 As String
            Dim Registro5680 As String, Registro5686 As String
            Dim Registro5880 As String, Registro5980 As String
            Dim CounterTotal As String
            Dim CounterRegistros As String
            ' Running total of the selected amounts, reset to zero in each branch before the loop
            ' and used by both total records.
            Dim Counter As Double
            Dim EntidadBancaria As String
            Dim FechaVencimiento As String
            Dim FechaGeneracion As String
            Dim CIFEmpresa As String
            Dim NombreEmpresa As String
            Dim CuentaBancaria As String
            Dim SiglasPais As String
            Dim DC As String
            Dim Cuenta As String
            Dim FechaGeneracionRemesa As String, NFactura As String
            Dim Cliente As String, OficinaBancaria As String
            Dim IdRegistro As String
            Dim Direccion As String, Poblacion As String
            Dim CPostal As String, NumRemesa As String
            Dim ImporteVencimiento As String, Concepto As String
            Dim Sufijo As String, ImporteTotal As String
            Dim Codigo As String, CodigoAdministracion As String
            Dim TipoEfecto As String
            Dim Plaza As String

            'Consultamos el CIF de la empresa en la BBDD para posteriormente grabarlo en el registro
            'de cabecera
            ConsultaSQL("SELECT * FROM DatosEmpresa", Datos)

            If NuevaRemesa.TipoRemesa = "19" Then
                'Registro de cabecera de presentador
                IdRegistro = "5180"

                ' An empty DatosEmpresa table stops the remittance; the file already opened for
                ' writing is closed before returning.
                If Datos.Tables(0).Rows.Count > 0 Then
                    CIFEmpresa = ExtraeCampo(Datos.Tables(0).Rows(0)("CIF"), "")
                    ' The name is cut to 40 characters, padded to 40 with spaces, uppercased and
                    ' stripped of accents, so it fills a fixed 40-position field in the ASCII
                    ' file.
                    NombreEmpresa = QuitarAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), ""), 40), 40, " ").ToUpper)
                Else
                    MsgBox("Debe rellenar el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                    Remesa.Close()
                    Exit Sub
                End If

                If CIFEmpresa = "" Then
                    MsgBox("Debe introducir el CIF en el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                    Remesa.Close()
                    Exit Sub
                End If

                If NombreEmpresa = "" Then
                    MsgBox("Debe introducir el Nombre en el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                    Remesa.Close()
                    Exit Sub
                End If

                'Si el registro es el particular para cada vencimiento, consultamos los datos del emisor
                'tambien en la BBDD y la cuenta bancaria del mismo
                ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Replace(NuevaRemesa.NEntidad, "'", "''") & "'", Datos)

                EntidadBancaria = Datos.Tables(0).Rows(0)("Entidad")
                OficinaBancaria = Datos.Tables(0).Rows(0)("Oficina")
                ' Sufijo is read through ExtraeCampo with an empty default so that a missing
                ' suffix is caught by the check below; Entidad and Oficina are taken as they
                ' stand.
                Sufijo = ExtraeCampo(Datos.Tables(0).Rows(0)("Sufijo"), "")

                If Sufijo = "" Then
                    MsgBox("Debe introducir el sufijo para la entidad bancaria", MsgBoxStyle.Exclamation)
                    Remesa.Close()
                    Exit Sub
                End If

                ' Six digits: day, month and two-digit year of today's date.
                FechaGeneracion = Format(Date.Today, "ddMMyy")
                ' Presenter header: record code, CIF, suffix and date, then the company name and
                ' the chosen entity's bank and branch, with Libre fillers holding each field at
                ' its fixed position.
                Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & FechaGeneracion & Libre(6) & NombreEmpresa & Libre(20) & EntidadBancaria & OficinaBancaria & Libre(12) & Libre(40) & Libre(14) & vbNewLine)

                'Código de registro de cuenta
                IdRegistro = "5380"
                FechaGeneracion = Format(Date.Today, "ddMMyy")
                ' Datos still holds the Entidades row, so these are the presenter's own account
                ' fields; bank and branch are read again with the same values.
                EntidadBancaria = Datos.Tables(0).Rows(0)("Entidad")
                OficinaBancaria = Datos.Tables(0).Rows(0)("Oficina")
                DC = Datos.Tables(0).Rows(0)("DC")
                Cuenta = Datos.Tables(0).Rows(0)("Cuenta")
                TipoEfecto = "01"
                ' Account header: FechaGeneracion is written twice, so both date fields of this
                ' record carry today's date; the effect type is the fixed "01".
                Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & FechaGeneracion & FechaGeneracion & NombreEmpresa & EntidadBancaria & OficinaBancaria & DC & Cuenta & Libre(8) & TipoEfecto & Libre(10) & Libre(40) & Libre(14) & vbNewLine)


                Counter = 0

                'Registros individuales... Tenemos que hacer un barrido por cada vencimiento remesado en el 
                'actual listview
                ' The instalments are marked in one transaction, kept only when every selected one is
                ' written: a stop at a missing account undoes the marks of those before it.
                Dim Completa As Boolean = False
                IniciaTransaccionConexion()
                Try
                For Each Item As ListViewItem In Tabla.SelectedItems
                    ' One query per selected instalment, keyed by the invoice number in column 1;
                    ' only the first returned row is used.
                    ConsultaSQL("SELECT Facturas.*, Clientes.Nombre as Cliente,Clientes.*,CuentasBancarias.* FROM Facturas LEFT OUTER JOIN CuentasBancarias ON CuentasBancarias.NCuenta=Facturas.NCuenta AND Facturas.NCliente=CuentasBancarias.NCliente INNER JOIN Clientes ON Facturas.NCliente=Clientes.NCliente WHERE NFactura='" & Replace(Item.SubItems(1).Text, "'", "''") & "'", DatosCliente)

                    'Codigo de registro de individual
                    IdRegistro = "5680"
                    ' Despite its name, NFactura holds the customer number (NCliente) padded to
                    ' 12, and it is the reference written in both lines for this instalment.
                    NFactura = RellenaCaracter(ExtraeCampo(DatosCliente.Tables(0).Rows(0)("NCliente"), ""), 12, " ")
                    Cliente = QuitarAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Cliente"), ""), 40), 40, " ").ToUpper)
                    EntidadBancaria = ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Entidad"), "")

                    ' The LEFT OUTER JOIN leaves the bank columns empty when the invoice has no
                    ' matching customer account. These checks stop the remittance there.
                    ' Instalments handled in earlier iterations are not marked either.
                    If EntidadBancaria = "" Then
                        MsgBox("Debe introducir la cuenta bancaria para el cliente", MsgBoxStyle.Exclamation)
                        Remesa.Close()
                        Exit Sub
                    End If

                    OficinaBancaria = ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Oficina"), "")

                    If OficinaBancaria = "" Then
                        MsgBox("Debe introducir la cuenta bancaria para el cliente", MsgBoxStyle.Exclamation)
                        Remesa.Close()
                        Exit Sub
                    End If

                    DC = ExtraeCampo(DatosCliente.Tables(0).Rows(0)("DC"), "")

                    If DC = "" Then
                        MsgBox("Debe introducir la cuenta bancaria para el cliente", MsgBoxStyle.Exclamation)
                        Remesa.Close()
                        Exit Sub
                    End If

                    Cuenta = ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Cuenta"), "")

                    If Cuenta = "" Then
                        MsgBox("Debe introducir la cuenta bancaria para el cliente", MsgBoxStyle.Exclamation)
                        Remesa.Close()
                        Exit Sub
                    End If

                    ' The amount in column 7 is converted with CDbl under the current culture; the
                    ' same value feeds the running total, the record and the UPDATE.
                    Counter = Counter + CDbl(Item.SubItems(7).Text)
                    ' Eight integer digits and two decimals, with the separator removed when it is
                    ' a comma: 1234.5 formats as 00001234,50 and becomes the ten-digit 0000123450.
                    ImporteVencimiento = Replace(Format(CDbl(Item.SubItems(7).Text), "00000000.00"), ",", "")
                    ' The concept joins the invoice number and the due date text exactly as shown
                    ' in column 6, padded to 40 and uppercased; unlike the names, it does not pass
                    ' through QuitarAcentos.
                    Concepto = RellenaCaracter("FRA. " & Item.SubItems(1).Text & "  " & "VTO. FECHA " & Item.SubItems(6).Text, 40, " ").ToUpper

                    ' Individual record: customer reference and name, the customer's bank fields,
                    ' the amount and the concept.
                    Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & NFactura & Cliente & EntidadBancaria & OficinaBancaria & DC & Cuenta & ImporteVencimiento & Libre(16) & Concepto & Libre(8) & vbNewLine)

                    'Codigo de registro complementario de individual
                    IdRegistro = "5686"
                    ' Address and town are cut and padded to 40 and 35, and the postal code to 5,
                    ' so the complementary record keeps its width whatever the stored lengths.
                    Direccion = QuitarAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Direccion"), ""), 40), 40, " ").ToUpper)
                    Poblacion = QuitarAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Poblacion"), ""), 35), 35, " ").ToUpper)
                    CPostal = RellenaCaracter(Strings.Left(ExtraeCampo(DatosCliente.Tables(0).Rows(0)("CPostal"), ""), 5), 5, " ").ToUpper

                    ' Complementary record for the same instalment, repeating the CIF, suffix,
                    ' customer reference and name before the address fields.
                    Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & NFactura & Cliente & Direccion & Poblacion & CPostal & Libre(14) & vbNewLine)

                    ' Marks this instalment, matched by invoice (column 1) and instalment number
                    ' (column 5), with the norm, remittance number and entity. It sets Clase to 2,
                    ' Cobrado to 1, FechaCobro to today as dd/MM/yyyy and CantidadCobrada to the
                    ' full amount. Replace turns a comma decimal separator into a dot for the SQL
                    ' literal.
                    EjecutaSQL("UPDATE VencimientosFacturas SET Norma='" & Replace(NuevaRemesa.TipoRemesa, "'", "''") & "', NRemesa='" & Replace(NuevaRemesa.NRemesa, "'", "''") & "', NEntidad='" & Replace(NuevaRemesa.NEntidad, "'", "''") & "',Clase='2' ,Cobrado='1',FechaCobro='" & Format(Now.Date, "dd/MM/yyyy") & "', CantidadCobrada='" & Replace(CDbl(Item.SubItems(7).Text), ",", ".") & "' WHERE NFactura='" & Replace(Item.SubItems(1).Text, "'", "''") & "' AND Numero='" & Replace(Item.SubItems(5).Text, "'", "''") & "'")

                Next
                ' Reached only when the loop finishes; any Exit Sub or exception inside the loop
                ' reaches Finally with Completa still False.
                Completa = True
                Finally
                    FinTransaccionConexion(Completa)
                End Try

                'Codigo de registro de total de cuenta de presentador
                IdRegistro = "5880"
                ' Worked example with 3 selected instalments: the item count is 0000000003 and the
                ' line count is 3*2+2 = 8, namely the account header, six instalment lines and
                ' this total.
                ImporteTotal = Replace(Format(Counter, "00000000.00"), ",", "")
                CounterTotal = Format(Tabla.SelectedItems.Count, "0000000000")
                CounterRegistros = Format((Tabla.SelectedItems.Count * 2) + 2, "0000000000")
                Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & Libre(12) & Libre(40) & Libre(20) & ImporteTotal & Libre(6) & CounterTotal & CounterRegistros & Libre(20) & Libre(18) & vbNewLine)

                'Codigo de registro de total general de presentador
                IdRegistro = "5980"
                ' The general total repeats the amount and item count of the account total.
                ImporteTotal = Replace(Format(Counter, "00000000.00"), ",", "")
                CounterTotal = Format(Tabla.SelectedItems.Count, "0000000000")
                ' The general count adds the presenter header and this line: 3 instalments give
                ' 3*2+4 = 10, every line of the file.
                CounterRegistros = Format((Tabla.SelectedItems.Count * 2) + 4, "0000000000")
                CodigoAdministracion = "0001"
                Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & Libre(12) & Libre(40) & CodigoAdministracion & Libre(16) & ImporteTotal & Libre(6) & CounterTotal & CounterRegistros & Libre(20) & Libre(18) & vbNewLine)

            ElseIf NuevaRemesa.TipoRemesa = "58" Then
                'Registro de cabecera de presentador
                IdRegistro = "5170"

                If Datos.Tables(0).Rows.Count > 0 Then
                    CIFEmpresa = ExtraeCampo(Datos.Tables(0).Rows(0)("CIF"), "")
                    NombreEmpresa = QuitarAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), ""), 40), 40, " ").ToUpper)
                Else
                    MsgBox("Debe rellenar el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                    Remesa.Close()
                    Exit Sub
                End If

                If CIFEmpresa = "" Then
                    MsgBox("Debe introducir el CIF en el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                    Remesa.Close()
                    Exit Sub
                End If

                If NombreEmpresa = "" Then
                    MsgBox("Debe introducir el Nombre en el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                    Remesa.Close()
                    Exit Sub
                End If

                'Si el registro es el particular para cada vencimiento, consultamos los datos del emisor
                'tambien en la BBDD y la cuenta bancaria del mismo
                ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Replace(NuevaRemesa.NEntidad, "'", "''") & "'", Datos)

                EntidadBancaria = Datos.Tables(0).Rows(0)("Entidad")
                OficinaBancaria = Datos.Tables(0).Rows(0)("Oficina")
                Sufijo = ExtraeCampo(Datos.Tables(0).Rows(0)("Sufijo"), "")
                ' CodPlaza defaults to nine spaces when empty and is padded to 9, so the account
                ' record always gets a nine-position place field.
                Plaza = RellenaCaracter(ExtraeCampo(Datos.Tables(0).Rows(0)("CodPlaza"), "         "), 9, " ")

                If Sufijo = "" Then
                    MsgBox("Debe introducir el sufijo para la entidad bancaria", MsgBoxStyle.Exclamation)
                    Remesa.Close()
                    Exit Sub
                End If

                FechaGeneracion = Format(Date.Today, "ddMMyy")
                ' Same presenter header layout as norm 19; only the record code differs.
                Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & FechaGeneracion & Libre(6) & NombreEmpresa & Libre(20) & EntidadBancaria & OficinaBancaria & Libre(12) & Libre(40) & Libre(14) & vbNewLine)

                'Código de registro de cuenta
                IdRegistro = "5370"
                EntidadBancaria = Datos.Tables(0).Rows(0)("Entidad")
                OficinaBancaria = Datos.Tables(0).Rows(0)("Oficina")
                DC = Datos.Tables(0).Rows(0)("DC")
                Cuenta = Datos.Tables(0).Rows(0)("Cuenta")
                TipoEfecto = "06"
                ' Unlike norm 19, this account record carries the date only once, followed by six
                ' blanks, then type "06" and the place code near its end.
                Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & FechaGeneracion & Libre(6) & NombreEmpresa & EntidadBancaria & OficinaBancaria & DC & Cuenta & Libre(8) & TipoEfecto & Libre(10) & Libre(40) & Libre(2) & Plaza & Libre(3) & vbNewLine)


                Counter = 0

                'Registros individuales... Tenemos que hacer un barrido por cada vencimiento remesado en el 
                'actual listview
                ' Marked in one transaction, as in norm 19.
                Dim Completa As Boolean = False
                IniciaTransaccionConexion()
                Try
                For Each Item As ListViewItem In Tabla.SelectedItems
                    ConsultaSQL("SELECT Facturas.*, Clientes.Nombre as Cliente,Clientes.*,CuentasBancarias.* FROM Facturas LEFT OUTER JOIN CuentasBancarias ON CuentasBancarias.NCuenta=Facturas.NCuenta AND Facturas.NCliente=CuentasBancarias.NCliente INNER JOIN Clientes ON Facturas.NCliente=Clientes.NCliente WHERE NFactura='" & Replace(Item.SubItems(1).Text, "'", "''") & "'", DatosCliente)

                    'Codigo de registro de individual
                    IdRegistro = "5670"
                    NFactura = RellenaCaracter(ExtraeCampo(DatosCliente.Tables(0).Rows(0)("NCliente"), ""), 12, " ")
                    Cliente = QuitarAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Cliente"), ""), 40), 40, " ").ToUpper)
                    EntidadBancaria = ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Entidad"), "")

                    If EntidadBancaria = "" Then
                        MsgBox("Debe introducir la cuenta bancaria para el cliente", MsgBoxStyle.Exclamation)
                        Remesa.Close()
                        Exit Sub
                    End If

                    OficinaBancaria = ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Oficina"), "")

                    If OficinaBancaria = "" Then
                        MsgBox("Debe introducir la cuenta bancaria para el cliente", MsgBoxStyle.Exclamation)
                        Remesa.Close()
                        Exit Sub
                    End If

                    DC = ExtraeCampo(DatosCliente.Tables(0).Rows(0)("DC"), "")

                    If DC = "" Then
                        MsgBox("Debe introducir la cuenta bancaria para el cliente", MsgBoxStyle.Exclamation)
                        Remesa.Close()
                        Exit Sub
                    End If

                    Cuenta = ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Cuenta"), "")

                    If Cuenta = "" Then
                        MsgBox("Debe introducir la cuenta bancaria para el cliente", MsgBoxStyle.Exclamation)
                        Remesa.Close()
                        Exit Sub
                    End If

                    Counter = Counter + CDbl(Item.SubItems(7).Text)
                    ImporteVencimiento = Replace(Format(CDbl(Item.SubItems(7).Text), "00000000.00"), ",", "")
                    ' Column 6 must parse with CDate under the current culture, otherwise the
                    ' exception reaches Finally with Completa False; the parsed date is rewritten
                    ' as ddMMyy.
                    FechaVencimiento = Format(CDate(Item.SubItems(6).Text), "ddMMyy")
                    Concepto = RellenaCaracter("FRA. " & Item.SubItems(1).Text & "  " & "VTO. FECHA " & Item.SubItems(6).Text, 40, " ").ToUpper

                    ' The due date goes after the concept in this record, in the positions that
                    ' norm 19 leaves blank.
                    Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & NFactura & Cliente & EntidadBancaria & OficinaBancaria & DC & Cuenta & ImporteVencimiento & Libre(16) & Concepto & FechaVencimiento & Libre(2) & vbNewLine)

                    'Codigo de registro complementario de individual
                    IdRegistro = "5676"
                    Direccion = QuitarAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Direccion"), ""), 40), 40, " ").ToUpper)
                    Poblacion = QuitarAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(DatosCliente.Tables(0).Rows(0)("Poblacion"), ""), 35), 35, " ").ToUpper)
                    CPostal = RellenaCaracter(Strings.Left(ExtraeCampo(DatosCliente.Tables(0).Rows(0)("CPostal"), ""), 5), 5, " ").ToUpper

                    ' Complementary record without the customer name: after the postal code come a
                    ' fixed locality padded to 38 by RellenaCar2, the literal "46" and today's
                    ' date as ddMMyy.
                    Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & NFactura & Direccion & Poblacion & CPostal & RellenaCar2("ONTINYENT", 38, " ") & "46" & Format(Now.Date, "ddMMyy") & Libre(8) & vbNewLine)

                    ' Identical to the norm 19 update, so both norms mark instalments the same
                    ' way.
                    EjecutaSQL("UPDATE VencimientosFacturas SET Norma='" & Replace(NuevaRemesa.TipoRemesa, "'", "''") & "', NRemesa='" & Replace(NuevaRemesa.NRemesa, "'", "''") & "', NEntidad='" & Replace(NuevaRemesa.NEntidad, "'", "''") & "',Clase='2', Cobrado='1',FechaCobro='" & Format(Now.Date, "dd/MM/yyyy") & "', CantidadCobrada='" & Replace(CDbl(Item.SubItems(7).Text), ",", ".") & "' WHERE NFactura='" & Replace(Item.SubItems(1).Text, "'", "''") & "' AND Numero='" & Replace(Item.SubItems(5).Text, "'", "''") & "'")

                Next
                Completa = True
                Finally
                    FinTransaccionConexion(Completa)
                End Try

                'Codigo de registro de total de cuenta de presentador
                IdRegistro = "5870"
                ImporteTotal = Replace(Format(Counter, "00000000.00"), ",", "")
                CounterTotal = Format(Tabla.SelectedItems.Count, "0000000000")
                CounterRegistros = Format((Tabla.SelectedItems.Count * 2) + 2, "0000000000")
                Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & Libre(12) & Libre(40) & Libre(20) & ImporteTotal & Libre(6) & CounterTotal & CounterRegistros & Libre(20) & Libre(18) & vbNewLine)

                'Codigo de registro de total general de presentador
                IdRegistro = "5970"
                ImporteTotal = Replace(Format(Counter, "00000000.00"), ",", "")
                CounterTotal = Format(Tabla.SelectedItems.Count, "0000000000")
                CounterRegistros = Format((Tabla.SelectedItems.Count * 2) + 4, "0000000000")
                CodigoAdministracion = "0001"
                Remesa.Write(IdRegistro & CIFEmpresa & Sufijo & Libre(12) & Libre(40) & CodigoAdministracion & Libre(16) & ImporteTotal & Libre(6) & CounterTotal & CounterRegistros & Libre(20) & Libre(18) & vbNewLine)

            End If

            ' Flush before Close pushes the 10000-character buffer to disk; none of the early
            ' exits above reach this point.
            Remesa.Flush()
            Remesa.Close()

            ' Printing is optional and uses the number and entity from the dialog; the file is
            ' already closed at this point.
            If MsgBox("Remesa generada correctamente. ¿Desea imprimirla?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ImprimirRemesa(NuevaRemesa.NRemesa, NuevaRemesa.NEntidad)
            End If

            ' Called at the end of the successful path whether or not the user printed; the early
            ' exits above skip it.
            inicializeTimer()
        End If
    End Sub

   
End Class
