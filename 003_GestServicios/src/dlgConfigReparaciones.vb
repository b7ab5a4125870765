' Keeps one row of repair settings in the ConfiguracionReparaciones table: a delivery-note series
' and clause text. On load, the series list is filled from SeriesAlbaranes before the saved row is
' shown. The cancel button's handler writes the current values back and closes the dialog.
Imports Controld.Utilidades
Imports Controld.Cadenas
Public Class dlgConfigReparaciones

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Deleting every row before inserting leaves a single settings row, which the load handler
        ' reads as row 0.
        ModuloComun.EjecutaSQL("Delete ConfiguracionReparaciones")
        EjecutaSQL("Insert into ConfiguracionReparaciones (SerieAlbaranes,Clausulas) values ('" & SqlStr(cmbSerie.Text) & "','" & SqlStr(txtObservaciones.Text) & "')")
        Me.Close()
    End Sub

    Private Sub dlgConfigReparaciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tablaConfig As DataSet
        ' The list must be filled first because it selects index 0, and the saved series assigned
        ' afterwards replaces that default.
        GeneraTabla()

        ConsultaSQL("Select * from ConfiguracionReparaciones", tablaConfig)
        ' With no saved row, the first series from the list stays selected.
        If tablaConfig.Tables(0).Rows.Count > 0 Then
            cmbSerie.Text = ExtraeCampo(tablaConfig.Tables(0).Rows(0).Item("SerieAlbaranes"), "")
            txtObservaciones.Text = ExtraeCampo(tablaConfig.Tables(0).Rows(0).Item("Clausulas"), "")
        End If
    End Sub

    Private Sub GeneraTabla()

        Dim Rs As DataSet
        Dim tRow As DataRow
        Rs = New DataSet
        ' Incluimos las series del almacen ya que se enlazaran desde el modulo de control de 
        ' caja, y lo que se quiere evitar los albaranes en ciertas series
        ConsultaSQL(("SELECT Serie FROM SeriesAlbaranes " & "ORDER BY Serie"), Rs)
        cmbSerie.Items.Clear()

        If Rs.Tables(0).Rows.Count > 0 Then
            For Each tRow In Rs.Tables(0).Rows
                cmbSerie.Items.Add(ExtraeCampo(tRow.Item(0), ""))
            Next tRow
        End If
        ' An empty series table leaves nothing selected.
        If cmbSerie.Items.Count > 0 Then
            cmbSerie.SelectedIndex = 0
        End If
    End Sub

End Class
