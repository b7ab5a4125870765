Imports GarreTo
Imports GarreTo.Funciones
Imports Controles

Imports Microsoft.Office.Interop

Imports System.Data.SqlClient
Imports System.Data.OleDb

Imports System.Char

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each name carries its own As Boolean here, and both start False until a caller sets them.
    ''' </summary>
    Public VentasContado As Boolean, VtasCto As Boolean 'Las variables se utilizan para saber de que sitio deshabilitar el grupo de menu flotante
    Public NAlbaran As String       'Utilizada para comprobar que albaran es el que se modifica y asi saber cual tiene que estar bloqueado
    Public NCliente As String
    Public NOrden As String         'Utilizada para buscar el material y trabajos de una orden de servicio
    ''' <summary>
    ''' Starts False, so the form opens outside new-note mode.
    ''' </summary>
    Private NuevoAlbaran As Boolean 'Indica si se ha pulsado el boton nuevo para insertar un albaran nuevo
    ''' <summary>
    ''' Running totals are Double, so sums of prices are binary approximations: adding 0.1 and 0.2
    ''' gives 0.30000000000000004, not 0.3.
    ''' </summary>
    Private TotalMateriales As Double   'Indicara el total acumulado de los articulos
    Private TotalOperarios As Double
    ''' <summary>
    ''' Both row counters start at 0.
    ''' </summary>
    Private Contador1 As Integer            'Controlara las filas del Dgrid de material
    Private Contador2 As Integer            'Controlara las filas del Dgrid de mano de obra

    ''' <summary>
    ''' Starts False, so a newly opened form counts as not validated until the validation step sets
    ''' it.
    ''' </summary>
    Private Validado As Boolean         'Variable que se pone a TRUE si los datos han sido validados y se puede modificar el albaran
    ''' <summary>
    ''' Both DataSets are Nothing until filled; reading Tables before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private DatosAlbaran As DataSet     'Almacena una copia de los datos del albaran para validarlos contra todos menos contra si mismo
    Private DatosAlbaran2 As DataSet    'Almacena una copia de los datos del albaran para validarlos contra todos menos contra si mismo
    Private Fila As Integer
    Private Columna As Integer

    Private Editar As Boolean   'Utilizada para indicar cuando se pasa a modo de edicion

    Public Asunto As String
    ''' <summary>
    ''' Bloqueo, Bloq and Lock are three independent flags, each starting False; setting one never
    ''' changes the others.
    ''' </summary>
    Private Bloqueo As Boolean
    Public Archivado As Boolean
    Public Cliente As String
    Private Bloq As Boolean
    Private Lock As Boolean
    Public Facturado As Boolean

    ''' <summary>
    ''' Because this is WithEvents, assigning another grid to it moves every Handles-bound handler
    ''' to the new instance and detaches them from the old one; setting it to Nothing detaches them
    ''' all.
    ''' </summary>
    Friend WithEvents dgMateriales As DataGridView

    Public NArticuloSel As String   ' Indica el numero de articulo sobre el que se acaba de hacer clic para buscar articulos en la base de datos
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to this editing control; its
    ''' events can only be wired with AddHandler.
    ''' </summary>
    Private TextodgMateriales As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Like TextodgMateriales, this has no WithEvents, so its events reach code only through
    ''' AddHandler.
    ''' </summary>
    Private TextodgTrabajos As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' NReparaciones and NumPedidos are separate counters; nothing in these declarations keeps them
    ''' equal to the lengths of Reparaciones and Pedidos.
    ''' </summary>
    Public NReparaciones As Integer
    ''' <summary>
    ''' Pedidos and Reparaciones are Nothing until assigned or sized with ReDim, so reading Length
    ''' or an element before then throws NullReferenceException.
    ''' </summary>
    Public Pedidos() As String
    Public Reparaciones() As String
    Public NumPedidos As Integer

    ''' <summary>
    ''' The single As Boolean applies to all four names, so each is Boolean and starts False.
    ''' </summary>
    Public procedentePedido, procedenteReparacion, albaranReparacion, albaranAviso As Boolean
    ''' <summary>
    ''' All four are String and start as Nothing, not "". A VB comparison with "" treats Nothing as
    ''' equal, but calling a method such as Trim on Nothing throws.
    ''' </summary>
    Public NReparacion, ClienteReparacion, NAviso, ClienteAviso As String

    ''' <summary>
    ''' This typed DataTable starts as Nothing and has to be created before rows are added to it.
    ''' </summary>
    Private numerosSerie As dsNumSerie.NumSerieDataTable

    Private components As System.ComponentModel.IContainer

End Class
