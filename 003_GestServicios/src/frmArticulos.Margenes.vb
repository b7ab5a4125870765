' Article form logic for the budgets that include the article, the choice of how its price or
' margin is set, and the controls that open related records. CargarPresupuesto fills
' TablaPresupuesto from the budget tables and sums quantity and amount; the date pickers reload it
' and the list opens the selected budget. The four price-mode radio buttons share one rule for
' which price and margin boxes are editable, and only the inherit-margin mode runs
' CargaMargenFamilia. A timer copies state kept elsewhere in the form (images, loading flag) onto
' the screen, and the category combos reload each other in the order family, subfamily, group.
Imports System.Text

Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the code of the article shown before jumping to a related one; set by
    ''' VerArticuloToolStripMenuItem_Click just before the new article is loaded.
    ''' </summary>
    Dim NArticuloRel As String


    ''' <summary>
    ''' Lists every budget line whose Referencia equals lbReferencia, optionally only within the
    ''' date range, and shows the total quantity and amount under the list.
    ''' </summary>
    Private Sub CargarPresupuesto()
        Dim Registro As DataSet
        Dim Filtro As String
        Dim Cantidad As Double
        Dim Total As Double
        Dim Fila As DataRow
        Dim Precio As Double

        ' With no reference loaded there is nothing to look for, so the list and totals keep what
        ' they showed before.
        If lbReferencia.Text = "" Then Exit Sub

        ' The date filter is added only when the checkbox is ticked; otherwise every budget for
        ' the reference is listed.
        If chFechaPresupuesto.Checked Then
            Filtro = " AND Fecha BETWEEN '" & Format(dtInicioPresupuesto.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinPresupuesto.Value, "dd/MM/yyyy") & "'"
        Else
            Filtro = ""
        End If
        ' The sorter is removed while filling so each new item stays at the last index, which the
        ' SubItems calls below rely on through Items.Count - 1; it is put back once the loop ends.
        TablaPresupuesto.ListViewItemSorter = Nothing
        ConsultaSQL("SELECT Presupuestos.Fecha,Presupuestos.NPresupuesto,Clientes.Nombre AS Cliente, DetallePresupuesto.Cantidad, DetallePresupuesto.Dto,DetallePresupuesto.Precio, DetallePresupuesto.Importe " & _
                    "FROM Presupuestos INNER JOIN DetallePresupuesto ON Presupuestos.NPresupuesto = DetallePresupuesto.NPresupuesto INNER JOIN Clientes ON Presupuestos.NCliente = Clientes.NCliente " &
                    "WHERE Referencia='" & Replace(lbReferencia.Text, "'", "''") & "'" & Filtro & " ORDER BY Fecha ", Registro)
        ' Cleared only after the query, so the rows are rebuilt from scratch on every reload.
        TablaPresupuesto.Items.Clear()
        For Each Fila In Registro.Tables(0).Rows
            TablaPresupuesto.Items.Add(ExtraeCampo(Fila("NPresupuesto"), ""))
            TablaPresupuesto.Items(TablaPresupuesto.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("Fecha"), ""))
            TablaPresupuesto.Items(TablaPresupuesto.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("Cliente"), ""))
            TablaPresupuesto.Items(TablaPresupuesto.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("Cantidad"), ""))
            ' The price column shows the unit price after discount. For example, Precio 10 and Dto
            ' 15 give 10 - 1.5 = 8.5, shown as "8.5000"; a null Dto counts as 0 and leaves the
            ' price as it is.
            Dim Dto As Double = ExtraeCampo(Fila("Dto"), 0)
            Precio = ExtraeCampo(Fila("Precio"), 0)
            Precio = Precio - (Precio * Dto / 100)
            TablaPresupuesto.Items(TablaPresupuesto.Items.Count - 1).SubItems.Add(Format(Precio, "0.0000"))
            TablaPresupuesto.Items(TablaPresupuesto.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila("Importe"), 0), "0.00"))

            ' Running totals start at zero, so an empty result shows quantity 0 and amount "0.00".
            Cantidad = Cantidad + ExtraeCampo(Fila("Cantidad"), 0)
            Total = Total + ExtraeCampo(Fila("Importe"), 0)
        Next
        TablaPresupuesto.ListViewItemSorter = OrdenarFilas
        lbTotalPresupuesto.Text = Cantidad
        lbImportePresupuesto.Text = Format(Total, "0.00")
    End Sub

    ''' <summary>
    ''' Changing either end of the range reloads the list at once, whether or not the date filter is
    ''' ticked.
    ''' </summary>
    Private Sub dtInicioPresupuesto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioPresupuesto.ValueChanged
        CargarPresupuesto()
    End Sub


    Private Sub dtFinPresupuesto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFinPresupuesto.ValueChanged
        CargarPresupuesto()
    End Sub

    ''' <summary>
    ''' Opens the first selected budget in its own form, passing the budget number, the article
    ''' reference and its archived flag.
    ''' </summary>
    Private Sub btnVerPresupuesto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerPresupuesto.Click
        Dim ficha As frmDetallePresupuesto
        Dim Registro As DataSet

        If TablaPresupuesto.SelectedItems.Count > 0 Then
            ficha = New frmDetallePresupuesto
            ficha.NPresupuesto = TablaPresupuesto.SelectedItems(0).Text
            ficha.Referencia = txtReferencia.Text
            ConsultaSQL("SELECT * FROM Presupuestos WHERE NPresupuesto='" & Replace(TablaPresupuesto.SelectedItems(0).Text, "'", "''") & "'", Registro)
            ' If the budget row is not found, Archivado is left at whatever value the detail form
            ' starts with; a null column reads as False.
            If Registro.Tables(0).Rows.Count > 0 Then ficha.Archivado = ExtraeCampo(Registro.Tables(0).Rows(0).Item("Archivado"), False)
            Principal.AbrirForm(ficha, "Presupuesto " & TablaPresupuesto.SelectedItems(0).SubItems(0).Text)
        End If
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub


    ''' <summary>
    ''' Runs on every tick. It re-checks related articles and features, copies imagenArt and
    ''' imagenMarca into the picture boxes and shows the loading label while cargandoOnline is set.
    ''' DoEvents lets pending messages run before the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRelacionados.Tick
        CompruebaRelacionados()
        CompruebaCaracteristicas()
        imgFicha.Image = imagenArt
        imgMarca.Image = imagenMarca

        If cargandoOnline Then lbCargando.Visible = True Else lbCargando.Visible = False

        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Loads the related article in place of the current one, using the code in the first column of
    ''' the first selected row.
    ''' </summary>
    Private Sub VerArticuloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerArticuloToolStripMenuItem.Click
        If Relacionados.SelectedItems.Count > 0 Then
            ' NSeleccion is only advanced when it is already positive; a zero or negative value is
            ' left as it is.
            If NSeleccion > 0 Then NSeleccion = NSeleccion + 1
            NArticuloRel = lbCodigo.Text
            CargarArticulo(Relacionados.SelectedItems(0).SubItems(0).Text)
        End If
    End Sub

    ''' <summary>
    ''' Updates article prices from informatica.csv in the startup folder. Each line must split on
    ''' ';' into exactly 20 fields; field 8 is looked up as a barcode and field 2 becomes the new
    ''' price.
    ''' </summary>
    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Linea As String
        Dim Registro As DataSet
        Dim Trozos() As String

        If System.IO.File.Exists(Application.StartupPath & "/informatica.csv") Then
            Dim sr As New System.IO.StreamReader(Application.StartupPath & "/informatica.csv", System.Text.Encoding.Default)
            Do While Not sr.EndOfStream
                Linea = sr.ReadLine
                Trozos = Linea.Split(";"c)
                ' Lines with any other field count, or with an empty barcode, are skipped without
                ' notice.
                If Trozos.Length = 20 Then
                    If Trozos(8) <> "" Then
                        ConsultaSQL("Select Narticulo from CodigosBarras Where CodigoBarras='" & Replace(Trozos(8), "'", "''") & "'", Registro)
                        If Registro.Tables(0).Rows.Count > 0 Then
                            ' The price text is turned into a dot-decimal number by removing the
                            ' dots and then changing the comma to a dot. For example, "1.234,56"
                            ' becomes "1234,56" and then "1234.56". Only the first article found
                            ' for the barcode is updated.
                            EjecutaSQL("Update Articulos set Precio='" & Replace(Replace(Replace(Trozos(2), ".", ""), ",", "."), "'", "''") & "' WHere NArticulo='" & Registro.Tables(0).Rows(0).Item("NArticulo") & "'")
                        End If
                    End If
                End If
            Loop

            sr.Close()
        End If

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub rbPvp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPvp.CheckedChanged


    End Sub

    ''' <summary>
    ''' The four price-mode handlers all work out which boxes are editable from the button that is
    ''' checked, not from the sender, because CheckedChanged fires both for the button being checked
    ''' and for the one being unchecked. Heredar locks every box; Fijar margen unlocks only the
    ''' margin boxes; Fijar PVP unlocks only the price boxes; PVP recomendado locks them all.
    ''' </summary>
    Private Sub rbHeredarMargen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHeredarMargen.CheckedChanged
        If rbHeredarMargen.Checked Then
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            txtPrecio.Enabled = False
            txtPVP.Enabled = False

            ' Only this handler loads the inherited margin, so selecting the inherit mode fills
            ' txtBeneficio1 from the article's categories.
            CargaMargenFamilia()

        ElseIf rbFijarMargen.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = True
            txtBeneficio.Enabled = True
            ' The Tag holds a margin to put back when fixed-margin mode is chosen; a zero or empty
            ' Tag leaves the text as it is.
            If CDbl(txtBeneficio1.Tag) <> 0 Then txtBeneficio1.Text = Format(txtBeneficio1.Tag, "0.00")
        ElseIf rbFijarPvp.Checked Then
            txtPrecio.Enabled = True
            txtPVP.Enabled = True
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False

        ElseIf rbFijarPvpRecomendado.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Fills txtBeneficio1 with the first margin marked AplicarMargen, checking the group, then the
    ''' subfamily, then the family. If none is marked, the box keeps its current text.
    ''' </summary>
    Private Sub CargaMargenFamilia()
        Dim Registro As DataSet
        Dim Cargado As Boolean
        Dim Heredar As Boolean

        ' Bloq blocks the load, so the margin box is not overwritten while Bloq is set.
        If Bloq Then Exit Sub

        Cargado = False

        ConsultaSQL("Select Margen,AplicarMargen from Grupos Where NGrupo='" & Replace(lbNGrupo.Text, "'", "''") & "'", Registro)
        If Registro.Tables(0).Rows.Count > 0 Then
            Heredar = ExtraeCampo(Registro.Tables(0).Rows(0).Item("AplicarMargen"), False)
            If Heredar Then
                txtBeneficio1.Text = Format(ExtraeCampo(Registro.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                Cargado = True
            End If
        End If

        ConsultaSQL("Select Margen,AplicarMargen from Subfamilias Where NSubfamilia='" & Replace(lbNSubfamilia.Text, "'", "''") & "'", Registro)
        ' The subfamily and family queries always run, but Cargado stops a lower-priority level
        ' from replacing a margin that was already applied.
        If Not Cargado And Registro.Tables(0).Rows.Count > 0 Then
            Heredar = ExtraeCampo(Registro.Tables(0).Rows(0).Item("AplicarMargen"), False)
            If Heredar Then
                txtBeneficio1.Text = Format(ExtraeCampo(Registro.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                Cargado = True
            End If
        End If

        ConsultaSQL("Select Margen,AplicarMargen from Familias Where NFamilia='" & Replace(lbNFamilia.Text, "'", "''") & "'", Registro)
        If Not Cargado And Registro.Tables(0).Rows.Count > 0 Then
            Heredar = ExtraeCampo(Registro.Tables(0).Rows(0).Item("AplicarMargen"), False)
            If Heredar Then
                txtBeneficio1.Text = Format(ExtraeCampo(Registro.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                Cargado = True
            End If
        End If

    End Sub

    Private Sub rbFijarMargen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFijarMargen.CheckedChanged

        If rbHeredarMargen.Checked Then
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
        ElseIf rbFijarMargen.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = True
            txtBeneficio.Enabled = True
            If CDbl(txtBeneficio1.Tag) <> 0 Then txtBeneficio1.Text = Format(txtBeneficio1.Tag, "0.00")
        ElseIf rbFijarPvp.Checked Then
            txtPrecio.Enabled = True
            txtPVP.Enabled = True
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False

        ElseIf rbFijarPvpRecomendado.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        End If

    End Sub

    Private Sub rbFijarPvp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFijarPvp.CheckedChanged
        If rbHeredarMargen.Checked Then
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
        ElseIf rbFijarMargen.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = True
            txtBeneficio.Enabled = True
        ElseIf rbFijarPvp.Checked Then
            txtPrecio.Enabled = True
            txtPVP.Enabled = True
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            ' In fixed-PVP mode the price saved in txtPrecio.Tag is restored, as long as it is not
            ' zero.
            If CDbl(txtPrecio.Tag) <> 0 Then txtPrecio.Text = Format(CDbl(txtPrecio.Tag), "0.00")
        ElseIf rbFijarPvpRecomendado.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        End If

    End Sub

    Private Sub rbFijarPvpRecomendado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFijarPvpRecomendado.CheckedChanged


        If rbHeredarMargen.Checked Then
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
        ElseIf rbFijarMargen.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = True
            txtBeneficio.Enabled = True
        ElseIf rbFijarPvp.Checked Then
            txtPrecio.Enabled = True
            txtPVP.Enabled = True
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        ElseIf rbFijarPvpRecomendado.Checked Then
            txtPVP.Enabled = False
            txtPrecio.Enabled = False
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False

            ' The recommended PVP is copied into the price box unless Bloq is set.
            If Not Bloq Then txtPrecio.Text = txtPvpRecomendado.Text

        End If

    End Sub

    ''' <summary>
    ''' Opens the family price update dialog as a modal window owned by this form.
    ''' </summary>
    Private Sub ToolStripLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ficha As New dlgFamiliasActPrecios
        ficha.Owner = Me
        ficha.ShowDialog()
    End Sub

    Private Sub gbTipoCalculo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbTipoCalculo.Enter

    End Sub

    Private Sub cbModelo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbModelo.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Sorts by the clicked column through OrdenarListView, using the same OrdenarFilas sorter that
    ''' CargarPresupuesto puts back after filling.
    ''' </summary>
    Private Sub TablaPresupuesto_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles TablaPresupuesto.ColumnClick
        OrdenarListView(e.Column, TablaPresupuesto, OrdenarFilas)
    End Sub

    ''' <summary>
    ''' A double click behaves the same as the view button, so both open the first selected budget
    ''' in the same way.
    ''' </summary>
    Private Sub TablaPresupuesto_DoubleClick(sender As Object, e As EventArgs) Handles TablaPresupuesto.DoubleClick
        btnVerPresupuesto.PerformClick()
    End Sub

    Private Sub lbPaginaProducto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbPaginaProducto.LinkClicked
        ' Opens the product page stored in the Tag with the system's default handler; nothing
        ' happens when the Tag is empty.
        If CStr(lbPaginaProducto.Tag) <> "" Then System.Diagnostics.Process.Start(lbPaginaProducto.Tag)
    End Sub

    Private Sub lbManual_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbManual.LinkClicked
        If CStr(lbManual.Tag) <> "" Then System.Diagnostics.Process.Start(lbManual.Tag)
    End Sub


    Private Sub cbFamilia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbFamilia.KeyPress

        ' The Boolean returned by RellenaCombo becomes e.Handled, so True stops the combo from
        ' handling the key as it normally would.
        e.Handled = RellenaCombo(cbFamilia, Asc(e.KeyChar))

    End Sub

    Private Sub cbFamilia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFamilia.SelectedIndexChanged
        ' Changing the family reloads the subfamily combo, and changing the subfamily reloads the
        ' group combo, so each list follows the level above it.
        CargaComboSubFamilias()
    End Sub

    Private Sub cbSubfamilia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbSubfamilia.KeyPress
        e.Handled = RellenaCombo(cbSubfamilia, Asc(e.KeyChar))
    End Sub

    Private Sub cbSubfamilia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSubfamilia.SelectedIndexChanged
        CargaComboGrupos()
    End Sub

    Private Sub cbGrupo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbGrupo.KeyPress
        e.Handled = RellenaCombo(cbGrupo, Asc(e.KeyChar))

    End Sub

    Private Sub cbGrupo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbGrupo.SelectedIndexChanged

    End Sub


    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ficha As New dlgPreciosReferencia

        Ficha.Owner = Me
        Ficha.ShowDialog()
        ' Reference prices are reloaded only when the dialog reports ok; cancelling leaves them as
        ' they are.
        If Ficha.ok Then CargaPreciosReferencia()

    End Sub

End Class
