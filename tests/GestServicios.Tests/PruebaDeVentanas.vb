Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports GestServicios

' The tests open forms and share the program's globals: one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the tests of 003's windows share: a database of the SQL Server stand-in made by ActuBD.sql, and
''' the modal windows that a test opens, answered in order from a timer of the UI thread (any other message box is
''' closed and its text kept in Mensajes).</summary>
Public MustInherit Class PruebaDeVentanas
    Implements IDisposable

    Protected Const Servidor As String = "data source=(local)\DISCOM;user id=sa;pwd=x;"
    Private Shared ReadOnly Creadas As New HashSet(Of String)
    Protected ReadOnly Base As String
    Protected ReadOnly Mensajes As New List(Of String)
    Private ReadOnly Respuestas As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Vistas As New HashSet(Of Form)
    Private Fallo As Exception
    Private ReadOnly Esperando As New Dictionary(Of Form, Date)
    Private WithEvents Reloj As New Timer With {.Interval = 50}

    ''' <summary>The database Base, made the first time with the tables of ActuBD.sql, becomes the program's
    ''' connection.</summary>
    Protected Sub New(ByVal Base As String)
        Me.Base = Base
        If Creadas.Add(Base) Then
            Ejecuta("IF EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = '" & Base & "') DROP DATABASE " & Base, "master")
            Ejecuta("CREATE DATABASE " & Base, "master")
            ' Split as frmSplash.ActualizarBD splits it.
            Dim Guion As String = File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(ModuloComun).Assembly.Location), "ActuBD.sql"))
            For Each Sentencia In Guion.Replace("GO" & vbCrLf, ";").Split(";"c)
                If Sentencia.Trim <> "" Then Ejecuta(Sentencia)
            Next
        End If
        ModuloComun.Conexion = New SqlConnection(Servidor & "initial catalog=" & Base & ";")
        AddHandler Application.ThreadException, AddressOf ErrorDeVentana
        Reloj.Start()
    End Sub

    ''' <summary>An exception in a window's event (Mono would show it in a dialog) fails the test.</summary>
    Private Sub ErrorDeVentana(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        If Fallo Is Nothing Then Fallo = e.Exception
    End Sub

    ''' <summary>The windows the program leaves undisposed are disposed here: Mono's finalizer of an owned form lays
    ''' out its owner with fonts already finalized and ends the process.</summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Reloj.Stop()
        RemoveHandler Application.ThreadException, AddressOf ErrorDeVentana
        For Each f As Form In Application.OpenForms
            Vistas.Add(f)
        Next
        For Each f In Vistas
            If Not f.IsDisposed Then f.Dispose()
        Next
        If Fallo IsNot Nothing Then Throw New Exception("Al responder a una ventana", Fallo)
    End Sub

    Protected Sub Ejecuta(ByVal sql As String, Optional ByVal EnBase As String = Nothing)
        Using cn As New SqlConnection(Servidor & "initial catalog=" & If(EnBase, Base) & ";"), cmd As New SqlCommand(sql, cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Protected Function Consulta(ByVal sql As String) As DataTable
        Dim tabla As New DataTable
        Using da As New SqlDataAdapter(sql, Servidor & "initial catalog=" & Base & ";")
            da.Fill(tabla)
        End Using
        Return tabla
    End Function

    Protected Function Valor(ByVal sql As String) As Double
        Return CDbl(Consulta(sql).Rows(0)(0))
    End Function

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        For Each f As Form In Application.OpenForms
            Vistas.Add(f)
            ' A window that is still being made or closed has no handle to post to: it is seen at the next tick.
            If Not f.Visible OrElse Not f.Modal OrElse Not f.IsHandleCreated Then Continue For
            If Respuestas.Count > 0 AndAlso Respuestas.Peek.Key(f) Then
                ' Posted, not run here: Mono's timer does not tick again inside its own Tick, and the answer may
                ' open the next modal window.
                Dim Accion = Respuestas.Dequeue().Value
                f.BeginInvoke(Sub()
                                  Try
                                      Accion(f)
                                  Catch ex As Exception
                                      ' A failed check closes the window, so the test goes on to its end and fails there.
                                      If Fallo Is Nothing Then Fallo = ex
                                      f.Close()
                                  End Try
                              End Sub)
                Exit For
            ElseIf EsMensaje(f) Then
                Mensajes.Add(Texto(f))
                f.DialogResult = DialogResult.OK
                Exit For
            ElseIf Not Esperando.ContainsKey(f) Then
                Esperando(f) = Now
            ElseIf Now - Esperando(f) > TimeSpan.FromSeconds(60) Then
                ' A window the test does not answer would wait for ever: it fails the test instead.
                If Fallo Is Nothing Then Fallo = New Exception("Ventana sin respuesta: " & f.GetType.Name & " (" & f.Text & ")")
                f.Close()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>The next modal window of type T gets this action.</summary>
    Protected Sub Responder(Of T As Form)(ByVal Accion As Action(Of T))
        Respuestas.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) Accion(DirectCast(f, T))))
    End Sub

    ''' <summary>The next message box of the program is answered with the given button.</summary>
    Protected Sub Contestar(ByVal Respuesta As DialogResult)
        Respuestas.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(AddressOf EsMensaje, Sub(f)
                                                                                                               Mensajes.Add(Texto(f))
                                                                                                               f.DialogResult = Respuesta
                                                                                                           End Sub))
    End Sub

    Private Shared Function EsMensaje(ByVal f As Form) As Boolean
        Return f.GetType.Name = "MessageBoxForm"
    End Function

    Private Shared Function Texto(ByVal f As Form) As String
        Dim Campo = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(Campo Is Nothing, f.Text, CStr(Campo.GetValue(f)))
    End Function

    ''' <summary>The form's control of that name (the designer's fields are Friend).</summary>
    Protected Shared Function Ctl(Of T As Control)(ByVal f As Control, ByVal Nombre As String) As T
        Return DirectCast(f.Controls.Find(Nombre, True)(0), T)
    End Function

    Protected Shared Sub Pulsar(ByVal f As Control, ByVal Boton As String)
        Ctl(Of Button)(f, Boton).PerformClick()
    End Sub

    ''' <summary>Lets the windows' timers and threads run until the condition holds or the seconds are up; says whether
    ''' it holds.</summary>
    Protected Shared Function Esperar(ByVal Condicion As Func(Of Boolean), Optional ByVal Segundos As Integer = 10) As Boolean
        Dim Fin = Now.AddSeconds(Segundos)
        Do Until Condicion() OrElse Now > Fin
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return Condicion()
    End Function

    ''' <summary>Presses Open or Save in Mono's file dialog once the thread that reads its folder has ended: pressed
    ''' before, the dialog's window is gone when that thread posts the folder to it, and the process ends.</summary>
    Protected Shared Sub PulsarEnFichero(ByVal g As Form, ByVal Boton As String)
        Dim Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim Vista = Descendientes(g).First(Function(c) c.GetType.Name = "MWFFileView")
        Dim Carpeta = Vista.GetType.GetField("vfs", Privado).GetValue(Vista)
        Dim Hilo = CType(Carpeta.GetType.GetField("worker", Privado).GetValue(Carpeta), Threading.Thread)
        If Hilo IsNot Nothing Then Hilo.Join(TimeSpan.FromSeconds(30))
        g.Controls.OfType(Of Button).First(Function(b) b.Text = Boton).PerformClick()
    End Sub

    Private Shared Iterator Function Descendientes(ByVal c As Control) As IEnumerable(Of Control)
        For Each h As Control In c.Controls
            Yield h
            For Each n In Descendientes(h)
                Yield n
            Next
        Next
    End Function

    ''' <summary>The TPV synchronization turned on with the TPV's database Base (off with Nothing) as a user does it, in
    ''' the registry key where the program's start reads it (frmSplash.ConexionSQLTPV), then read as the start reads it.
    ''' The key is named as the program names it: Mono keeps one copy a name, which the program's Close ends.</summary>
    Protected Shared Sub SincronizarTPV(ByVal Base As String)
        Using Clave = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL")
            If Base Is Nothing Then
                Clave.DeleteValue("SincroTPV", False)
            Else
                Clave.SetValue("SincroTPV", 1)
                Clave.SetValue("baseTPV", Base)
            End If
            Clave.Flush()
        End Using
        Using Inicio As New frmSplash
            Llamar(Inicio, "ConexionSQLTPV")
        End Using
    End Sub

    ''' <summary>Types the text into a cell of the grid as a user does: the cell's editor opens, takes the text and
    ''' closes (CellEndEdit).</summary>
    Protected Shared Sub Escribir(ByVal dg As DataGridView, ByVal Fila As Integer, ByVal Columna As String, ByVal Texto As String)
        AlFrente(dg)
        dg.CurrentCell = dg.Rows(Fila).Cells(Columna)
        dg.BeginEdit(True)
        dg.EditingControl.Text = Texto
        dg.EndEdit()
    End Sub

    ''' <summary>The tabs that hold the control brought to the front, as the user does to see it.</summary>
    Protected Shared Sub AlFrente(ByVal c As Control)
        Do Until c Is Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = c
            c = c.Parent
        Loop
    End Sub

    ''' <summary>A private routine of a form (a toolbar's action, say), called as its handler does.</summary>
    Protected Shared Sub Llamar(ByVal f As Object, ByVal Metodo As String, ByVal ParamArray Argumentos() As Object)
        f.GetType.GetMethod(Metodo, Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, If(Argumentos.Length = 0, Nothing, Argumentos))
    End Sub

End Class
