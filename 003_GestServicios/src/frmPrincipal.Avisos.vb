' Holds assorted helpers and background handlers for the main form. Two helpers build the next
' subfamily or group code by querying the highest numeric suffix. The status timer animates a
' progress bar from the shared estadoVisible and cadenaEstado values. The print timer prints
' delivery notes flagged as pending and clears each flag. Avisos loops forever on its own thread,
' reloading maintenance data and raising tray balloons whose click opens the maintenance window,
' while the serial scanner handler stores each reading in DatosEscaner.
Imports System.Threading
Imports System.Data.SqlClient

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form


#Region "Funciones varias"
    Private Function AsignarCodigoSubfamilia(ByVal NFamilia As String) As String
        Dim DsAux As DataSet
        Dim FilaSubfamilia As DataRow
        Dim existe As Boolean
        ' Characters 3–4 of NSubfamilia are the numeric suffix, so MAX+1 gives the next free
        ' number; for NFamilia "AB" with "AB01" and "AB02" stored, the query returns 3 and the
        ' result is "AB03". An aggregate without GROUP BY yields one row, so the loop runs once.
        ConsultaSQL("SELECT MAX(substring(NSubfamilia,3,2))+1 FROM Subfamilias WHERE NFamilia='" & Replace(NFamilia, "'", "''") & "'", DsAux, ConSQL, True)

        For Each FilaSubfamilia In DsAux.Tables(0).Rows
            existe = IsDBNull(FilaSubfamilia(0))
            ' With no subfamilies, MAX returns NULL and numbering starts at "01"; otherwise Format
            ' "00" pads single digits.
            If existe Then
                AsignarCodigoSubfamilia = NFamilia & "01"
            Else
                AsignarCodigoSubfamilia = NFamilia & Format(ExtraeCampo(FilaSubfamilia(0), "01"), "00")
            End If
        Next
    End Function

    Private Function AsignarCodigoGrupo(ByVal NFamilia As String, ByVal NSubfamilia As String) As String
        Dim DsAux As DataSet
        Dim FilaGrupo As DataRow
        Dim existe As Boolean
        ' Same scheme one level down: characters 5–6 of NGrupo follow the subfamily code, so with
        ' "AB0301" stored under "AB03" the result is "AB0302".
        ConsultaSQL("SELECT MAX(substring(NGrupo,5,2))+1 FROM Grupos WHERE NSubfamilia='" & Replace(NSubfamilia, "'", "''") & "' AND NFamilia='" & Replace(NFamilia, "'", "''") & "'", DsAux, ConSQL, True)

        For Each FilaGrupo In DsAux.Tables(0).Rows
            existe = IsDBNull(FilaGrupo(0))
            If existe Then
                AsignarCodigoGrupo = NSubfamilia & "01"
            Else
                AsignarCodigoGrupo = NSubfamilia & Format(ExtraeCampo(FilaGrupo(0), "01"), "00")
            End If
        Next
    End Function
#End Region

#Region "TextBox status"
    Private Sub tmrEstado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEstado.Tick
        ' While the bar is shown, each tick advances it by one and wraps to 0 at Maximum, giving a
        ' looping busy animation.
        If BarraProgreso.Visible Then
            If BarraProgreso.Value < BarraProgreso.Maximum Then
                BarraProgreso.Value += 1
            Else
                BarraProgreso.Value = 0
            End If
        Else
            ' A request to show status while the bar is hidden resets it to 0 of 100 before it
            ' appears below.
            If estadoVisible Then
                BarraProgreso.Value = 0
                BarraProgreso.Maximum = 100
            End If
        End If

        If estadoVisible Then
            lbProgreso.Visible = True
            lbProgreso.Text = cadenaEstado
            BarraProgreso.Visible = True
        Else
            lbProgreso.Visible = False
            BarraProgreso.Visible = False
        End If

    End Sub
#End Region

#Region "Imprimir albaranes"

    '=============================================================================================================
    'Imprime los documentos que se han pasado al timer (incluida en la declaración de cada formulario)
    '=============================================================================================================
    Private Sub tmrImprimir_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrImprimir.Tick
        Dim CNuevaNSql As SqlConnection 'Conexión CntSQL
        Dim Ds As DataSet
        Dim fila As DataRow
        Try

            ' A fresh connection is built on each tick from CadenaConexion.
            CNuevaNSql = New SqlClient.SqlConnection(CadenaConexion)

            ConsultaSQL("Select * from Albaranes Where PendienteImprimir='True'", Ds, CNuevaNSql, True)

            For Each fila In Ds.Tables(0).Rows

                ImprimirAlbaranMatricial(CStr(ExtraeCampo(fila.Item("NAlbaran"), "")))
                ' The flag is cleared only after the note is printed, so the next tick does not
                ' print it again.
                EjecutaSQL("Update Albaranes Set PendienteImprimir='False' Where NAlbaran='" & Replace(CStr(ExtraeCampo(fila.Item("NAlbaran"), "")), "'", "''") & "'", CNuevaNSql, True, True)
            Next

        Catch ex As Exception
            ' Any error stops the remaining rows for this tick; those keep PendienteImprimir set
            ' and are picked up on a later tick.
            Exit Try
        End Try


    End Sub
#End Region

    Private Sub btnAcercaDe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcercaDe.Click
        Dim frmAcercaDe As New dlgAcercaDe
        frmAcercaDe.Owner = Me
        frmAcercaDe.ShowDialog()
    End Sub

    '=================================================================================================================================
    'Muestra los avisos de mantenimientos de clientes de forma que el programa se este ejecutando
    'Se ejecuta en segundo plano para que no bloquee la interface gráfica del usuario
    '=================================================================================================================================
    Private Sub Avisos()
        ' The loop never ends, so Avisos must run on a thread other than the UI thread.
        Do While True 'Siempre se estará ejecutando hasta que todo el sistema sea eliminado.
            ' Maintenance data is reloaded every cycle, even when the permission check then fails.
            CargaDatosMantenimientos()
            If ValidarPermiso("MANTENIMIENTOS", "", False) Then
                MuestraAvisos()
            End If
            ' A 1,800,000 ms pause gives one check every 30 minutes.
            Thread.Sleep(1800000) 'Espera 30 minutos para volver hacer el proceso de muestreo.
        Loop

    End Sub

    Private Sub MuestraAvisos()
        'Tabla de facturas para avisar
        Dim dsFacturas As New DataSet
        For Each dr As DataRow In dsMant.AvisosMantenimientos.Rows
            ' A notice fires once today reaches FechaFacturacion minus DiasAviso; with a billing
            ' date on the 20th and 5 days' notice, balloons start on the 15th and repeat every
            ' cycle after.
            If (CDate(ExtraeCampo(dr.Item("FechaFacturacion"), ""))).AddDays(-ExtraeCampo(dr.Item("DiasAviso"), "")) <= Now.ToShortDateString Then
                NotifyIcon1.ShowBalloonTip(1000, "Facturación de mantenimientos", "Aviso de facturación de mantenimiento " & ExtraeCampo(dr.Item("Nombre"), "") & " del cliente " & ExtraeCampo(dr.Item("NombreCliente"), "") & " para la fecha " & ExtraeCampo(dr.Item("FechaFacturacion"), "") & vbCrLf & "(Click para ir a la pantalla de mantenimientos)", ToolTipIcon.Info)
                ' The pause keeps one balloon from replacing the previous one at once; it blocks
                ' the Avisos thread, not the UI.
                Thread.Sleep(5000) 'Espera 5 segundos para volver manda el siguiente aviso
            End If
        Next

    End Sub

    Private Sub NotifyIcon1_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClicked
        ' A click on any maintenance balloon opens the maintenance window.
        AbrirVentana("frmMantenimientos", False, "")
    End Sub

    Private Sub escaner_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles escaner.DataReceived
        ' DataReceived can fire before the whole scan has arrived; waiting 500 ms lets
        ' ReadExisting collect the full code.
        Thread.Sleep(500)
        DatosEscaner = escaner.ReadExisting.Trim
    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click
        Dim frmRegistroVersiones As New dlgRegistroVersiones
        frmRegistroVersiones.Owner = Me
        frmRegistroVersiones.ShowDialog()
    End Sub

    Private Sub tmrAvisos_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAvisos.Tick

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim dlgAsignacion As New dlgAsignacionCampos
        dlgAsignacion.Owner = Me
        dlgAsignacion.ShowDialog()
    End Sub

    ''' <summary>
    ''' Holds the same three values passed to AbrirVentana: a form name, a dialog flag and a
    ''' parameter string.
    ''' </summary>
    Public Structure DatoNodo
        Public Formulario As String
        Public Dialogo As Boolean
        Public Parametro As String
    End Structure
End Class
