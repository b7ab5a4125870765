' Declares the field state of a Windows Forms form class split across partial files, with imports
' for Word interop, Crystal Reports and printing. Public fields let the caller configure the form
' before showing it: identifiers, arrays, source flags and maintenance dates and hours. Private
' fields hold totals, flags and a serial-number table. The designer-managed controls are held in
' WithEvents fields so that Handles clauses elsewhere in the class can bind their events.
Imports Word = Microsoft.Office.Interop.Word
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.Drawing.Printing
Imports GarreTo

Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

#Region " Declaraciones "

    Public NFactura As String
    Public NCliente As String
    Private NuevaFactura As Boolean
    Private Contador1 As Integer
    Private DatosFactura As DataSet
    Private TotalMateriales As Decimal
    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until a caller assigns them, so code must check
    ''' before indexing or reading Length.
    ''' </summary>
    Public Albaranes() As String
    Public Reparaciones() As String
    Public NAlbaranes As Integer
    Public ProcedenteAlbaran As Boolean
    Public ProcedenteReparacion As Boolean
    Public procedeMantenimiento As Boolean
    Public NMantenimiento As String
    ''' <summary>
    ''' Unassigned Date fields hold Date.MinValue, and Decimal fields hold zero, so an unset value
    ''' cannot be told apart from a real one.
    ''' </summary>
    Public fechaInicioMant As Date
    Public fechaFinMant As Date
    Public horasAcumuladasMant As Decimal
    Public horasUsadas As Decimal

    Private Bloqueo As Boolean
    Private Bloqueo2 As Boolean
    Public Archivado As Boolean

    Private ImporteMateriales As Decimal
    Private ImporteNoMateriales As Decimal
    Private Importe As Decimal
    Private ImporteTotal As Decimal
    ''' <summary>
    ''' WithEvents is required for Handles clauses on this grid's events to take effect.
    ''' </summary>
    Friend WithEvents dgVencimientos2 As GestServicios.DataGridViewIntro
    Public Referencia As String

#End Region

    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridDatePickerColumna1 As GestServicios.DataGridDatePickerColumna
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgConceptos As GestServicios.DataGridViewIntro
    Friend WithEvents btnBuscarArticulos1 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Dim at class level is Private, so these editing-control references are visible only inside
    ''' this class.
    ''' </summary>
    Dim TextodgVencimientos As System.Windows.Forms.DataGridViewTextBoxEditingControl
    Dim TextodgConceptos As System.Windows.Forms.DataGridViewTextBoxEditingControl
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton

#Region "modificar iva x linea"
    Dim modificandoIva As Boolean

    Private ivaxlineaVentas As Boolean

#End Region

    Public mostrarPrecioConcepto As Boolean
    Public simulacion As Boolean
    Private AlbaranesAnterioresInc As Boolean

    Public FacturaTPV As Boolean
    Public Guardada As Boolean
    Public lstTicket1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' This typed table stays Nothing until code in the class creates or fills it.
    ''' </summary>
    Private numerosSerie As dsNumSerie.NumSerieDataTable
    Dim subcuentaSerie As Boolean

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

End Class
