' Loads this point-of-sale terminal's settings into shared members that other code reads. It first
' reads the terminal code from the Terminal table. Only when that code is non-empty does it go on
' to fill in three groups of settings: the drawer code from the in-memory dsTPV dataset, the
' ticket, display and reader options into Ticket and ImpresorasDef, and the general options from
' the ConfiguracionTPV table into ComunTPV.ConfigTPV. Every value passes through ExtraeCampo with
' a fallback default. The dsTPV values are whatever that dataset holds at the moment of the call.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.xml
Imports GarreTo.v32
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

    ''' <summary>
    ''' Leaves every setting untouched when the terminal is unidentified. Otherwise it rewrites the
    ''' ticket and ConfigTPV settings on each call, so calling it again reloads them.
    ''' </summary>
    Private Sub CargaConfiguracionTPV()
        Dim dt = New DataSet

        ConsultaSQL("SELECT Codigo FROM Terminal", dt)
        Dim rw As DataRow

        ' With several Terminal rows, the loop keeps overwriting CodigoTerminal, so the last row
        ' read wins.
        If dt.Tables(0).Rows.Count > 0 Then
            For Each rw In dt.Tables(0).Rows
                CodigoTerminal = ExtraeCampo(rw(0), "")
            Next
        Else
            CodigoTerminal = ""
        End If

        ' This test covers two cases: no Terminal row at all, or a row whose code comes back
        ' empty. Either way the user is told how to identify the terminal, and nothing else is
        ' loaded.
        If CodigoTerminal = "" Then
            MsgBox("Este terminal no esta identificado" & vbCrLf & "Introduzca los datos básicos desde el menú Configuración-> ConfiguracionTPV -> Identificación del Terminal", MsgBoxStyle.Information)
        Else

            ' Only the first Cajon row is used. "01" applies both when the table is empty and as
            ' the ExtraeCampo fallback.
            If dsTPV.Cajon.Rows.Count > 0 Then
                CodigoCajon = ExtraeCampo(dsTPV.Cajon.Rows(0)("CodCajon"), "01")
            Else
                CodigoCajon = "01"
            End If

            ' A default row is inserted so that every Rows(0) read below has a row to index. The
            ' positional arguments must follow the column order of the typed Ticket table.
            If dsTPV.Ticket.Rows.Count <= 0 Then
                dsTPV.Ticket.AddTicketRow(4, 1, 67, 49, 88, 23, False, True, 0, 27, 112, 0, 50, 250, 255, 255, 255, 255, 0, 29, 86, 0, 0, False, 4, 1, 68, 51, 51, 23, "", False, False, False, False, 27, 85, False, 87, 68, "", "", "", "", "", "", "", "1", False, False, True, "", "", "COM1", "COM1", False, False, False, False, False, False, False)
            End If
            ' From here on, every ticket setting comes from row 0 alone. Each default has the same
            ' kind (Boolean, String or number) as the setting it fills.
            Ticket.VentanaVenta = ExtraeCampo(dsTPV.Ticket.Rows(0)("VentanaVenta"), False)
            Ticket.CabLin1 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Linea1"), "")
            Ticket.CabLin2 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Linea2"), "")
            Ticket.CabLin3 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Linea3"), "")
            Ticket.CabLin4 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Linea4"), "")
            Ticket.CabLin5 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Linea5"), "")
            Ticket.CabLin6 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Linea6"), "")
            Ticket.CabLin7 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Linea7"), "")
            Ticket.Despedida = ExtraeCampo(dsTPV.Ticket.Rows(0)("Despedida"), "")
            Ticket.Publicidad = ExtraeCampo(dsTPV.Ticket.Rows(0)("Publicidad"), "")
            Ticket.Vendedor = ExtraeCampo(dsTPV.Ticket.Rows(0)("Vendedor"), False)
            Ticket.FechaHora = ExtraeCampo(dsTPV.Ticket.Rows(0)("FechaHora"), False)
            Ticket.Cajon = ExtraeCampo(dsTPV.Ticket.Rows(0)("Cajon"), True)
            ' The cutter and drawer command values are kept as numeric strings, one per column,
            ' rather than as a single byte array.
            Ticket.Cortador = ExtraeCampo(dsTPV.Ticket.Rows(0)("Cortador"), "0")
            Ticket.Corta1 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Corta1"), "29")
            Ticket.Corta2 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Corta2"), "86")
            Ticket.Corta3 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Corta3"), "0")
            Ticket.Corta4 = ExtraeCampo(dsTPV.Ticket.Rows(0)("Corta4"), "0")

            ' The drawer command spans ten separate columns, CodCajon1 to CodCajon10, each with
            ' its own default.
            Ticket.CodCajon1 = ExtraeCampo(dsTPV.Ticket.Rows(0)("CodCajon1"), "27")
            Ticket.CodCajon2 = ExtraeCampo(dsTPV.Ticket.Rows(0)("CodCajon2"), "112")
            Ticket.CodCajon3 = ExtraeCampo(dsTPV.Ticket.Rows(0)("CodCajon3"), "0")
            Ticket.CodCajon4 = ExtraeCampo(dsTPV.Ticket.Rows(0)("CodCajon4"), "50")
            Ticket.CodCajon5 = ExtraeCampo(dsTPV.Ticket.Rows(0)("CodCajon5"), "250")
            Ticket.CodCajon6 = ExtraeCampo(dsTPV.Ticket.Rows(0)("CodCajon6"), "255")
            Ticket.CodCajon7 = ExtraeCampo(dsTPV.Ticket.Rows(0)("CodCajon7"), "255")
            Ticket.CodCajon8 = ExtraeCampo(dsTPV.Ticket.Rows(0)("CodCajon8"), "255")
            Ticket.CodCajon9 = ExtraeCampo(dsTPV.Ticket.Rows(0)("CodCajon9"), "255")
            Ticket.CodCajon10 = ExtraeCampo(dsTPV.Ticket.Rows(0)("CodCajon10"), "0")

            Ticket.Ticket = ExtraeCampo(dsTPV.Ticket.Rows(0)("Ticket"), False)
            Ticket.Detallado = ExtraeCampo(dsTPV.Ticket.Rows(0)("Detallado"), False)
            Ticket.Visor = ExtraeCampo(dsTPV.Ticket.Rows(0)("Visor"), False)

            ' The column names here are BorraVisor1 to BorraVisor6, while the properties are
            ' BorrarVisor1 to BorrarVisor6. Renaming either side means updating this mapping.
            Ticket.BorrarVisor1 = ExtraeCampo(dsTPV.Ticket.Rows(0)("BorraVisor1"), "4")
            Ticket.BorrarVisor2 = ExtraeCampo(dsTPV.Ticket.Rows(0)("BorraVisor2"), "1")
            Ticket.BorrarVisor3 = ExtraeCampo(dsTPV.Ticket.Rows(0)("BorraVisor3"), "67")
            Ticket.BorrarVisor4 = ExtraeCampo(dsTPV.Ticket.Rows(0)("BorraVisor4"), "49")
            Ticket.BorrarVisor5 = ExtraeCampo(dsTPV.Ticket.Rows(0)("BorraVisor5"), "88")
            Ticket.BorrarVisor6 = ExtraeCampo(dsTPV.Ticket.Rows(0)("BorraVisor6"), "23")

            Ticket.MostrarDemoVisor = ExtraeCampo(dsTPV.Ticket.Rows(0)("MostrarDemoVisor"), False)

            Ticket.DemoVisor1 = ExtraeCampo(dsTPV.Ticket.Rows(0)("DemoVisor1"), "4")
            Ticket.DemoVisor2 = ExtraeCampo(dsTPV.Ticket.Rows(0)("DemoVisor2"), "1")
            Ticket.DemoVisor3 = ExtraeCampo(dsTPV.Ticket.Rows(0)("DemoVisor3"), "68")
            Ticket.DemoVisor4 = ExtraeCampo(dsTPV.Ticket.Rows(0)("DemoVisor4"), "51")
            Ticket.DemoVisor5 = ExtraeCampo(dsTPV.Ticket.Rows(0)("DemoVisor5"), "51")
            Ticket.DemoVisor6 = ExtraeCampo(dsTPV.Ticket.Rows(0)("DemoVisor6"), "23")

            Ticket.PubliVisor = ExtraeCampo(dsTPV.Ticket.Rows(0)("PubliVisor"), "")

            ' Port names are stored as plain strings. The display port here and the PDA port below
            ' both default to "COM1".
            Ticket.PuertoVisor = ExtraeCampo(dsTPV.Ticket.Rows(0)("PuertoVisor"), "COM1")

            Ticket.Lin1Visor = ExtraeCampo(dsTPV.Ticket.Rows(0)("Lin1Visor"), False)
            Ticket.Lin1VisorA = ExtraeCampo(dsTPV.Ticket.Rows(0)("Lin1VisorA"), "27")
            Ticket.Lin1VisorB = ExtraeCampo(dsTPV.Ticket.Rows(0)("Lin1VisorB"), "85")
            Ticket.Lin2Visor = ExtraeCampo(dsTPV.Ticket.Rows(0)("Lin2Visor"), False)
            Ticket.Lin2VisorA = ExtraeCampo(dsTPV.Ticket.Rows(0)("Lin2VisorA"), "27")
            Ticket.Lin2VisorB = ExtraeCampo(dsTPV.Ticket.Rows(0)("Lin2VisorB"), "")

            Ticket.LinFin = ExtraeCampo(dsTPV.Ticket.Rows(0)("LinFin"), "1")

            Ticket.verImagen = ExtraeCampo(dsTPV.Ticket.Rows(0)("verImagen"), False)

            ' The LectorPDA column feeds the property named PDA.
            Ticket.PDA = ExtraeCampo(dsTPV.Ticket.Rows(0)("LectorPDA"), False)
            Ticket.PuertoPDA = ExtraeCampo(dsTPV.Ticket.Rows(0)("PuertoPDA"), "COM1")
            Ticket.CajaACeroCierre = ExtraeCampo(dsTPV.Ticket.Rows(0)("CajaACeroCierre"), True)
            ' CambioCierre defaults to the number 0, while its neighbours default to Booleans.
            Ticket.CambioCierre = ExtraeCampo(dsTPV.Ticket.Rows(0)("CambioCierre"), 0)
            Ticket.PantallaCambioCierre = ExtraeCampo(dsTPV.Ticket.Rows(0)("PantallaCambioCierre"), True)
            Ticket.PuntosPorCantidad = ExtraeCampo(dsTPV.Ticket.Rows(0)("PuntosPorCantidad"), False)

            ' This is the same guard as for Ticket. The inserted row holds an empty printer name,
            ' so ImpresorasDef.Tickets ends up empty until one is configured.
            If dsTPV.Impresoras.Rows.Count <= 0 Then
                dsTPV.Impresoras.AddImpresorasRow("")
            End If
            ImpresorasDef.Tickets = ExtraeCampo(dsTPV.Impresoras.Rows(0)("Tickets"), "")

            ' The same DataSet instance used for the Terminal query is passed again here.
            ConsultaSQL("SELECT * FROM ConfiguracionTPV", dt)
            If dt.Tables(0).Rows.Count > 0 Then
                ' As with Terminal, if there are several ConfiguracionTPV rows, each one
                ' overwrites the previous values and the last row decides.
                For Each rw In dt.Tables(0).Rows

                    ComunTPV.ConfigTPV.ActualizarPrecios = ExtraeCampo(rw("ActualizarPrecios"), False)
                    ComunTPV.ConfigTPV.IAE = ExtraeCampo(rw("IAE"), False)
                    ComunTPV.ConfigTPV.UniNomArt = ExtraeCampo(rw("UniNomArt"), True)
                    ComunTPV.ConfigTPV.UniDescArt = ExtraeCampo(rw("UniDescArt"), False)
                    ComunTPV.ConfigTPV.UniRefFab = ExtraeCampo(rw("UniRefFab"), False)
                    ComunTPV.ConfigTPV.BeneficioDef = ExtraeCampo(rw("BeneficioDef"), False)
                    ComunTPV.ConfigTPV.Beneficio = ExtraeCampo(rw("Beneficio"), 0)
                    ' The FacPro1Iva column feeds IvaUnico. Further down, NombreArtFac feeds
                    ' TipoConcepto. Column names and property names differ in these places.
                    ComunTPV.ConfigTPV.IvaUnico = ExtraeCampo(rw("FacPro1Iva"), False)

                    ComunTPV.ConfigTPV.FicharJornada = ExtraeCampo(rw("FicharJornada"), False)
                    ComunTPV.ConfigTPV.FicharCambio = ExtraeCampo(rw("FicharCambio"), False)
                    ' BloqTPVFichador defaults to 30 here and in the empty-table branch below.
                    ComunTPV.ConfigTPV.BloqTPVFichador = ExtraeCampo(rw("BloqTPVFichador"), 30)
                    ComunTPV.ConfigTPV.TipoConcepto = ExtraeCampo(rw("NombreArtFac"), 1)
                    ComunTPV.ConfigTPV.IntroRefFabEntradas = ExtraeCampo(rw("IntroRefFabEntradas"), False)

                Next
            Else
                ' This branch assigns the same defaults as the ExtraeCampo fallbacks above. For
                ' example, UniNomArt is True and TipoConcepto is 1 in both places. A default
                ' changed in one place must be changed in the other, or the result will depend on
                ' whether the table has rows.
                ComunTPV.ConfigTPV.ActualizarPrecios = False
                ComunTPV.ConfigTPV.IAE = False
                ComunTPV.ConfigTPV.UniNomArt = True
                ComunTPV.ConfigTPV.UniDescArt = False
                ComunTPV.ConfigTPV.UniRefFab = False
                ComunTPV.ConfigTPV.BeneficioDef = False
                ComunTPV.ConfigTPV.Beneficio = 0
                ComunTPV.ConfigTPV.IvaUnico = False
                ComunTPV.ConfigTPV.FicharJornada = False
                ComunTPV.ConfigTPV.FicharCambio = False
                ComunTPV.ConfigTPV.BloqTPVFichador = 30
                ComunTPV.ConfigTPV.TipoConcepto = 1
                ComunTPV.ConfigTPV.IntroRefFabEntradas = False
            End If
        End If
    End Sub


#End Region

End Class
