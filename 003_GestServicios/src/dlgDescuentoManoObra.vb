''' <summary>
''' Dialog for choosing an operario and giving its labour price a percentage discount, a percentage
''' increase or a fixed net value, with a live preview of the resulting price. The caller fills
''' Codigo, Nombre, Descuento, Aumento, Neto and PVP before showing it. The Load handler reads the
''' operario's prices and restores the saved mode. The mode radio buttons and text boxes keep
''' lbPVPNuevo recalculated. On accept, the choice is copied back into those same public fields and
''' Ok is set, so the caller reads Ok first and then the fields.
''' </summary>
Public Class dlgDescuentoManoObra
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' True only when the dialog closes through Aceptar; Cancelar and Escape leave it False.
    ''' </summary>
    Public Ok As Boolean
    Public Codigo As String
    Public Nombre As String
    Public Cantidad As Double
    ''' <summary>
    ''' After acceptance exactly one of Descuento, Aumento and Neto holds the typed text and the
    ''' other two are empty strings; Load uses the same rule to pick the mode.
    ''' </summary>
    Public Descuento As String
    Public Aumento As String
    Public Neto As String
    ''' <summary>
    ''' Holds "PVP" or "Neto" and chooses the base price for an increase: "PVP" uses the sale price,
    ''' anything else uses PrecioNeto.
    ''' </summary>
    Public PVP As String

    ''' <summary>
    ''' Filled from the operario's PrecioNeto column and used as the increase base when opCoste is
    ''' selected.
    ''' </summary>
    Public PrecioNeto As Double

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validation checks the operario first, then only the text box of the selected mode, and stops
    ''' at the first failure so the dialog stays open.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Me.lbNOperario.Text = "" Then
            MsgBox("Debe elegir un operario al cual aplicar el descuento", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Me.opDescuento.Checked Then
            If Me.txtDescuento.Text = "" Then
                MsgBox("Debe establecer un valor para el descuento", MsgBoxStyle.Exclamation)
                txtDescuento.Focus()
                Exit Sub
            End If
        ElseIf Me.opAumento.Checked Then
            If Me.txtAumento.Text = "" Then
                MsgBox("Debe establecer un valor para el aumento", MsgBoxStyle.Exclamation)
                Me.txtAumento.Focus()
                Exit Sub
            End If
        Else
            If Me.txtNeto.Text = "" Then
                MsgBox("Debe establecer un valor neto", MsgBoxStyle.Exclamation)
                Me.txtNeto.Focus()
                Exit Sub
            End If
        End If

        Dim ds As DataSet

        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(Me.lbNOperario.Text, "'", "''") & "'", ds)
        ' Codigo takes the operario number shown in the label, which may differ from the one
        ' passed in if the user searched again.
        Me.Codigo = Me.lbNOperario.Text
        Me.Nombre = Me.lbOperario.Text

        If Me.opDescuento.Checked Then
            Me.Descuento = Me.txtDescuento.Text
            Me.Aumento = ""
            Me.Neto = ""
        ElseIf Me.opAumento.Checked Then
            Me.Aumento = Me.txtAumento.Text
            Me.Descuento = ""
            Me.Neto = ""
        Else
            Me.Neto = Me.txtNeto.Text
            Me.Aumento = ""
            Me.Descuento = ""
        End If

        ' Only increase mode can store "Neto", following opPVP; discount and net modes always
        ' store "PVP".
        If Me.opDescuento.Checked Then
            Me.PVP = "PVP"
        ElseIf Me.opAumento.Checked Then
            Me.PVP = IIf(Me.opPVP.Checked, "PVP", "Neto")
        Else
            Me.PVP = "PVP"
        End If

        Me.Ok = True
        Me.Close()
    End Sub

    Private Sub dlgCuentasBancarias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Shift combinations are ignored, so Shift+Enter and Shift+Escape do nothing here.
        If e.Shift Then Exit Sub

        Select Case e.KeyCode
            Case Keys.Escape
                Me.Ok = False
                Me.Close()
            Case Keys.Enter
                SendEnter(Me)
        End Select
    End Sub

    Private Sub opDescuento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opDescuento.CheckedChanged
        ' CheckedChanged also fires on the button that loses its check, so the If lets only the
        ' newly selected mode act.
        If Me.opDescuento.Checked Then
            Me.txtDescuento.Visible = True
            Me.txtAumento.Visible = False
            Me.txtNeto.Visible = False
            Me.Label1.Visible = True
            Me.Label2.Visible = False
            Me.Label5.Visible = False

            ' The PVP/cost base choice matters only for an increase, so it is hidden in the other
            ' modes.
            Me.opPVP.Visible = False
            Me.opCoste.Visible = False

            CalcularDescuento()
        End If
    End Sub

    Private Sub opAumento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opAumento.CheckedChanged
        If Me.opAumento.Checked Then
            Me.txtDescuento.Visible = False
            Me.txtAumento.Visible = True
            Me.txtNeto.Visible = False
            Me.Label1.Visible = False
            Me.Label2.Visible = True
            Me.Label5.Visible = False

            Me.opPVP.Visible = True
            Me.opCoste.Visible = True

            CalcularAumento()
        End If
    End Sub

    Private Sub opNeto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opNeto.CheckedChanged
        If Me.opNeto.Checked Then
            Me.txtDescuento.Visible = False
            Me.txtAumento.Visible = False
            Me.txtNeto.Visible = True
            Me.Label1.Visible = False
            Me.Label2.Visible = False
            Me.Label5.Visible = True

            Me.opPVP.Visible = False
            Me.opCoste.Visible = False

            ' Net mode shows the typed text unchanged as the new price, without the four-decimal
            ' format.
            Me.lbPVPNuevo.Text = Me.txtNeto.Text
        End If
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim frm As New dlgBuscador
        frm.TipoBuscador = TipoBuscador.Operarios
        frm.Owner = Me
        frm.ShowDialog()

        ' An empty Codigo means the search was closed without a choice, and the current operario
        ' is kept.
        If frm.Codigo <> "" Then
            Dim ds As DataSet
            Me.lbNOperario.Text = frm.Codigo

            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(frm.Codigo, "'", "''") & "'", ds)
            Me.lbOperario.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
            ' The original and new price labels are both reset to the operario's sale price.
            Me.lbPVenta.Text = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("PVPVenta"), 0), "0.0000")
            Me.lbPVPNuevo.Text = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("PVPVenta"), 0), "0.0000")
            PrecioNeto = ExtraeCampo(ds.Tables(0).Rows(0).Item("PrecioNeto"), 0)
        End If
    End Sub

    Private Sub txtDescuento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescuento.TextChanged
        FormatoTextBox(sender, 5)
        CalcularDescuento()
    End Sub

    Private Sub CalcularDescuento()
        ' An empty box counts as 0. The text is converted to Double by implicit conversion using
        ' the current culture, the same culture Format used when filling lbPVenta. Example: sale
        ' price 50.0000 with 10 gives 50 - 5 = 45.0000.
        Dim descuento As Double = IIf(Me.txtDescuento.Text = "", 0, Me.txtDescuento.Text)
        Dim pvp As Double = IIf(Me.lbPVenta.Text = "", 0, Me.lbPVenta.Text)

        Me.lbPVPNuevo.Text = Format(pvp - ((pvp * descuento) / 100), "0.0000")
    End Sub

    Private Sub txtAumento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAumento.TextChanged
        FormatoTextBox(sender, 5)
        CalcularAumento()
    End Sub

    Private Sub CalcularAumento()
        ' An empty box counts as 0. Example: PrecioNeto 30 with 20 on the cost base gives 30 + 6 =
        ' 36.0000; with sale price 50 on the PVP base it gives 60.0000.
        Dim aumento As Double = IIf(Me.txtAumento.Text = "", 0, Me.txtAumento.Text)
        Dim pvp As Double = IIf(Me.lbPVenta.Text = "", 0, Me.lbPVenta.Text)

        If Me.opPVP.Checked Then
            Me.lbPVPNuevo.Text = Format(pvp + ((pvp * aumento) / 100), "0.0000")
        Else
            Me.lbPVPNuevo.Text = Format(PrecioNeto + ((PrecioNeto * aumento) / 100), "0.0000")
        End If
    End Sub

    Private Sub txtNeto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNeto.TextChanged
        FormatoTextBox(sender, 5)
        Me.lbPVPNuevo.Text = Me.txtNeto.Text
    End Sub

    Private Sub dlgDescuentoCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Codigo and Nombre must be set before the form is shown; the query below uses Codigo.
        Me.lbNOperario.Text = Me.Codigo
        Me.lbOperario.Text = Me.Nombre

        Dim ds As DataSet
        ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(Codigo, "'", "''") & "'", ds)

        ' When no row matches, the caller's Nombre stays, lbPVenta stays as designed, and
        ' PrecioNeto keeps its previous value.
        If ds.Tables(0).Rows.Count > 0 Then
            Me.lbOperario.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
            Me.lbPVenta.Text = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("PVPVenta"), 0), "0.0000")
            Me.lbPVPNuevo.Text = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("PVPVenta"), 0), "0.0000")
            PrecioNeto = ExtraeCampo(ds.Tables(0).Rows(0).Item("PrecioNeto"), 0)
        End If

        ' Neto takes priority over Aumento, which takes priority over Descuento. Checking the
        ' radio triggers its handler, and assigning the text then recalculates the preview with
        ' the restored value.
        If Me.Neto <> "" Then
            Me.opNeto.Checked = True
            Me.txtNeto.Text = Me.Neto
        ElseIf Me.Aumento <> "" Then
            Me.opAumento.Checked = True
            Me.txtAumento.Text = Me.Aumento
        Else
            Me.opDescuento.Checked = True
            Me.txtDescuento.Text = Me.Descuento
        End If

        ' Any value other than "PVP", including an empty one, selects the net-cost base. This runs
        ' after the mode is restored, and both radio handlers call CalcularAumento only in increase mode.
        If Me.PVP = "PVP" Then
            Me.opPVP.Checked = True
        Else
            Me.opCoste.Checked = True
        End If
    End Sub

    Private Sub opPVP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opPVP.CheckedChanged
        ' Switching the base recalculates only in increase mode, because the other modes ignore
        ' it.
        If Me.opAumento.Checked Then CalcularAumento()
    End Sub

    Private Sub opCoste_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCoste.CheckedChanged
        If Me.opAumento.Checked Then CalcularAumento()
    End Sub
End Class
