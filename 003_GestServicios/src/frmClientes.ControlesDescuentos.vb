' Holds, in one part of the partial form class, Friend WithEvents fields for tab pages of
' controls: group boxes, list views with their column headers, combo boxes, buttons, labels, a
' check box, a text box and one tool strip button. Declaring them WithEvents lets any method of
' frmClientes handle their events through a Handles clause, and Friend lets other code in the same
' assembly reach them. Each field is Nothing until an instance is assigned, so no event is handled
' before then. The Form base class named here must match any other part of the class that names
' one.
Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reassigning any WithEvents field to a new instance detaches Handles-bound handlers from the
    ''' old control and attaches them to the new one, so the handlers follow the field rather than
    ''' the first object.
    ''' </summary>
    Friend WithEvents chValorados As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnSiguiente As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    ''' <summary>
    ''' Unlike the other fields, this is a ToolStripButton, an item of a ToolStrip rather than a
    ''' Control, so it appears only once added to a tool strip's Items collection, not to a Controls
    ''' collection.
    ''' </summary>
    Friend WithEvents btnEnviarTPV As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    ''' <summary>
    ''' The second combo box, list view and modify button repeat the kinds of controls found near
    ''' GroupBox7; as separate fields they each need their own Handles clauses.
    ''' </summary>
    Friend WithEvents cbGrupoDescuento2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents btnModificarDto2 As System.Windows.Forms.Button
    Friend WithEvents TablaDescuentos2 As System.Windows.Forms.ListView
    ''' <summary>
    ''' A ColumnHeader field shows as a column only once added to a ListView's Columns collection,
    ''' and the order of that addition, not the order of these declarations, sets the column order.
    ''' </summary>
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btnGrupos As System.Windows.Forms.Button
    Friend WithEvents btnCargarGrupo As System.Windows.Forms.Button
    Friend WithEvents btnDescargarGrupo As System.Windows.Forms.Button
    Friend WithEvents cbGrupoDescuento As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btnEliminarDto As System.Windows.Forms.Button
    Friend WithEvents btnAgregarDto As System.Windows.Forms.Button
    Friend WithEvents btnModificarDto As System.Windows.Forms.Button
    Friend WithEvents TablaDescuentos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtDtoProntoPago As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents btnModificarConcepto As System.Windows.Forms.Button
    Friend WithEvents btnEliminarConcepto As System.Windows.Forms.Button
    Friend WithEvents btnAgregarConcepto As System.Windows.Forms.Button
    Friend WithEvents listaExcepcionConceptos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEliminarExcepcionArticulo As System.Windows.Forms.Button
    Friend WithEvents btnAgregarExcepcionArticulo As System.Windows.Forms.Button
    Friend WithEvents listaExcepcionArticulos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
End Class
