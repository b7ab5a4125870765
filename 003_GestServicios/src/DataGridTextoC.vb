''' <summary>
''' Overlays each edited cell with a TextoSinKeyUpF placed at the base TextBox's parent, position
''' and width, copying its text, hiding the base box and focusing the overlay. Entering the overlay
''' sets _EsEdicion and reports that editing started. The value is written back by Commit or by the
''' overlay's Leave, whichever runs first while _EsEdicion is set, and clearing the flag stops the
''' second write. Empty text is replaced by ValorDefecto before it is stored, and each text change
''' passes the box and Formato to FormatoTextBox.
''' </summary>
Public Class DataGridTextoF
  Inherits FormattableTextBoxColumn

  Public WithEvents ColumnTexto As TextoSinKeyUpF
  Public Formato As Integer = 55
  Public ValorDefecto As String = ""

  ''' <summary>
  ''' _Origen and _RenglonNumero keep the source and row of the last Edit, because DejarTexto gets
  ''' no row arguments but must write to that same cell.
  ''' </summary>
  Private WithEvents _Origen As CurrencyManager = Nothing
  Private _RenglonNumero As Integer
  Private _EsEdicion As Boolean = False

  Public Sub New()
    MyBase.New()
    ColumnTexto = New TextoSinKeyUpF
    AddHandler ColumnTexto.Leave, AddressOf DejarTexto
    AddHandler ColumnTexto.Enter, AddressOf TextoComienzaEdicion
    AddHandler ColumnTexto.KeyDown, AddressOf Ocultar
    AddHandler ColumnTexto.TextChanged, AddressOf FormatoTexto
  End Sub

  Protected Overrides Sub Edit(ByVal source As System.Windows.Forms.CurrencyManager, ByVal rowNum As Integer, ByVal bounds As System.Drawing.Rectangle, ByVal readOnly1 As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
    MyBase.Edit(source, rowNum, bounds, readOnly1, instantText, cellIsVisible)

    _RenglonNumero = rowNum
    _Origen = source

    ColumnTexto.Parent = TextBox.Parent
    ColumnTexto.Location = TextBox.Location
    ' Only the width follows the cell, and the overlay keeps its own height.
    ColumnTexto.Size = New Size(TextBox.Size.Width, ColumnTexto.Size.Height)
    ColumnTexto.Text = TextBox.Text
    TextBox.Visible = False
    ColumnTexto.Visible = True
    ColumnTexto.BringToFront()
    ColumnTexto.Focus()
  End Sub
  Protected Overrides Function Commit(ByVal dataSource As System.Windows.Forms.CurrencyManager, ByVal rowNum As Integer) As Boolean
    If _EsEdicion Then 'a veces era true con algun evento y se producia una devolucion y no un mover el cursor
      _EsEdicion = False
      ' Example: empty text with ValorDefecto "0" stores "0" and also shows "0" in the box.
      ColumnTexto.Text = IIf(ColumnTexto.Text = "", ValorDefecto, ColumnTexto.Text)
      SetColumnValueAtRow(dataSource, rowNum, ColumnTexto.Text)
    End If
    ' Returns True in every case, including when _EsEdicion was false and nothing was written.
    Return True
  End Function

  Private Sub TextoComienzaEdicion(ByVal sender As Object, ByVal e As System.EventArgs)
    _EsEdicion = True
    ColumnStartedEditing(sender)
  End Sub

  Private Sub DejarTexto(ByVal sender As Object, ByVal e As System.EventArgs)
    If _EsEdicion Then 'a veces era true con algun evento y se producia una devolucion y no un mover el cursor
      ColumnTexto.Text = IIf(ColumnTexto.Text = "", ValorDefecto, ColumnTexto.Text)
      SetColumnValueAtRow(_Origen, _RenglonNumero, ColumnTexto.Text)
      _EsEdicion = False
      Invalidate()
    End If
    ' The overlay is hidden on each leave, whether or not a value was written.
    ColumnTexto.Hide()
  End Sub

  Private Sub FormatoTexto(ByVal sender As Object, ByVal e As System.EventArgs)
    FormatoTextBox(sender, Formato)
  End Sub

  Private Sub Ocultar(ByVal sender As Object, ByVal e As KeyEventArgs)
    If e.KeyCode = Keys.Escape Then
      ColumnTexto.Hide()
    End If
  End Sub
End Class


Public Class TextoSinKeyUpF
  Inherits TextBox
  Private WM_KEYUP As Integer = &H101

  Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
    ' Key-up messages are dropped here, and all other messages go to the base, so the box and its
    ' handlers never receive WM_KEYUP.
    If m.Msg = WM_KEYUP Then
    Else
      MyBase.WndProc(m)
    End If
  End Sub
End Class
