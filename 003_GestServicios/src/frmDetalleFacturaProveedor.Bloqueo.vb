' Proposes a supplier invoice number and switches the form between viewing and editing.
' ComprobarHuecos reads the stored numbers for the chosen series and the invoice date's year in
' sorted order, expects consecutive four-digit sequences, and offers the first missing one before
' falling back to AsignarCodigoFactura. Habilitar unlocks the editing panels and grids, and
' Bloquear leaves only Guardar and Cancelar usable while editing.
Partial Public Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    Private Function ComprobarHuecos() As String
        Dim fila As DataRow
        Dim MiPrefijo As String
        Dim conta As Boolean
        Dim codigo As String

        ' Without a valid date the function returns Nothing rather than an empty string.
        If IsDate(txtFechaFactura.Text) = False Then Exit Function

        Dim MiDset As New DataSet

        ' When Bloqueo2 is set, no number is proposed and an empty string is returned.
        If Bloqueo2 = True Then
            ComprobarHuecos = ""
            Exit Function
        Else
            '//comprobar si hay huecos en la numeración de la factura
            MiPrefijo = cbSerie.Text
            codigo = MiPrefijo & _
            Mid(Year(CDate(txtFechaFactura.Text)), 3, 2) & "0000"   '17-00000 (Serie-Año + Ultima Factura)

            conta = False
            '//ahora comprobamos si hay huecos en la numeración
            ConsultaSQL("SELECT NFactura FROM FacturasProveedor WHERE NFactura LIKE '" & Replace(MiPrefijo, "'", "''") & Mid(Year(CDate(txtFechaFactura.Text)), 3, 2) & "%' ORDER BY NFactura", MiDset)
            For Each fila In MiDset.Tables(0).Rows
                ' Mid(codigo, 4, 4) assumes a one-character series: for series A in 2017, A170000
                ' becomes A170001 on the first row, A170002 on the second.
                codigo = MiPrefijo & _
                Mid(Year(CDate(txtFechaFactura.Text)), 3, 2) & Format(Mid(codigo, 4, 4) + 1, "0000")  '17-00000 (Serie-Año + Ultima Factura)
                ' The first stored number that differs from the expected one marks a gap, and
                ' codigo keeps that missing number.
                If codigo <> ExtraeCampo(fila("NFactura"), "") Then
                    conta = True
                    Exit For
                End If
            Next

            If conta = True Then
                Application.DoEvents()
                If MsgBox("Existen huecos en la numeración. ¿Desea utilizar el primero de estos huecos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical) = vbYes Then
                    ' Drops the series character, so A170001 yields 170001.
                    ComprobarHuecos = Mid(codigo, 2, 6)
                Else
                    ComprobarHuecos = AsignarCodigoFactura()
                End If
            Else
                ComprobarHuecos = AsignarCodigoFactura()
            End If
        End If
    End Function

    Private Sub Habilitar(ByVal activo As Boolean)
        GroupBox1.Enabled = activo
        Panel2.Enabled = activo
        dgConceptos.ReadOnly = Not activo
        GroupBox3.Enabled = activo
        GroupBox4.Enabled = activo
        GroupBox5.Enabled = activo
        GroupBox6.Enabled = activo
        frOrden.Enabled = activo
        btnAñadirLinea1.Enabled = activo
        pIva.Enabled = activo
        btnEliminarLinea1.Enabled = activo
        frResumen.Enabled = activo
        frVencimientos.Enabled = activo

        lstIva.Columns(3).ReadOnly = Not activo
        lstIva.Columns(4).ReadOnly = Not activo

    End Sub

    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
    End Sub
End Class
