' Declares the public filter strings and the Windows Forms controls, timers, save dialogs and
' image list that this part of the frmContabilidad form holds as fields. The controls form several
' groups: list views with their column headers, date-picker pairs with check boxes, combo boxes,
' radio buttons, buttons and labels. Most of these groups sit on tab pages of one tab control.
' Every control field is WithEvents, so any method of the class that names one in a Handles clause
' is attached when the field is assigned. The Imports line lets code in this class use the
' Microsoft.VisualBasic.FileIO types by their short names.
Imports Microsoft.VisualBasic.FileIO


Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These public String fields stay Nothing until something assigns them. Concatenating Nothing
    ''' with &amp; in Visual Basic yields an empty string, but calling a method such as Trim on an
    ''' unassigned field throws a NullReferenceException. Because they are Public, code outside the
    ''' form can read or set them at any time.
    ''' </summary>
    Public Filtro As String
    Public Filtro2 As String
    Public Filtro3 As String
    Public Filtro41 As String
    Public Filtro42 As String
    ''' <summary>
    ''' Friend makes each control reachable from anywhere in the same assembly. WithEvents means
    ''' that when a field is set to a new instance, Handles-bound methods are detached from the old
    ''' object and attached to the new one.
    ''' </summary>
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons that share a parent container are mutually exclusive in Windows Forms, so
    ''' checking one clears the others in the same container without extra code.
    ''' </summary>
    Friend WithEvents rbNumCont As System.Windows.Forms.RadioButton
    Friend WithEvents rbNumFactura As System.Windows.Forms.RadioButton
    Friend WithEvents rbFechaManual As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents rbFechaFactura As System.Windows.Forms.RadioButton
    Friend WithEvents rbFechaCont As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A DateTimePicker's Value always holds a full DateTime, including a time of day, even when
    ''' only the date is shown. Any comparison against stored dates therefore depends on that time
    ''' part unless the code takes .Date.
    ''' </summary>
    Friend WithEvents dtFechaCont As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Tabla5 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This check box and the two pickers form one of several similar trios in this class (chFecha,
    ''' chFecha2, chFecha5, chFechaLog). Each picker pair keeps its own Value independently of the
    ''' other pairs.
    ''' </summary>
    Friend WithEvents chFecha5 As System.Windows.Forms.CheckBox
    Friend WithEvents dtDesde5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHasta5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TablaLog As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chFechaLog As System.Windows.Forms.CheckBox
    Friend WithEvents dtDesdeLog As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHastaLog As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing while no entry is chosen.
    ''' Code that reads it must handle that case.
    ''' </summary>
    Friend WithEvents cbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnRehacer As System.Windows.Forms.Button
    Friend WithEvents btnDeshacer As System.Windows.Forms.Button
    Friend WithEvents tpTickets As System.Windows.Forms.TabPage
    Friend WithEvents TablaTickets As System.Windows.Forms.ListView
    Friend WithEvents cIndiceTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFechaTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTerminal As System.Windows.Forms.ColumnHeader
    Friend WithEvents cVendedorTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotalTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbTickets As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dpDesdeTicket As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpHastaTicket As System.Windows.Forms.DateTimePicker
    Friend WithEvents tpCierres As System.Windows.Forms.TabPage
    Friend WithEvents lstCierres As System.Windows.Forms.ListView
    Friend WithEvents cContabilizado As System.Windows.Forms.ColumnHeader
    Friend WithEvents cMovimiento As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFechaCierre As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTerminalCierre As System.Windows.Forms.ColumnHeader
    Friend WithEvents cSerieCierre As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cVendedorCierre As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotalCierre As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These three combo boxes work the same way: SelectedIndex -1 and SelectedItem Nothing until
    ''' the user or code picks an entry.
    ''' </summary>
    Friend WithEvents cmbTermCierres As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmbCajon As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbSeriesCierres As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents dpDesdeCierres As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpHastaCierres As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread. Its handlers can therefore update
    ''' controls directly without Invoke, but a Tick is delayed while that thread is busy.
    ''' </summary>
    Friend WithEvents TimerCierre As System.Windows.Forms.Timer
    Friend WithEvents TimerTickets As System.Windows.Forms.Timer
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    ''' <summary>
    ''' A ToolStripButton is a ToolStrip item rather than a Control, so it raises Click through the
    ''' ToolStrip and is not part of the form's Controls collection.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblRuta2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFecha As System.Windows.Forms.Label
    Friend WithEvents btnExaminar2 As System.Windows.Forms.Button
    Friend WithEvents btnExaminar As System.Windows.Forms.Button
    Friend WithEvents lblRuta3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblRuta As System.Windows.Forms.Label
    Friend WithEvents btnExaminar3 As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbTraspaso As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' An IContainer disposes every component added to it when the container itself is disposed.
    ''' Being Private, it is reachable only from inside this class.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' ListView items and TabPages refer to images in an ImageList by index or by key. Reordering
    ''' or removing images changes which icon an index-based reference shows.
    ''' </summary>
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpIngresos As System.Windows.Forms.TabPage
    ''' <summary>
    ''' In Details view, a ListView shows each item's SubItems by their position in the Columns
    ''' collection. Adding subitems in a different order than the column headers puts values under
    ''' the wrong headings.
    ''' </summary>
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents gbIngresos As System.Windows.Forms.GroupBox
    Friend WithEvents chFecha As System.Windows.Forms.CheckBox
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cBaseImp As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents cIVA As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' SaveFileDialog.ShowDialog returns DialogResult.OK only when the user confirms a name, and
    ''' FileName then holds the chosen path. The two dialogs keep separate FileName and
    ''' InitialDirectory values between uses.
    ''' </summary>
    Friend WithEvents sdGuardarFichero As System.Windows.Forms.SaveFileDialog
    Friend WithEvents sdGuardarFichero2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chFecha2 As System.Windows.Forms.CheckBox
    Friend WithEvents dtDesde2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHasta2 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The order in which these headers are declared does not set column order; only the order in
    ''' which they are added to a ListView's Columns collection does. For example, ColumnHeader3 can
    ''' still be the first column despite its name.
    ''' </summary>
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader

End Class
