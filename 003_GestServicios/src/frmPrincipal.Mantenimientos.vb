' Loads the active maintenance contracts that are flagged for notice and works out, for each one,
' the date its next billing falls due. CargaDatosMantenimientos first rebuilds
' dsMant.MantenimientosClientes from a database query. It then walks those rows to fill
' dsMant.AvisosMantenimientos, so the notice table matches the contracts just reloaded.
Imports Microsoft.SqlServer.Management.Smo
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Private Sub CargaDatosMantenimientos()
        Dim ds As DataSet
        ' Both tables are cleared before refilling, so repeated calls do not pile up duplicate
        ' rows.
        dsMant.AvisosMantenimientos.Rows.Clear()
        dsMant.MantenimientosClientes.Rows.Clear()
        'comprobar si en alguno de los mantene
        ConsultaSQL("Select MantenimientosClientes.*,Clientes.Nombre As Cliente from MantenimientosClientes LEFT OUTER JOIN Clientes ON Clientes.NCliente=MantenimientosClientes.NCliente Where Avisar='True' and Activo='True' order by Facturacion ", ds, ConSQL2, True)
        ' The left outer join keeps contracts whose client number has no match in Clientes, and
        ' their client name comes back null. Rows arrive ordered by billing code.
        For Each vrow As DataRow In ds.Tables(0).Rows
            ' When FechaUltimaFact is missing, the contract start date is passed in its place, so
            ' a contract that was never billed counts from its start. A null FechaFin becomes
            ' Nothing, which CDate turns into the default Date value instead of failing.
            dsMant.MantenimientosClientes.AddMantenimientosClientesRow(ExtraeCampo(vrow("NCliente"), ""), ExtraeCampo(vrow("Cliente"), ""), ExtraeCampo(vrow("NMantenimiento"), ""), ExtraeCampo(vrow("Nombre"), ""), ExtraeCampo(vrow("Facturacion"), ""), ExtraeCampo(vrow("Frecuencia"), ""), ExtraeCampo(vrow("FechaInicioMantenimiento"), ""), ExtraeCampo(vrow("DiasAviso"), 1), ExtraeCampo(vrow("CuotaFija"), True), ExtraeCampo(vrow("Activo"), True), ExtraeCampo(vrow("FechaUltimaFact"), vrow("FechaInicioMantenimiento")), ExtraeCampo(vrow("Horas"), 0), ExtraeCampo(vrow("Compensables"), False), ExtraeCampo(vrow("PrecioHora"), 0), ExtraeCampo(vrow("HorasAcumuladas"), 0), "", "", ExtraeCampo(vrow("Avisar"), False), ExtraeCampo(vrow("FrecuenciaAviso"), 1), CDate(IIf(IsDBNull(vrow("FechaFin")), Nothing, vrow("FechaFin"))))
        Next
        ' MantenimientosPendientes is only emptied here and is not refilled.
        dsMant.MantenimientosPendientes.Rows.Clear()
        For Each vrow As DataRow In dsMant.MantenimientosClientes.Rows

            ' The billing code picks the interval that is added to the last billing date to get
            ' the due date. Codes outside 0 to 3 add no notice row.
            Select Case ExtraeCampo(vrow("Facturacion"), "")
                ' Code 0 is weekly, so a last billing on 1 March gives 8 March.
                Case 0
                    dsMant.AvisosMantenimientos.AddAvisosMantenimientosRow(ExtraeCampo(vrow("NCliente"), ""), ExtraeCampo(vrow("NombreCliente"), ""), ExtraeCampo(vrow("NMantenimiento"), ""), ExtraeCampo(vrow("Nombre"), ""), ExtraeCampo(vrow("Facturacion"), ""), ExtraeCampo(vrow("Frecuencia"), ""), ExtraeCampo(vrow("FechaInicio"), ""), ExtraeCampo(vrow("DiasAviso"), ""), ExtraeCampo(vrow("CuotaFija"), True), ExtraeCampo(vrow("Activo"), True), ExtraeCampo(vrow("FechaUltimaFacturacion"), ""), CDate(ExtraeCampo(vrow("FechaUltimaFacturacion"), "")).AddDays(7), ExtraeCampo(vrow("Avisar"), False), ExtraeCampo(vrow("FrecuenciaAviso"), 1))
                ' Code 1 is monthly. AddMonths clamps to the end of the month, so 31 January gives
                ' 28 or 29 February.
                Case 1
                    dsMant.AvisosMantenimientos.AddAvisosMantenimientosRow(ExtraeCampo(vrow("NCliente"), ""), ExtraeCampo(vrow("NombreCliente"), ""), ExtraeCampo(vrow("NMantenimiento"), ""), ExtraeCampo(vrow("Nombre"), ""), ExtraeCampo(vrow("Facturacion"), ""), ExtraeCampo(vrow("Frecuencia"), ""), ExtraeCampo(vrow("FechaInicio"), ""), ExtraeCampo(vrow("DiasAviso"), ""), ExtraeCampo(vrow("CuotaFija"), True), ExtraeCampo(vrow("Activo"), True), ExtraeCampo(vrow("FechaUltimaFacturacion"), ""), CDate(ExtraeCampo(vrow("FechaUltimaFacturacion"), "")).AddMonths(1), ExtraeCampo(vrow("Avisar"), False), ExtraeCampo(vrow("FrecuenciaAviso"), 1))
                ' Code 2 adds three months, so 15 January gives 15 April.
                Case 2
                    dsMant.AvisosMantenimientos.AddAvisosMantenimientosRow(ExtraeCampo(vrow("NCliente"), ""), ExtraeCampo(vrow("NombreCliente"), ""), ExtraeCampo(vrow("NMantenimiento"), ""), ExtraeCampo(vrow("Nombre"), ""), ExtraeCampo(vrow("Facturacion"), ""), ExtraeCampo(vrow("Frecuencia"), ""), ExtraeCampo(vrow("FechaInicio"), ""), ExtraeCampo(vrow("DiasAviso"), ""), ExtraeCampo(vrow("CuotaFija"), True), ExtraeCampo(vrow("Activo"), True), ExtraeCampo(vrow("FechaUltimaFacturacion"), ""), CDate(ExtraeCampo(vrow("FechaUltimaFacturacion"), "")).AddMonths(3), ExtraeCampo(vrow("Avisar"), False), ExtraeCampo(vrow("FrecuenciaAviso"), 1))
                ' Code 3 adds one year, so 29 February gives 28 February of the following year.
                Case 3
                    dsMant.AvisosMantenimientos.AddAvisosMantenimientosRow(ExtraeCampo(vrow("NCliente"), ""), ExtraeCampo(vrow("NombreCliente"), ""), ExtraeCampo(vrow("NMantenimiento"), ""), ExtraeCampo(vrow("Nombre"), ""), ExtraeCampo(vrow("Facturacion"), ""), ExtraeCampo(vrow("Frecuencia"), ""), ExtraeCampo(vrow("FechaInicio"), ""), ExtraeCampo(vrow("DiasAviso"), ""), ExtraeCampo(vrow("CuotaFija"), True), ExtraeCampo(vrow("Activo"), True), ExtraeCampo(vrow("FechaUltimaFacturacion"), ""), CDate(ExtraeCampo(vrow("FechaUltimaFacturacion"), "")).AddYears(1), ExtraeCampo(vrow("Avisar"), False), ExtraeCampo(vrow("FrecuenciaAviso"), 1))
            End Select
        Next
    End Sub

End Class
