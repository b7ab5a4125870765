' A Windows Forms window that declares its controls and a few state fields. It has a tab control
' with pages, text boxes for name, address, phone, e-mail and notes, and groups of formatted from,
' to and price boxes. It also has group and user combo boxes, a list view of mail accounts, and a
' ToolStrip with new, modify, save, cancel, delete, search and print buttons. Every control field
' is Friend WithEvents, so handler methods in other parts of this partial class can attach through
' Handles clauses. The constructor builds the controls, and Dispose releases the components
' container before deferring to the base Form.
Partial Public Class frmOperarios
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every WithEvents field here, this stays Nothing until InitializeComponent assigns it,
    ''' so any handler that runs earlier would see no control.
    ''' </summary>
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' These are ToolBarButton fields, declared alongside the ToolStripButton set under Barra and
    ''' numbered with gaps. Renaming or removing one breaks compilation of any Handles clause that
    ''' names it.
    ''' </summary>
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' The text boxes that follow are plain TextBox controls, so their contents are unformatted
    ''' strings that any caller must parse itself.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNIF As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEMail As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtPais As System.Windows.Forms.TextBox
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents txtPoblacion As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Dom group has only this one formatted price box, with no De and Hasta pair, unlike the
    ''' Sab and Lab groups.
    ''' </summary>
    Friend WithEvents txtDomPrecio1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Sab group has a single De, Hasta and Precio triple of formatted boxes.
    ''' </summary>
    Friend WithEvents txtSabPrecio1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtSabHasta1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtSabDe1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Lab group has three numbered De, Hasta and Precio triples. Declaration order has no
    ''' effect on layout or tab order, which come from each control's own properties.
    ''' </summary>
    Friend WithEvents txtLabPrecio3 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabHasta3 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabDe3 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabPrecio2 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabHasta2 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabDe2 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabPrecio1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabHasta1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabDe1 As TextBoxConFormatoVB.FormattedTextBoxVB
    ''' <summary>
    ''' A single ToolTip component can supply hint text for any number of controls on the form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' These two buttons are ordinary Buttons, separate from the ToolStrip commands.
    ''' </summary>
    Friend WithEvents btnSiguiente As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents txtNombreVenta As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnGrupos As System.Windows.Forms.Button
    Friend WithEvents cbGrupo As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarUsuarios As System.Windows.Forms.Button
    Friend WithEvents cbUsuarios As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' ListaCorreos has the column headers declared below, and its rows are managed by the add,
    ''' modify and delete account buttons in Panel2.
    ''' </summary>
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ListaCorreos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnModificarCuenta As System.Windows.Forms.Button
    Friend WithEvents btnEliminarCuenta As System.Windows.Forms.Button
    Friend WithEvents btnAñadirCuenta As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Barra holds the ToolStripButton commands, which raise Click and are distinct from the
    ''' ToolBarButton fields above.
    ''' </summary>
    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimirCodigos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' This flag starts as False, the default for any Boolean field, until a handler assigns it.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' This flag is separate from Modificado, so the two can hold different values.
    ''' </summary>
    Private ModificadoContacto As Boolean
    ''' <summary>
    ''' This flag also defaults to False.
    ''' </summary>
    Private Bloq As Boolean

    ''' <summary>
    ''' Because this field is Public, other code can read or set it directly. It defaults to Nothing
    ''' rather than an empty string.
    ''' </summary>
    Public codOperario As String
    ''' <summary>
    ''' This holds the editor a DataGridView shows while a text cell is in edit mode. It is not
    ''' declared WithEvents, so handlers must be attached to it with AddHandler.
    ''' </summary>
    Private textoDgReferencias As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True for an explicit Dispose call and False from the finalizer, where
        ' managed objects must not be touched.
        If disposing Then
            ' components can be Nothing when no component was placed in the container, so the
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths so the base Form always releases its window handle and the
        ' controls it owns.
        MyBase.Dispose(disposing)
    End Sub

End Class
