''' <summary>
''' Shows version records newest first: on load it puts the running product version in the caption,
''' then refills the grid from the RegistroVersiones table.
''' </summary>
Public Class dlgRegistroVersiones

	Private Sub dlgRegistroVersiones_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = "Registro de Actualizaciones Nornelor ........ Versión " & Application.ProductVersion
		CargaTabla()
	End Sub


	Private Sub CargaTabla()
		Dim ds As DataSet = Nothing
		ConsultaSQL("Select * from RegistroVersiones  order by Fecha DESC", ds)

		' Clearing first stops a reload from doubling the rows.
		Tabla.Rows.Clear()
		For Each fila As DataRow In ds.Tables(0).Rows
			' The added row is always the last one, so Count - 1 addresses it for the three cells
			' below.
			Tabla.Rows.Add()
			Tabla.Rows(Tabla.Rows.Count - 1).Cells(0).Value = ExtraeCampo(fila.Item("Version"), "")
			Tabla.Rows(Tabla.Rows.Count - 1).Cells(1).Value = ExtraeCampo(fila.Item("Descripcion"), "")
			Tabla.Rows(Tabla.Rows.Count - 1).Cells(2).Value = ExtraeCampo(fila.Item("Fecha"), "")
		Next
	End Sub

End Class
