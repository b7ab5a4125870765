' Annuls tickets, cash closings and cash entry/exit movements from the form's three tabs, and
' adjusts article stock when tickets are undone or applied. VerTicket and Eliminar choose their
' action from TabControl1.SelectedIndex, and Eliminar asks for confirmation before calling one of
' the three Anular routines. AnularTicket works on Conexion2 without a transaction: for each
' ticket it takes back the client's points, reverses stock through SumaStock, deletes the ticket
' rows and unlinks repairs and serial numbers. Closings and entry/exit movements are deleted
' inside a single transaction on Conexion. SumaStock needs a connection that is already open.
Imports System.Data.SqlClient
Imports GarreTo
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Partial Public Class frmTicketsControl
    Inherits System.Windows.Forms.Form

#Region "Funciones de botones"

    ''' <summary>
    ''' An index of 0 or below, including -1 when no tab is selected, shows the ticket dialog
    ''' without blocking the form. Index 1 opens the cash control dialog modally, and any other
    ''' index does nothing.
    ''' </summary>
    Private Sub VerTicket()
        If TabControl1.SelectedIndex <= 0 Then
            If Tabla.SelectedItems.Count <> 1 Then
                MsgBox("Seleccione un ticket para poder verlo", MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim dialogo As New dlgVerTicket
            dialogo.Owner = Me
            dialogo.CodTicket = Tabla.SelectedItems(0).SubItems(1).Text
            ' Codes starting with "D" are returns, so only the caption changes; the dialog
            ' receives the same code either way.
            If Mid(Tabla.SelectedItems(0).SubItems(1).Text, 1, 1) = "D" Then
                dialogo.Text = "Devolución Nº " & Tabla.SelectedItems(0).SubItems(1).Text
            Else
                dialogo.Text = "Ticket Nº " & Tabla.SelectedItems(0).SubItems(1).Text
            End If
            dialogo.Show()
        ElseIf TabControl1.SelectedIndex = 1 Then
            If lstCierres.SelectedItems.Count = 1 Then
                Dim dialogo As New dlgControlCaja
                dialogo.Owner = Me
                ' Builds a SQL fragment from the closing's Fila column, which limits the dialog to
                ' rows whose Fila compares as a string below it. For example, Fila 000123 gives "
                ' AND Fila < '000123'".
                dialogo.CierreIndicado = " AND Fila < '" & lstCierres.SelectedItems(0).SubItems(1).Text & "'"
                dialogo.FechaCierre = CDate(lstCierres.SelectedItems(0).SubItems(2).Text)
                dialogo.LetraSerie = cmbSeriesCierres.Text
                dialogo.CodCajon = lstCierres.SelectedItems(0).SubItems(4).Text
                dialogo.TerminalIni = lstCierres.SelectedItems(0).SubItems(3).Text
                ' These combos are locked so the dialog stays on the terminal, series and drawer
                ' of the selected closing.
                dialogo.cmbTerminales.Enabled = False
                dialogo.cmbSerie.Enabled = False
                dialogo.cmbCajones.Enabled = False
                dialogo.lblNumCierre.Text = lstCierres.SelectedItems(0).SubItems(cNumCierre.Index).Text
                dialogo.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tab 0 annuls tickets and tab 1 annuls closings. Any other index, including -1, falls through
    ''' to entry/exit movements. Nothing happens when the list for that tab has no selection.
    ''' </summary>
    Private Sub Eliminar()
        If TabControl1.SelectedIndex = 0 Then
            If Tabla.SelectedItems.Count >= 1 Then
                Dim res As MsgBoxResult = MsgBox("¿Está seguro de anular el/los ticket/tickets seleccionado?", MsgBoxStyle.YesNo)
                If res = MsgBoxResult.Yes Then
                    AnularTicket()
                End If
            End If
        ElseIf TabControl1.SelectedIndex = 1 Then
            If lstCierres.SelectedItems.Count >= 1 Then
                Dim res As MsgBoxResult = MsgBox("¿Está seguro de anular el/los cierres seleccionados?" & Chr(13) & Chr(10) & _
                                                 "Esta acción no elimina ningún ticket ni movimiento perteneciente a los cierres eliminados.", _
                                                 MsgBoxStyle.YesNo)
                If res = MsgBoxResult.Yes Then
                    AnularCierres()
                End If
            End If
        Else
            If lstEntSal.SelectedItems.Count >= 1 Then
                Dim res As MsgBoxResult = MsgBox("¿Está seguro de anular el/los Movimiento/s de entrada/salida seleccionados?" & Chr(13) & Chr(10) & _
                                                 "Esta acción no elimina ningún ticket ni movimiento perteneciente a los cierres eliminados.", _
                                                 MsgBoxStyle.YesNo)
                If res = MsgBoxResult.Yes Then
                    AnularEntSal()
                End If
            End If
        End If
    End Sub


#End Region

    Private Sub AnularTicket()
        Dim comm As SqlCommand = Conexion2.CreateCommand
        Dim orden As String
        ' The connection is opened before the Try, so the Finally that closes it only covers work
        ' done after a successful Open.
        Conexion2.Open()
        comm.Connection = Conexion2
        Try
            Dim reglines As Double
            Dim dataset As New DataSet
            Dim articulo As New DataSet
            For Each elemento As ListViewItem In Tabla.SelectedItems
                Dim da As DataSet
                da = ConsultaPorTicket(Conexion2, "Select puntos,Cliente From CabTicket  WHERE NTicket=@NTicket", elemento.SubItems(1).Text)
                If da.Tables(0).Rows.Count > 0 Then
                    ' Points earned on the ticket are subtracted from the client's total. For
                    ' example, a ticket worth 15 points for client C lowers C's puntos by 15.
                    If ExtraeCampo(da.Tables(0).Rows(0).Item("puntos"), 0) <> 0 Then
                        Using cmdPuntos As SqlCommand = Conexion2.CreateCommand
                            cmdPuntos.CommandText = "Update clientes set puntos = puntos-@Puntos where ncliente=@Cliente"
                            cmdPuntos.Parameters.AddWithValue("@Puntos", ExtraeCampo(da.Tables(0).Rows(0).Item("puntos"), 0))
                            cmdPuntos.Parameters.AddWithValue("@Cliente", ExtraeCampo(da.Tables(0).Rows(0).Item("Cliente"), ""))
                            cmdPuntos.ExecuteNonQuery()
                        End Using
                    End If
                End If
                articulo = ConsultaPorTicket(Conexion2, "select * from Tickets where NTicket=@NTicket order by indice ", elemento.SubItems(1).Text)
                For Each Articulos As DataRow In articulo.Tables(0).Rows
                    reglines = ExtraeCampo(Articulos.Item("Cantidad"), 0)
                    ' This reverses the ticket's stock effect. A sale of 3 units puts Stock back
                    ' up by 3, and a return ("D") of 2 units takes Stock down by 2. RegularStock
                    ' applies the opposite signs.
                    If Mid(elemento.SubItems(1).Text, 1, 1) = "D" Then
                        SumaStock(Conexion2, ExtraeCampo(Articulos.Item("CodArticulo"), ""), -reglines)
                    Else
                        SumaStock(Conexion2, ExtraeCampo(Articulos.Item("CodArticulo"), ""), reglines)
                    End If
                Next
                ' The same command is reused for every ticket, so the previous ticket's @NTicket
                ' must be cleared before it is added again.
                comm.Parameters.Clear()
                comm.Parameters.AddWithValue("@NTicket", elemento.SubItems(1).Text)
                ' There is no transaction, so each statement takes effect as soon as it runs. If
                ' an exception occurs, everything already executed for earlier tickets and for
                ' this ticket stays applied.
                orden = "DELETE FROM CabTicket WHERE NTicket=@NTicket"
                comm.CommandText = orden
                comm.ExecuteNonQuery()
                orden = "DELETE FROM Tickets WHERE NTicket=@NTicket"
                comm.CommandText = orden
                comm.ExecuteNonQuery()
                orden = "DELETE FROM Movimientos WHERE Ticket=@NTicket"
                comm.CommandText = orden
                comm.ExecuteNonQuery()
                ' Repairs and serial numbers are kept but no longer point to the deleted ticket.
                orden = "UPDATE Reparaciones SET NTicket = NULL WHERE NTicket=@NTicket"
                comm.CommandText = orden
                comm.ExecuteNonQuery()
                'Se deja de asociar los números de serie
                orden = "UPDATE NumerosSerie SET NTicket = NULL WHERE NTicket=@NTicket"
                comm.CommandText = orden
                comm.ExecuteNonQuery()
            Next
            ' Removing an item shrinks SelectedItems, so index 0 is removed repeatedly until the
            ' selection is empty. Items are only removed once every selected ticket has been
            ' processed without error.
            Do While Tabla.SelectedItems.Count > 0
                Tabla.Items.Remove(Tabla.SelectedItems(0))
            Loop
        Catch ex As Exception
            MsgBox("Ha ocurrido el siguiente error: " & ex.Message & _
                   Chr(13) & Chr(10) & "No se han podido eliminar los tickets seleccionados", MsgBoxStyle.Critical)

            ' After a failure, the table is rebuilt from the database so it shows whatever
            ' deletions did go through.
            GeneraTabla()
        Finally
            Conexion2.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Each selected closing is identified by its Fila value in Movimientos, and only that row is
    ''' deleted.
    ''' </summary>
    Private Sub AnularCierres()
        Dim comm As SqlCommand
        Dim orden As String
        Dim dataset As New DataSet
        comm = Conexion.CreateCommand
        Conexion.Open()
        ' The transaction is named so that Rollback can refer to the same name.
        Dim transaccion As SqlTransaction = Conexion.BeginTransaction(IsolationLevel.ReadCommitted, _
                                                                        "Transaccion")
        comm.Connection = Conexion
        comm.Transaction = transaccion
        Try
            For Each elemento As ListViewItem In lstCierres.SelectedItems
                comm.Parameters.Clear()
                comm.Parameters.AddWithValue("@Fila", elemento.SubItems(1).Text)
                orden = "DELETE FROM Movimientos WHERE Fila=@Fila"
                comm.CommandText = orden
                comm.ExecuteNonQuery()
            Next
            ' The list is changed only after the commit, so it still matches the database when any
            ' delete fails and everything is rolled back.
            transaccion.Commit()
            Do While lstCierres.SelectedItems.Count > 0
                lstCierres.Items.Remove(lstCierres.SelectedItems(0))
            Loop
        Catch ex As Exception
            Try
                transaccion.Rollback("Transaccion")
            Catch oEx As Exception
                ' SqlTransaction.Connection becomes Nothing once the transaction is no longer
                ' usable. In that case a failed rollback is not reported, and only the original
                ' error is shown.
                If Not transaccion.Connection Is Nothing Then
                    MsgBox("Hubo el siguiente error deshaciendo los cambios: " & oEx.Message, MsgBoxStyle.Critical)
                End If
            End Try
            MsgBox("Ha ocurrido el siguiente error: " & ex.Message & _
                   Chr(13) & Chr(10) & "No se han podido eliminar los cierres seleccionados", MsgBoxStyle.Critical)
        Finally
            Conexion.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same transactional pattern as AnularCierres, but for the rows selected in
    ''' lstEntSal.
    ''' </summary>
    Private Sub AnularEntSal()
        Dim comm As SqlCommand
        Dim orden As String
        Dim dataset As New DataSet
        comm = Conexion.CreateCommand
        Conexion.Open()
        Dim transaccion As SqlTransaction = Conexion.BeginTransaction(IsolationLevel.ReadCommitted, _
                                                                        "Transaccion")
        comm.Connection = Conexion
        comm.Transaction = transaccion
        Try
            For Each elemento As ListViewItem In lstEntSal.SelectedItems
                comm.Parameters.Clear()
                comm.Parameters.AddWithValue("@Fila", elemento.SubItems(1).Text)
                orden = "DELETE FROM Movimientos WHERE Fila=@Fila"
                comm.CommandText = orden
                comm.ExecuteNonQuery()
            Next
            transaccion.Commit()
            Do While lstEntSal.SelectedItems.Count > 0
                lstEntSal.Items.Remove(lstEntSal.SelectedItems(0))
            Loop
        Catch ex As Exception
            Try
                transaccion.Rollback("Transaccion")
            Catch oEx As Exception
                If Not transaccion.Connection Is Nothing Then
                    MsgBox("Hubo el siguiente error deshaciendo los cambios: " & oEx.Message, MsgBoxStyle.Critical)
                End If
            End Try
            MsgBox("Ha ocurrido el siguiente error: " & ex.Message & _
                   Chr(13) & Chr(10) & "No se han podido eliminar los movimientos seleccionados", MsgBoxStyle.Critical)
        Finally
            Conexion.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Applies a ticket's stock effect, which is the reverse of AnularTicket. A normal ticket of 4
    ''' units lowers Stock by 4, and a return raises it by 4.
    ''' </summary>
    Public Sub RegularStock(ByVal AñaTicket As String, ByVal Devolucion As Boolean)
        ' Se utiliza para actualizar el stock de los artículos de un ticket, cuyo
        ' número debe llegar como parámetro. Devolución especifica si
        ' se trata de un Ticket normal o de una devolución.
        Dim conjuntodatos As DataSet
        ' The connection is opened only if it is closed, and closed only if it was opened here, so
        ' a caller that already holds Conexion open keeps it open.
        Dim yaAbierta As Boolean = (Conexion.State = ConnectionState.Open)
        If Not yaAbierta Then Conexion.Open()
        Try
            conjuntodatos = ConsultaPorTicket(Conexion, "select * from Tickets where NTicket=@NTicket order by indice ", AñaTicket)
            Dim reglines As Double
            For Each Articulos As DataRow In conjuntodatos.Tables(0).Rows
                reglines = ExtraeCampo(Articulos.Item("Cantidad"), 0)
                If Devolucion Then
                    SumaStock(Conexion, ExtraeCampo(Articulos.Item("CodArticulo"), ""), reglines)
                Else
                    SumaStock(Conexion, ExtraeCampo(Articulos.Item("CodArticulo"), ""), -reglines)
                End If
            Next
        Finally
            If Not yaAbierta Then Conexion.Close()
        End Try
        ' Runs after the Finally, so it is never reached when the query or a stock update throws.
        conjuntodatos.Clear()
    End Sub

    Private Function ConsultaPorTicket(ByVal conexionTicket As SqlConnection, ByVal consulta As String, ByVal codTicket As String) As DataSet
        Dim datos As New DataSet
        Using cmd As SqlCommand = conexionTicket.CreateCommand
            cmd.CommandText = consulta
            cmd.Parameters.AddWithValue("@NTicket", codTicket)
            Using adaptador As New SqlDataAdapter(cmd)
                adaptador.Fill(datos)
            End Using
        End Using
        Return datos
    End Function

    ''' <summary>
    ''' Adds a signed quantity to the article's Stock. A negative quantity subtracts, and an article
    ''' code that matches no row changes nothing. The connection must already be open.
    ''' </summary>
    Private Sub SumaStock(ByVal conexionStock As SqlConnection, ByVal codArticulo As String, ByVal cantidad As Double)
        Using cmd As SqlCommand = conexionStock.CreateCommand
            cmd.CommandText = "update Articulos set Stock=Stock+@Cantidad where NArticulo=@NArticulo"
            cmd.Parameters.AddWithValue("@Cantidad", cantidad)
            cmd.Parameters.AddWithValue("@NArticulo", codArticulo)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Recoge en el ComboBox cmbCajon los códigos de los cajones que tienen asignaciones
    Private Sub RellenaCajones()
        Dim da As New DataSet
        cmbCajon.Items.Clear()
        ' Movements with a null drawer code are grouped and listed under '01'.
        ConsultaSQL("SELECT isnull(CodCajon,'01') as CodCajon FROM Movimientos GROUP BY isnull(CodCajon,'01') ORDER BY CodCajon", da)
        If da.Tables(0).Rows.Count > 0 Then
            For Each elemento As DataRow In da.Tables(0).Rows
                cmbCajon.Items.Add(ExtraeCampo(elemento.Item("CodCajon"), "01"))
            Next
        End If
        ' FindStringExact returns -1 when CodigoCajon is not in the list. In that case the first
        ' drawer is selected, provided the list is not empty.
        cmbCajon.SelectedIndex = cmbCajon.FindStringExact(CodigoCajon)
        If cmbCajon.Items.Count > 0 And cmbCajon.SelectedIndex < 0 Then
            cmbCajon.SelectedIndex = 0
        End If
    End Sub

#Region "Eventos del Formulario"

    Private Sub frmTicketsControl_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub frmTicketsControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
        ' Both flags are cleared while the combos are filled and the defaults are set. They are
        ' set again just before GeneraTabla builds the table.
        Evento = False
        EventoCombo = False
        RellenaTerminales()
        RellenaCajones()
        RellenaVendedores()

        cmbSerie.SelectedIndex = 0
        cmbFiltro.SelectedIndex = 0
        cmbSeriesCierres.SelectedIndex = 0
        cmbSerieEntSal.SelectedIndex = 0
        ' The day and month are both 01, so the date parses the same under either day/month order.
        ' Tickets and closings start from January 1 of the current year.
        dpDesde.Value = CDate("01/01/" & Now.Year)
        dpDesdeCierres.Value = CDate("01/01/" & Now.Year)
        ' Entry/exit movements default to the last month instead of the whole year.
        dpDesdeEntSal.Value = Now.AddMonths(-1)
        Evento = True
        EventoCombo = True
        GeneraTabla()
        Bloquear()
        OpcionNinguno.Focus()
        calculaTotales()
    End Sub

#End Region

#Region "Funciones a la hora de marcar un filtro"

    ''' <summary>
    ''' Showing the panel does not reload anything. Hiding it rebuilds the table, so the list no
    ''' longer depends on the filter options.
    ''' </summary>
    Private Sub OpcionFiltrar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpcionFiltrar.CheckedChanged
        If OpcionFiltrar.Checked Then
            pFiltro.Visible = True
        Else
            pFiltro.Visible = False
            GeneraTabla()
        End If
    End Sub

#End Region

End Class
