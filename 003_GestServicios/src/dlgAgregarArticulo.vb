' Declares a designer-generated Windows Forms dialog whose controls sit in WithEvents fields, so
' any method with a Handles clause can bind to them once they are assigned. Public fields such as
' Referencia, Precio, guardado and Existe are plain state that any code holding the form can read
' or write. The constructor runs InitializeComponent before anything else, and Dispose releases
' the components container before the base form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgAgregarArticulo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to the events of these formatted text
    ''' boxes.
    ''' </summary>
    Friend WithEvents lbNGrupo As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents lbNSubfamilia As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents lbNFamilia As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbNeto As System.Windows.Forms.RadioButton
    Friend WithEvents rbPvp As System.Windows.Forms.RadioButton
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
    Friend WithEvents chObligar As System.Windows.Forms.CheckBox
    Friend WithEvents pSubcuentaVentas As System.Windows.Forms.Panel
    Friend WithEvents cbSubcuentaVentas As System.Windows.Forms.ComboBox
    Friend WithEvents btnTiposGastos As System.Windows.Forms.Button
    Friend WithEvents Label56 As System.Windows.Forms.Label

    Private Bloq As Boolean
    Private BloqImp As Boolean
    ''' <summary>
    ''' All three names share the String type and hold Nothing until assigned; the Boolean fields
    ''' below start False, and Precio starts at 0.
    ''' </summary>
    Public Referencia, RefFabricante, Concepto As String
    Public Precio As Double
    Public guardado As Boolean
    Public NProveedor As String
    Public Existe As Boolean
    Public NArticulo As String
    Private calculoMargenPvp As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on explicit disposal, not from a finalizer, and only if
        ' it was created, so a form without one does not throw.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form and its child controls are still released.
        MyBase.Dispose(disposing)
    End Sub

End Class
