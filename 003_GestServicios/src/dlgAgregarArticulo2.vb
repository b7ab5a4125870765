' Declares part of a Windows Forms dialog class: its construction, the disposal of its component
' container, and the fields for its controls and for the values it exposes. The control fields are
' WithEvents, so handlers bound with Handles attach to whichever control each field holds. The
' public fields are plain variables that any code holding the form can read or set directly.
Imports MySql.Data.MySqlClient
Imports TextBoxConFormatoVB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgAgregarArticulo2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent builds the controls, and until it returns every control field below is
    ''' still Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is Nothing when no component was registered in it, so this check avoids a
        ' null reference. When disposing is False, as on the finalizer path, managed objects are
        ' left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both dispose paths, so the base form always releases its handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' FormattedTextBoxVB comes from the imported TextBoxConFormatoVB library, not from Windows
    ''' Forms.
    ''' </summary>
    Friend WithEvents lbNGrupo As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents lbNSubfamilia As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents lbNFamilia As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbNeto As System.Windows.Forms.RadioButton
    Friend WithEvents rbPvp As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPrecioEspecial As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbCliente As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents chActualizar As System.Windows.Forms.CheckBox
    Friend WithEvents gbOpcionesAct As System.Windows.Forms.GroupBox
    Friend WithEvents rbFijarPvpRecomendado As System.Windows.Forms.RadioButton
    Friend WithEvents rbHeredarMargen As System.Windows.Forms.RadioButton
    Friend WithEvents rbFijarMargen As System.Windows.Forms.RadioButton
    Friend WithEvents rbFijarPvp As System.Windows.Forms.RadioButton
    Friend WithEvents txtPvpRecomendado As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtPVP As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents pSubcuentaVentas As System.Windows.Forms.Panel
    Friend WithEvents cbSubcuentaVentas As System.Windows.Forms.ComboBox
    Friend WithEvents btnTiposGastos As System.Windows.Forms.Button
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents chObligar As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Both flags start as False until other code in the class sets them.
    ''' </summary>
    Private Bloq As Boolean
    Private BloqImp As Boolean
    ''' <summary>
    ''' Until they are assigned, a caller reading these fields gets Nothing for the Strings, 0 for
    ''' Precio and False for the Booleans.
    ''' </summary>
    Public Referencia As String
    Public RefFabricante As String
    Public Concepto As String
    Public Precio As Double
    Public guardado As Boolean
    Public NCliente As String
    Public Cliente As String
    Public Existe As Boolean
    Public NArticulo As String
    Private calculoMargenPvp As Boolean

End Class
