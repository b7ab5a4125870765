' Holds the form's instance state and its control declarations, with no logic of its own, so that
' event handlers in the rest of the class can share values across calls. That state is two Boolean
' flags, six Double totals, a String, and month and year integers. The controls are 42 labels
' named t1 to t42, a summary label, five more labels, an image list, a tab control with two pages,
' and two date pickers. Every control is declared WithEvents, so handlers elsewhere in the class
' can attach to it with Handles clauses.
Partial Public Class frmCuadranteHoras
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A class-level Dim is Private and starts as False, so the flag stays off until some handler
    ''' in this form sets it.
    ''' </summary>
    Dim Bloquear As Boolean

    ''' <summary>
    ''' These six Double totals start at 0 for each new form instance and keep their values between
    ''' events, so any code that recomputes them must reset them first or old amounts carry over.
    ''' </summary>
    Dim SumaNormales As Double
    Dim sumaextra1 As Double
    Dim sumaextra2 As Double
    Dim sumasabados As Double
    Dim sumafestivos As Double
    Dim sumanocturnidad As Double
    Dim NOperario As String
    ''' <summary>
    ''' Mes and Año start at 0, which is not a valid month or year, until some code assigns them.
    ''' </summary>
    Dim Mes As Integer
    Dim Año As Integer

    Dim RedibujaCalendario As Boolean
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend lets other code in the same assembly reach these labels directly, not only through
    ''' the form.
    ''' </summary>
    Friend WithEvents t1 As System.Windows.Forms.Label
    Friend WithEvents t2 As System.Windows.Forms.Label
    Friend WithEvents t3 As System.Windows.Forms.Label
    Friend WithEvents t4 As System.Windows.Forms.Label
    Friend WithEvents t5 As System.Windows.Forms.Label
    Friend WithEvents t6 As System.Windows.Forms.Label
    Friend WithEvents t7 As System.Windows.Forms.Label
    Friend WithEvents t14 As System.Windows.Forms.Label
    Friend WithEvents t13 As System.Windows.Forms.Label
    Friend WithEvents t12 As System.Windows.Forms.Label
    Friend WithEvents t11 As System.Windows.Forms.Label
    Friend WithEvents t10 As System.Windows.Forms.Label
    Friend WithEvents t9 As System.Windows.Forms.Label
    Friend WithEvents t8 As System.Windows.Forms.Label
    Friend WithEvents t28 As System.Windows.Forms.Label
    Friend WithEvents t27 As System.Windows.Forms.Label
    Friend WithEvents t26 As System.Windows.Forms.Label
    Friend WithEvents t25 As System.Windows.Forms.Label
    Friend WithEvents t24 As System.Windows.Forms.Label
    Friend WithEvents t23 As System.Windows.Forms.Label
    Friend WithEvents t22 As System.Windows.Forms.Label
    Friend WithEvents t35 As System.Windows.Forms.Label
    Friend WithEvents t34 As System.Windows.Forms.Label
    Friend WithEvents t33 As System.Windows.Forms.Label
    Friend WithEvents t32 As System.Windows.Forms.Label
    Friend WithEvents t31 As System.Windows.Forms.Label
    Friend WithEvents t30 As System.Windows.Forms.Label
    Friend WithEvents t29 As System.Windows.Forms.Label
    Friend WithEvents t20 As System.Windows.Forms.Label
    Friend WithEvents t19 As System.Windows.Forms.Label
    Friend WithEvents t18 As System.Windows.Forms.Label
    Friend WithEvents t17 As System.Windows.Forms.Label
    Friend WithEvents t16 As System.Windows.Forms.Label
    Friend WithEvents t15 As System.Windows.Forms.Label
    Friend WithEvents t21 As System.Windows.Forms.Label
    Friend WithEvents t42 As System.Windows.Forms.Label
    Friend WithEvents t41 As System.Windows.Forms.Label
    Friend WithEvents t40 As System.Windows.Forms.Label
    Friend WithEvents t39 As System.Windows.Forms.Label
    Friend WithEvents t38 As System.Windows.Forms.Label
    Friend WithEvents t37 As System.Windows.Forms.Label
    Friend WithEvents t36 As System.Windows.Forms.Label
    Friend WithEvents lbResumen As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' The two pickers are independent controls, so nothing in these declarations makes dtDesde
    ''' fall on or before dtHasta.
    ''' </summary>
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
