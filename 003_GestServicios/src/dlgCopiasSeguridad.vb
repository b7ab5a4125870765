Imports System.Data.SqlClient

''' <summary>
''' Copia de seguridad y restauración de la base de datos BaseDatosApli en un fichero del servidor.
''' La abre dlgConfigSQL con Conexion apuntando a la base master de ese servidor.
''' </summary>
Public Class dlgCopiasSeguridad
    Inherits System.Windows.Forms.Form

    Private Sub dlgCopiasSeguridad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
        lbBaseDatos.Text = BaseDatosApli
        ' The default file is BaseDatosApli_yyyyMMdd.bak in the program folder, with today's date.
        ' The statement hands the path to the server, which resolves it on its own machine.
        txtFichero.Text = Application.StartupPath & "\" & BaseDatosApli & "_" & Format(Now, "yyyyMMdd") & ".bak"
    End Sub

    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        ' The file dialog starts at the current name, and the box changes only if the user
        ' confirms.
        abrirFichero.FileName = txtFichero.Text
        If abrirFichero.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFichero.Text = abrirFichero.FileName
        End If
    End Sub

    ''' <summary>
    ''' Ejecuta la sentencia de copia o de restauración con el fichero como parámetro @Fichero. Si
    ''' hay un error se muestra y devuelve False.
    ''' </summary>
    Private Function EjecutarCopia(ByVal Sentencia As String) As Boolean
        ' Both operations run through here on the shared Conexion, which must be closed on entry.
        ' It is opened for the single statement and closed again in Finally, and the Finally also
        ' runs after each Return.
        Dim Comando As New SqlCommand(Sentencia, Conexion)
        ' Only the file path can be a parameter. The database name has to go into the statement
        ' text.
        Comando.Parameters.AddWithValue("@Fichero", txtFichero.Text)
        ' A timeout of 0 makes the command wait with no limit, because a backup or restore can run
        ' long.
        Comando.CommandTimeout = 0
        Me.Cursor = Cursors.WaitCursor
        Try
            Conexion.Open()
            Comando.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox("No se ha podido completar la operación, sucedió el siguiente error:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        Finally
            Conexion.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopia.Click
        If txtFichero.Text = "" Then
            MsgBox("Indique el fichero de la copia de seguridad", MsgBoxStyle.Information)
            SetFocus2(txtFichero)
            Exit Sub
        End If
        ' The name is bracketed with any ] doubled, so a]b becomes [a]]b]. WITH INIT overwrites
        ' the backup sets already in the file.
        If EjecutarCopia("BACKUP DATABASE [" & Replace(BaseDatosApli, "]", "]]") & "] TO DISK = @Fichero WITH INIT") Then
            MsgBox("Copia de seguridad realizada correctamente.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestaurar.Click
        If txtFichero.Text = "" Then
            MsgBox("Indique el fichero de la copia de seguridad", MsgBoxStyle.Information)
            SetFocus2(txtFichero)
            Exit Sub
        End If
        ' Answering No leaves without touching anything, since the restore replaces every table.
        If MsgBox("Se sustituirán todos los datos de la base de datos " & BaseDatosApli & " por los de la copia. ¿Desea continuar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' WITH REPLACE lets the restore overwrite the existing database. SQL Server refuses it
        ' while the database is in use, and EjecutarCopia then shows that error.
        If EjecutarCopia("RESTORE DATABASE [" & Replace(BaseDatosApli, "]", "]]") & "] FROM DISK = @Fichero WITH REPLACE") Then
            MsgBox("Base de datos restaurada correctamente.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

End Class
