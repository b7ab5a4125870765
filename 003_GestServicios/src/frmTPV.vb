' Declares the state and the controls of a Windows Forms form as one part of a partial class, with
' no methods here. The private fields hold indexes, boolean flags and arrays. Reparaciones,
' ProcedeReparacion and NCliente are public, so code outside the class can read or set them. The
' controls (a data grid, panel, labels, text box, button, grid columns and group box) are declared
' WithEvents, so methods elsewhere in the class can handle their events with Handles clauses.
Partial Public Class frmTPV
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
    Private IndFamilia As Integer
    Private IndProductos As Integer
    Private FocoProductos As Boolean
    Private CantidadInd As Boolean
    ''' <summary>
    ''' This field is not declared WithEvents, so handlers for this grid editing control have to be
    ''' attached with AddHandler rather than Handles.
    ''' </summary>
    Private TextodgConceptos As System.Windows.Forms.DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' This is a two-dimensional array and stays Nothing until it is dimensioned, so indexing it
    ''' first throws NullReferenceException.
    ''' </summary>
    Private Vendedor(,) As ComunTPV.ent
    Private CodTicket() As String
    Private Cierre1 As Cierre
    Private Evento As Boolean
    Private EventoBuscar As Boolean
    Private IndicePubliVisor As Integer
    Private BloqProductos As Boolean

    ''' <summary>
    ''' This array is Nothing until assigned, so callers must check it before reading Length or
    ''' elements.
    ''' </summary>
    Public Reparaciones() As String
    Public ProcedeReparacion As Boolean

    Public NCliente As String

    Private numerosSerie As dsNumSerie.NumSerieDataTable

#End Region
#Region "Código generado por el Diseñador de Windows Forms "
    ''' <summary>
    ''' The IContainer groups components so they can be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lstTicket1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbTotalFinal As System.Windows.Forms.Label
    Friend WithEvents txtDto As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImporte As System.Windows.Forms.Label

    Friend WithEvents btnCliente As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private Ent2 As String

#End Region

End Class
