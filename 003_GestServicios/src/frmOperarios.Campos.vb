' Maintains an operator record form: on load it fills the group, user and delivery-note series
' combos, sets both year selectors to the current year, and loads the operator named by
' codOperario when one is set. A year change in udAño reloads the holiday list, while
' CargarTablaBajas lists absences for the year in udAño2. Choosing a group shows or hides each pay
' band's inputs and copies the group's rates into them. Price, cost, margin percentage and margin
' amount are kept consistent by Calculo, which raises the shared Bloq flag so its own writes do
' not re-enter it through the TextChanged handlers.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class frmOperarios
	Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Rebuilds TablaBajas from scratch with one row per absence of the operator in txtCodigo,
   ''' sorted by start date, with columns from, to, hours and absence type name taken from
   ''' TiposAusencias through the NAusencia join.
   ''' </summary>
   Private Sub CargarTablaBajas()
      Dim rs As DataSet
      TablaBajas.Items.Clear()
      ' A row is included when either its start or its end date falls in the year chosen in
      ' udAño2. Single quotes in the code are doubled so the value stays inside its SQL string
      ' literal.
      ConsultaSQL("SELECT Desde,Hasta,Horas,TiposAusencias.Nombre AS Ausencia FROM DetalleBajasOperario INNER JOIN TiposAusencias ON DetalleBajasOperario.NAusencia = TiposAusencias.Codigo WHERE NOperario='" & txtCodigo.Text.Replace("'", "''") & "' AND ((year(desde)='" & udAño2.Value & "' or year(hasta)='" & udAño2.Value & "')) ORDER BY Desde", rs)
      For Each fila As DataRow In rs.Tables(0).Rows
         TablaBajas.Items.Add(ExtraeCampo(fila("Desde"), ""))
         TablaBajas.Items(TablaBajas.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Hasta"), ""))
         ' Zero hours are shown as an empty cell, so a value of 0 and a missing value look the
         ' same in the list.
         TablaBajas.Items(TablaBajas.Items.Count - 1).SubItems.Add(IIf(ExtraeCampo(fila("Horas"), 0) = 0, "", ExtraeCampo(fila("Horas"), "")))
         TablaBajas.Items(TablaBajas.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Ausencia"), ""))
      Next fila
   End Sub

   Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      Me.Close()
   End Sub

   Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 1)
   End Sub

   ''' <summary>
   ''' Load handler for this form. Inputs are disabled first, then the combo lists are filled before
   ''' any operator is loaded, so they already hold their entries when CargarOperario runs.
   ''' </summary>
   Private Sub frmProveedores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      Habilitar(False)
      CargarComboGrupo()
      CargarComboUsuarios()
      CargarComboSeriesAlbaranes()

      udAño.Text = Year(Now)
      udAño2.Text = Year(Now)
      ' A non-empty codOperario means an existing operator is being opened, so editing, deleting
      ' and navigation are enabled and that record is loaded.
      If codOperario <> "" Then
         btnModificar.Enabled = True
         btnEliminar.Enabled = True
         btnAnterior.Enabled = True
         btnSiguiente.Enabled = True
         CargarOperario(codOperario)
      End If
   End Sub

   ''' <summary>
   ''' Fills cbSerie from SeriesAlbaranes in Serie order, with a leading "-" entry at index 0 that
   ''' is selected by default.
   ''' </summary>
   Private Sub CargarComboSeriesAlbaranes()
      Dim rs As DataSet

      cbSerie.Items.Clear()

      ConsultaSQL("SELECT * FROM SeriesAlbaranes ORDER BY Serie", rs)

      cbSerie.Items.Add("-")
      For Each fila As DataRow In rs.Tables(0).Rows
         cbSerie.Items.Add(ExtraeCampo(fila("Serie"), ""))
      Next fila
      cbSerie.SelectedIndex = 0
   End Sub

   Private Sub txtNIF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtDireccion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtCPostal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtPoblacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtProvincia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtPais_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtTelefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtCodContable_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 1)
   End Sub

   Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub
   Private Sub frmProveedores_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

   End Sub

   Private Sub txtCodigo_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 1)
   End Sub

   ''' <summary>
   ''' Fills cbGrupo with group names in the table's own order. Unlike the other combos it gets no
   ''' placeholder entry and no selection is made here.
   ''' </summary>
   Private Sub CargarComboGrupo()
      Dim rs As DataSet

      cbGrupo.Items.Clear()

      ConsultaSQL("SELECT * FROM GruposOperarios", rs)
      For Each fila As DataRow In rs.Tables(0).Rows
         cbGrupo.Items.Add(ExtraeCampo(fila("Nombre"), ""))
      Next fila
   End Sub

   ''' <summary>
   ''' Fills cbUsuarios through ConsultaSQLPrincipal rather than ConsultaSQL. Index 0 is the " -
   ''' NINGUNO - " entry, and every other entry reads "Nombre - NOperario", so the operator number
   ''' is the text after the last " - ".
   ''' </summary>
   Private Sub CargarComboUsuarios()
      Dim rs As DataSet

      cbUsuarios.Items.Clear()

      ConsultaSQLPrincipal("SELECT * FROM UsuariosSistema", rs)

      cbUsuarios.Items.Add(" - NINGUNO - ")
      For Each fila As DataRow In rs.Tables(0).Rows
         cbUsuarios.Items.Add(ExtraeCampo(fila("Nombre"), "") & " - " & ExtraeCampo(fila("NOperario"), ""))
      Next fila
      cbUsuarios.SelectedIndex = 0
   End Sub

   ''' <summary>
   ''' Opens the group editor and then reloads cbGrupo so new or renamed groups appear. Assigning
   ''' dlg.Nombre to cbGrupo.Text selects the matching entry, which runs
   ''' cbGrupo_SelectedIndexChanged and refreshes the rate fields.
   ''' </summary>
   Private Sub btnFamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupos.Click
      Dim dlg As New dlgGruposOperarios
      dlg.Origen = True
      dlg.Owner = Me
      dlg.ShowDialog()
      CargarComboGrupo()
      cbGrupo.Text = dlg.Nombre
      dlg = Nothing
   End Sub

   ''' <summary>
   ''' Looks the group up by its displayed name. When no row matches, visibility and values are left
   ''' as they were. Otherwise each flag (Lab1, Lab2, Lab3, Sab1, Dom1) shows or hides its inputs
   ''' together with their labels.
   ''' </summary>
   Private Sub cbGrupo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGrupo.SelectedIndexChanged
      Dim rs As DataSet

      ConsultaSQL("SELECT * FROM GruposOperarios WHERE Nombre ='" & cbGrupo.Text.Replace("'", "''") & "'", rs)
      If rs.Tables(0).Rows.Count > 0 Then
         If ExtraeCampo(rs.Tables(0).Rows(0)("Lab1"), False) Then
            txtLabDe1.Visible = True
            txtLabHasta1.Visible = True
            txtLabPrecio1.Visible = True
            Label20.Visible = True
            Label24.Visible = True
            Label27.Visible = True
         Else
            txtLabDe1.Visible = False
            txtLabHasta1.Visible = False
            txtLabPrecio1.Visible = False
            Label20.Visible = False
            Label24.Visible = False
            Label27.Visible = False
         End If
         If ExtraeCampo(rs.Tables(0).Rows(0)("Lab2"), False) Then
            txtLabDe2.Visible = True
            txtLabHasta2.Visible = True
            txtLabPrecio2.Visible = True
            Label23.Visible = True
            Label26.Visible = True
            Label13.Visible = True
         Else
            txtLabDe2.Visible = False
            txtLabHasta2.Visible = False
            txtLabPrecio2.Visible = False
            Label23.Visible = False
            Label26.Visible = False
            Label13.Visible = False
         End If
         If ExtraeCampo(rs.Tables(0).Rows(0)("Lab3"), False) Then
            txtLabDe3.Visible = True
            txtLabHasta3.Visible = True
            txtLabPrecio3.Visible = True
            Label22.Visible = True
            Label25.Visible = True
            Label15.Visible = True
         Else
            txtLabDe3.Visible = False
            txtLabHasta3.Visible = False
            txtLabPrecio3.Visible = False
            Label22.Visible = False
            Label25.Visible = False
            Label15.Visible = False
         End If

         If ExtraeCampo(rs.Tables(0).Rows(0)("Sab1"), False) Then
            txtSabDe1.Visible = True
            txtSabHasta1.Visible = True
            txtSabPrecio1.Visible = True
            Label16.Visible = True
            Label17.Visible = True
            Label21.Visible = True
         Else
            txtSabDe1.Visible = False
            txtSabHasta1.Visible = False
            txtSabPrecio1.Visible = False
            Label16.Visible = False
            Label17.Visible = False
            Label21.Visible = False
         End If

         If ExtraeCampo(rs.Tables(0).Rows(0)("Dom1"), False) Then
            txtDomPrecio1.Visible = True
            Label12.Visible = True
         Else
            txtDomPrecio1.Visible = False
            Label12.Visible = False
         End If


         ' Values are copied whether or not their band is visible, so a hidden band still holds
         ' the group's figures.
         txtLabDe1.Text = ExtraeCampo(rs.Tables(0).Rows(0)("LabDe1"), "")
         txtLabDe2.Text = ExtraeCampo(rs.Tables(0).Rows(0)("LabDe2"), "")
         txtLabDe3.Text = ExtraeCampo(rs.Tables(0).Rows(0)("LabDe3"), "")
         txtLabHasta1.Text = ExtraeCampo(rs.Tables(0).Rows(0)("LabHasta1"), "")
         txtLabHasta2.Text = ExtraeCampo(rs.Tables(0).Rows(0)("LabHasta2"), "")
         txtLabHasta3.Text = ExtraeCampo(rs.Tables(0).Rows(0)("LabHasta3"), "")
         txtLabPrecio1.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("LabPrecio1"), ""), "0.0000")
         txtLabPrecio2.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("LabPrecio2"), ""), "0.0000")
         txtLabPrecio3.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("LabPrecio3"), ""), "0.0000")

         txtSabDe1.Text = ExtraeCampo(rs.Tables(0).Rows(0)("SabDe1"), "")
         txtSabHasta1.Text = ExtraeCampo(rs.Tables(0).Rows(0)("SabHasta1"), "")
         txtSabPrecio1.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("SabPrecio1"), ""), "0.0000")
         txtDomPrecio1.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("DomPrecio1"), ""), "0.0000")

         ' These read-only labels show the group's fixed rates with four decimals; for example a
         ' Nocturnidad of 1.5 shows as "1.5000".
         lbNocturnidad.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("Nocturnidad"), 0), "0.0000")
         lbPernocta.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("Pernocta"), 0), "0.0000")
         lbPernoctaInter.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("PernoctaInter"), 0), "0.0000")
         lbGuardia.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("Guardia"), 0), "0.0000")
         lbKm.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("Km"), 0), "0.0000")
      End If

   End Sub

   Private Sub btnGrupoOperarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      Dim dlg As New dlgOperariosPermisos
      dlg.Owner = Me
      dlg.ShowDialog()
      dlg = Nothing
   End Sub

   ''' <summary>
   ''' Loads the previous operator: codes below the current one, sorted descending, so the first row
   ''' is the nearest lower code. Nothing happens when txtCodigo is empty or no lower code exists.
   ''' </summary>
   Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
      Dim rs As DataSet

      If txtCodigo.Text <> "" Then
         ConsultaSQL("SELECT * FROM Operarios WHERE NOperario<'" & txtCodigo.Text.Replace("'", "''") & "' ORDER BY NOperario DESC", rs)

         If rs.Tables(0).Rows.Count > 0 Then
            CargarOperario(rs.Tables(0).Rows(0)("NOperario"))
         End If
      End If

   End Sub

   ''' <summary>
   ''' Mirror of btnAnterior_Click, taking the nearest code above the current one in ascending
   ''' order.
   ''' </summary>
   Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
      Dim rs As DataSet
      If txtCodigo.Text <> "" Then
         ConsultaSQL("SELECT * FROM Operarios WHERE NOperario>'" & txtCodigo.Text.Replace("'", "''") & "' ORDER BY NOperario", rs)

         If rs.Tables(0).Rows.Count > 0 Then
            CargarOperario(rs.Tables(0).Rows(0)("NOperario"))
         End If
      End If
   End Sub

   ''' <summary>
   ''' The four price handlers pass Calculo a Tipo naming the edited box: 0 sale price, 1 cost, 2
   ''' margin percentage, 3 margin amount. While Calculo runs Bloq is True, so the TextChanged
   ''' events raised by its own writes return at once instead of recursing.
   ''' </summary>
   Private Sub txtPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecio.TextChanged
      If Bloq = True Then Exit Sub
      FormatoTextBox(sender, 6)
      Calculo(0)
   End Sub

   Private Sub txtPrecioCoste_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioCoste.TextChanged
      If Bloq = True Then Exit Sub
      FormatoTextBox(sender, 6)
      Calculo(1)
   End Sub

   Private Sub txtBeneficio1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBeneficio1.TextChanged
      If Bloq = True Then Exit Sub
      FormatoTextBox(sender, 6)
      Calculo(2)
   End Sub

   Private Sub txtBeneficio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBeneficio.TextChanged
      If Bloq = True Then Exit Sub
      FormatoTextBox(sender, 6)
      Calculo(3)
   End Sub

   ''' <summary>
   ''' Recomputes the boxes that depend on the one the user edited. Each input that is not numeric
   ''' counts as 0, and Bloq is cleared again at the end.
   ''' </summary>
   Private Sub Calculo(ByVal Tipo As Integer)
      Dim PCoste, Beneficio1, Beneficio, Precio As Double

      Bloq = True

      If Not IsNumeric(txtPrecioCoste.Text) Then
         PCoste = 0
      Else
         PCoste = CDbl(txtPrecioCoste.Text)
      End If

      If Not IsNumeric(txtBeneficio1.Text) Then
         Beneficio1 = 0
      Else
         Beneficio1 = CDbl(txtBeneficio1.Text)
      End If

      If Not IsNumeric(txtBeneficio.Text) Then
         Beneficio = 0
      Else
         Beneficio = CDbl(txtBeneficio.Text)
      End If

      If Not IsNumeric(txtPrecio.Text) Then
         Precio = 0
      Else
         Precio = CDbl(txtPrecio.Text)
      End If

      ' Price edited. With no margin percentage the cost becomes price minus margin amount.
      ' Otherwise the percentage and amount are derived from price and cost: price 100 and cost 80
      ' give "20.00" and "20.0000". A zero price changes nothing, which avoids dividing by it.
      If Tipo = 0 Then
         If Beneficio1 = 0 Then
            txtPrecioCoste.Text = Format(Precio - Beneficio, "0.0000")
         Else
            If Precio <> 0 Then
               txtBeneficio1.Text = Format(((Precio - PCoste) / Precio) * 100, "0.00")
               txtBeneficio.Text = Format(Precio - PCoste, "0.0000")
            End If
         End If
      ElseIf Tipo = 1 Then
         ' Cost edited. With no price but a percentage, price = cost / (1 - %/100): cost 80 at 20%
         ' gives 100.0000 and a margin of 20.0000. With a price, the percentage and amount are
         ' recomputed instead.
         If Precio = 0 Then
            If Beneficio1 <> 0 Then
               txtPrecio.Text = Format(PCoste / (1 - Beneficio1 / 100), "0.0000")
               txtBeneficio.Text = Format(CDbl(txtPrecio.Text) - PCoste, "0.0000")
            End If
         Else
            txtBeneficio1.Text = Format(((Precio - PCoste) / Precio) * 100, "0.00")
            txtBeneficio.Text = Format(Precio - PCoste, "0.0000")
         End If
      ElseIf Tipo = 2 Then
         ' Percentage edited. Cost = price × (1 - %/100): price 100 at 25% gives cost 75.0000 and
         ' margin 25.0000. The margin is taken from the rounded cost just written, so the boxes
         ' match what is displayed. A zero price changes nothing.
         If Precio = 0 Then
         Else
            txtPrecioCoste.Text = Format(Precio * (1 - (Beneficio1 / 100)), "0.0000")
            txtBeneficio.Text = Format(Precio - CDbl(txtPrecioCoste.Text), "0.0000")
         End If
      ElseIf Tipo = 3 Then
         ' Margin amount edited. Cost = price - amount, and the percentage is taken from that
         ' rounded cost. A zero price is skipped because the percentage divides by it.
         If Precio = 0 Then
         Else
            txtPrecioCoste.Text = Format(Precio - Beneficio, "0.0000")
            txtBeneficio1.Text = Format((((Precio - CDbl(txtPrecioCoste.Text)) / Precio) * 100), "0.00")
         End If
      End If
      Bloq = False
   End Sub

   ''' <summary>
   ''' Adds a holiday interval only when the dialog returns Ok. The dates are rewritten as
   ''' dd/MM/yyyy and zero hours are left blank, the same column layout as TablaBajas. The row is
   ''' only added to the list here.
   ''' </summary>
   Private Sub btnAgregarLinea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarLinea.Click
      Dim dlg As New dlgIntervaloFestivos
      dlg.Owner = Me
      dlg.Desde = ""
      dlg.Hasta = ""
      dlg.ShowDialog()
      If dlg.Ok = True Then
         TablaFestivos.Items.Add(Format(CDate(dlg.Desde), "dd/MM/yyyy"))
         TablaFestivos.Items(TablaFestivos.Items.Count - 1).SubItems.Add(Format(CDate(dlg.Hasta), "dd/MM/yyyy"))
         TablaFestivos.Items(TablaFestivos.Items.Count - 1).SubItems.Add(IIf(dlg.Horas = 0, "", dlg.Horas))
         TablaFestivos.Items(TablaFestivos.Items.Count - 1).SubItems.Add(dlg.Tipo)
      End If
      dlg = Nothing
   End Sub

   ''' <summary>
   ''' Any change of the holiday year reloads TablaFestivos for that year.
   ''' </summary>
   Private Sub udAño_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udAño.ValueChanged
      CargarTablaFestivos()
   End Sub

   ''' <summary>
   ''' The number of selected rows is fixed when the loop starts. Each pass removes whatever row is
   ''' now first in SelectedItems, because removing a row also drops it from that collection. With
   ''' three rows selected, the loop runs three times and always reads index 0.
   ''' </summary>
   Private Sub btnEliminarLinea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea.Click
      If TablaFestivos.SelectedItems.Count <= 0 Then Exit Sub

      For Fila As Integer = 0 To TablaFestivos.SelectedItems.Count - 1
         TablaFestivos.Items.RemoveAt(TablaFestivos.SelectedItems(0).Index)
      Next Fila
   End Sub

   ''' <summary>
   ''' The wired text handlers pass FormatoTextBox the sender and a number: 55 for the descriptive
   ''' fields, 6 for the price boxes above and 1 for txtCodigo.
   ''' </summary>
   Private Sub txtNombre_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtNombreVenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombreVenta.TextChanged
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtDireccion_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDireccion.TextChanged
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtCPostal_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCPostal.TextChanged
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtPoblacion_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPoblacion.TextChanged
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtProvincia_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProvincia.TextChanged
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtPais_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPais.TextChanged
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtTelefono_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefono.TextChanged
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtTelefono2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefono2.TextChanged
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtEMail_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEMail.TextChanged
      FormatoTextBox(sender, 55)
   End Sub


   Private Sub txtObservaciones_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
      FormatoTextBox(sender, 55)
   End Sub


   Private Sub txtPas_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtNIF_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNIF.TextChanged
      FormatoTextBox(sender, 55)
   End Sub

   Private Sub txtCodigo_TextChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
      FormatoTextBox(sender, 1)
   End Sub

End Class
