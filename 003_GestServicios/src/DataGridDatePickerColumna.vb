''' <summary>
''' Columna de fechas de un DataGridView que se edita con un calendario desplegable. El valor de
''' la celda es el texto de la fecha (dd/MM/yyyy), como lo escriben y leen los formularios.
''' </summary>
Public Class DataGridDatePickerColumna
    Inherits DataGridViewColumn

    Public Sub New()
        ' The column passes a CeldaFecha to the base constructor as its cell template, so each
        ' cell the grid creates for this column is cloned from a CeldaFecha.
        MyBase.New(New CeldaFecha())
    End Sub

    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            ' Nothing is accepted so the template can be cleared. Any cell that is not a
            ' CeldaFecha is rejected, so the column keeps date cells only.
            If value IsNot Nothing AndAlso Not TypeOf value Is CeldaFecha Then
                Throw New InvalidCastException("La plantilla de la columna debe ser una CeldaFecha.")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
End Class

''' <summary>
''' Celda de DataGridDatePickerColumna.
''' </summary>
Public Class CeldaFecha
    Inherits DataGridViewTextBoxCell

    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        ' Bajo Mono la celda de texto pone siempre su propio cuadro de texto: la fecha se escribe.
        Dim Calendario As CalendarioCelda = TryCast(DataGridView.EditingControl, CalendarioCelda)
        ' When the grid's editing control is not a CalendarioCelda, there is nothing to set up,
        ' and the base call above has already prepared the cell for text editing.
        If Calendario Is Nothing Then Exit Sub
        ' Text that parses as a date opens the calendar on that date. Empty or unparseable text,
        ' such as "", opens it on today's date without the time part.
        If IsDate(Me.Value) Then
            Calendario.Value = CDate(Me.Value)
        Else
            Calendario.Value = Now.Date
        End If
    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            ' Returning this type makes the grid create and reuse a CalendarioCelda as the editing
            ' control for these cells.
            Return GetType(CalendarioCelda)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            ' The cell value stays a String, so the calendar writes back the dd/MM/yyyy text from
            ' EditingControlFormattedValue rather than a Date.
            Return GetType(String)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' New rows start with today's date in the same dd/MM/yyyy text form that the calendar
            ' writes back.
            Return Now.Date.ToString("dd/MM/yyyy")
        End Get
    End Property
End Class

''' <summary>
''' El calendario que edita una CeldaFecha.
''' </summary>
Public Class CalendarioCelda
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    Private Rejilla As DataGridView
    ''' <summary>
    ''' OnValueChanged sets this flag, and the grid reads and resets it through
    ''' EditingControlValueChanged.
    ''' </summary>
    Private Cambiado As Boolean = False
    Private Fila As Integer

    Public Sub New()
        Me.Format = DateTimePickerFormat.Short
    End Sub

    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' Reading drops the time part, so the cell always receives dd/MM/yyyy text whatever
            ' time the picker holds.
            Return Me.Value.Date.ToString("dd/MM/yyyy")
        End Get
        Set(ByVal value As Object)
            ' A value that is not a date is ignored, and the picker keeps its previous date.
            If IsDate(value) Then Me.Value = CDate(value)
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return EditingControlFormattedValue
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Me.Font = dataGridViewCellStyle.Font
        Me.CalendarForeColor = dataGridViewCellStyle.ForeColor
        Me.CalendarMonthBackground = dataGridViewCellStyle.BackColor
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return Fila
        End Get
        Set(ByVal value As Integer)
            Fila = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Masking with KeyCode removes the Shift, Ctrl and Alt bits, so Shift+Left is still
        ' treated as Left here.
        Select Case key And Keys.KeyCode
            ' Arrow, Home, End and page keys stay with the picker so it can move through the date.
            ' Any other key goes to the grid whenever the grid wants it.
            Case Keys.Left, Keys.Up, Keys.Down, Keys.Right, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                Return True
            Case Else
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return Rejilla
        End Get
        Set(ByVal value As DataGridView)
            Rejilla = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return Cambiado
        End Get
        Set(ByVal value As Boolean)
            Cambiado = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        ' La rejilla tiene que saber que la celda ha cambiado para guardar el valor.
        Cambiado = True
        ' Marking the current cell dirty makes the grid commit the new text when editing ends. If
        ' the control has not yet been attached to a grid, only the flag is set.
        If Rejilla IsNot Nothing Then Rejilla.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub
End Class

''' <summary>
''' Columna de texto del DataGrid de la que derivan las columnas de texto con formato
''' (DataGridTextoF).
''' </summary>
Public Class FormattableTextBoxColumn
    Inherits DataGridTextBoxColumn
End Class
