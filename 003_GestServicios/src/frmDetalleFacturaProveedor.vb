' Declares the fields of a partial Windows Forms class: public fields that other code can set or
' read directly, private flags, totals and data holders, and WithEvents controls whose events the
' class can handle with Handles clauses.
Imports CrystalDecisions.ReportSource
Partial Public Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    Public NFactura As String
    Public NProveedor As String
    Private NuevaFactura As Boolean
    Private DatosFactura As DataSet
    Private TotalMateriales As Double
    Public Albaranes() As String
    Public NAlbaranes As Integer
    Public ProcedenteAlbaran As Boolean
    Private Bloqueo As Boolean
    Private Bloqueo2 As Boolean
    Public Archivado As Boolean

    Private NuevaLinea As Boolean
    Private Importe As Double
    ''' <summary>
    ''' Assigning any WithEvents field detaches its Handles-bound handlers from the old object and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents dgConceptos As DataGridViewIntro
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents frVencimientos As System.Windows.Forms.GroupBox
    Friend WithEvents btnEliminarVto As System.Windows.Forms.Button
    Friend WithEvents btnAñadirVto As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents lblTotalVencim As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lbFPago As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFPago As System.Windows.Forms.Button
    Friend WithEvents lbNFPago As System.Windows.Forms.Label
    Friend WithEvents btnFPago As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cbFormaPago As System.Windows.Forms.ComboBox
    Public Referencia As String
    Private TextodgConceptos As System.Windows.Forms.DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Class-level Dim declarations are private fields, the same as those marked Private.
    ''' </summary>
    Dim ivaXlineaCompras As Boolean
    Dim gastoXLinea As Boolean
    Private modificandoIva As Boolean
    Private GuardaryNuevo As Boolean
    Private NFacturaAnt As String
    ''' <summary>
    ''' Typed DataTable from the dsNumSerie typed DataSet.
    ''' </summary>
    Private numerosSerie As dsNumSerie.NumSerieDataTable
    Public Guardando As Boolean
    ''' <summary>
    ''' Stays Nothing unless assigned elsewhere in the class.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
