Imports GestServicios.ModuloComun
Imports GestServicios.Module1
Imports Microsoft.Office.Interop
Imports Microsoft.SqlServer.Management.Smo
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saving rewrites the whole quote under lbCodigo: each table's rows for that code are deleted
    ''' and then inserted again from the grids, dsPartidas and the labels. Nothing is deleted until
    ''' the customer check and the date prompt have passed.
    ''' </summary>
    Private Sub Guardar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i, tipoEnvio, numRegistro, tipoPrecio As Integer
        Dim codigoIVA, Nombre, Archivo As String
        Dim data As DataSet
        Dim Fila As DataGridViewRow

        ' Commits the cell being edited so that its value reaches the insert below.
        dgMateriales.EndEdit()
        ' The customer code must match a row in Clientes, or the save stops before anything is
        ' written.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & SqlStr(txtNCliente.Text) & "'", data)

        If (data.Tables(0).Rows.Count = 0) Then
            MsgBox("Debe seleccionar un cliente para el presupuesto.", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If
        If txtNCliente.Text = "" Then
            MsgBox("Debe introducir el cliente del presupuesto.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Fax is stored as 0 and e-mail as 1. Any other choice is stored as 2.
        If opFax.Checked = True Then
            tipoEnvio = 0
        ElseIf opEMail.Checked = True Then
            tipoEnvio = 1
        Else
            tipoEnvio = 2
        End If

        ' This check runs only when the code differs from the quote loaded last. If another stored
        ' quote already uses the code, a new one is taken from AsignarCodigoPresupuesto, so that
        ' quote is not overwritten.
        If NPresupuesto <> lbCodigo.Text Then
            ConsultaSQL("SELECT * FROM Presupuestos WHERE NPresupuesto='" & SqlStr(lbCodigo.Text) & "'", data)
            ' Rows.Count is used as a Boolean, so any non-zero count counts as a clash.
            If data.Tables(0).Rows.Count Then
                lbCodigo.Text = AsignarCodigoPresupuesto()
            End If
        End If

        ' The date prompt is skipped for counter sales. Answering No leaves the database
        ' untouched.
        If VentasContado = False And VtasCto = False Then
            If MsgBox("Atención: la fecha seleccionada para el Presupuesto es " & dpFecha.Value & " ¿Es la fecha correcta?", MsgBoxStyle.Exclamation + vbYesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        'Borramos los datos anteriormente existentes
        EjecutaSQL("DELETE FROM Presupuestos WHERE NPresupuesto='" & SqlStr(lbCodigo.Text) & "'")
        ' The old detail, labour and clause rows go too, so lines deleted in the grids do not
        ' survive the save.
        EjecutaSQL("DELETE FROM DetallePresupuesto WHERE NPresupuesto='" & SqlStr(lbCodigo.Text) & "'")
        EjecutaSQL("DELETE FROM DetallePresupuesto2 WHERE NPresupuesto='" & SqlStr(lbCodigo.Text) & "'")
        EjecutaSQL("DELETE FROM ClausulasPresupuesto WHERE NPresupuesto='" & SqlStr(lbCodigo.Text) & "'")
        ' If neither option is checked, tipoPrecio keeps its default of 0, the same as Neto.
        If opNeto.Checked = True Then
            tipoPrecio = 0
        ElseIf opPVP.Checked = True Then
            tipoPrecio = 1
        End If
        ' The combo text is turned into the stored tax code by ExtraeCodigoIVA, so the combo index
        ' is not stored.
        codigoIVA = ExtraeCodigoIVA(cbTipoIVA.Text)
        ' Totals are read back from the formatted labels: thousands dots are removed, then the
        ' decimal comma becomes a dot, so "1.234,56" is stored as 1234.56. Check boxes are stored
        ' as 1 or 0. FechaRespuesta is null unless its picker is checked.
        EjecutaSQL("INSERT INTO Presupuestos (NPresupuesto,Estado,NOrden,Fecha,FechaRespuesta,NCliente,Cliente,Valorado,ImprimirAlbaranesValorados," & _
                   "IvaIncluido,ValoradoPVP,Titulo,Descripcion,FormaPago,Observaciones,ImprimirObservaciones,BaseImponible,TipoIVA,ImporteIVA,Total,TipoEnvio) VALUES ('" & SqlStr(lbCodigo.Text) & "'," & _
                   "'" & SqlStr(btnEstado.Text) & "','" & SqlStr(lbNOrden.Text) & "','" & dpFecha.Value & "'," & IIf(dtFechaRespuesta.Checked, "'" & dtFechaRespuesta.Value & "'", "null") & ",'" & SqlStr(txtNCliente.Text) & "','" & SqlStr(txtCliente.Text) & "','" & _
                   IIf(chValorado.Checked, 1, 0) & "','" & IIf(chImprimirValorados.Checked, 1, 0) & "','" & IIf(chIvaIncluido.Checked, 1, 0) & "','" & tipoPrecio & "','" & SqlStr(txtTitulo.Text) & "'," & _
                   "'" & SqlStr(txtDescripcion.Text) & "','" & SqlStr(txtFormaPago.Text) & "','" & SqlStr(txtObservaciones.Text) & "','" & IIf(chObservaciones.Checked, 1, 0) & "','" & _
                   Replace(Replace(lbBaseImponible.Text, ".", ""), ",", ".") & "','" & SqlStr(codigoIVA) & "','" & _
                   Replace(Replace(lbImporteIVA.Text, ".", ""), ",", ".") & "','" & Replace(Replace(lbTotal.Text, ".", ""), ",", ".") & "','" & tipoEnvio & "')")

        ' The new-row placeholder at the end of each grid is skipped.
        For Each Fila In dgMateriales.Rows
            If Not Fila.IsNewRow Then
                ' NConcepto is the grid row index, so lines keep their on-screen order. Decimal
                ' commas in numeric cells become dots.
                EjecutaSQL("INSERT INTO DetallePresupuesto (NPresupuesto,NConcepto,Cantidad,Abono,Referencia,NArticulo,Concepto,Descripcion,Dto,Precio,Importe,Neto,ImporteNeto) " & _
                           "VALUES ('" & SqlStr(lbCodigo.Text) & "','" & Fila.Index & "','" & SqlStr(Replace(Fila.Cells(cCantidadMaterial.Name).Value, ",", ".")) & "','" & SqlStr(Replace(Fila.Cells(cAbonoMaterial.Name).Value, ",", ".")) & "','" & SqlStr(Fila.Cells(cReferenciaMaterial.Name).Value) & "','" & SqlStr(Fila.Cells(cNArticulo.Name).Value) & "','" & _
                           SqlStr(Fila.Cells(cConceptoMaterial.Name).Value) & "','" & SqlStr(Fila.Cells(cDescripcionMaterial.Name).Value) & "','" & SqlStr(Replace(Fila.Cells(cDtoMaterial.Name).Value, ",", ".")) & "','" & SqlStr(Replace(Fila.Cells(cPrecioMaterial.Name).Value, ",", ".")) & "','" & SqlStr(Replace(Fila.Cells(cImporteMaterial.Name).Value, ",", ".")) & "','" & SqlStr(Replace(Fila.Cells(cPrecioNetoMaterial.Name).Value, ",", ".")) & "','" & SqlStr(Replace(Fila.Cells(cImporteNetoMaterial.Name).Value, ",", ".")) & "')")
            End If
        Next

        For Each Fila In dgClausulas.Rows
            If Not Fila.IsNewRow Then
                ' Here an apostrophe in the clause text is replaced with "´" instead of being
                ' passed through SqlStr.
                EjecutaSQL("INSERT INTO ClausulasPresupuesto (NPresupuesto,Indice,Clausula) VALUES ('" & SqlStr(lbCodigo.Text) & "','" & Fila.Index & "','" & Replace(Fila.Cells(cClausulas.Name).Value, "'", "´") & "')")
            End If
        Next

        For Each Fila In dgTrabajos.Rows
            If Not Fila.IsNewRow Then
                EjecutaSQL("INSERT INTO DetallePresupuesto2 (NPresupuesto,NConcepto,Cantidad,Referencia,Operario,Precio,Neto,Importe,ImporteNeto) " & _
                           "VALUES ('" & SqlStr(lbCodigo.Text) & "','" & Fila.Index & "','" & SqlStr(Replace(Fila.Cells(cCantidadTrabajo.Name).Value, ",", ".")) & "','" & SqlStr(Replace(Fila.Cells(cRefTrabajo.Name).Value, ",", ".")) & "','" & _
                           SqlStr(Fila.Cells(cConceptoTrabajo.Name).Value) & "','" & SqlStr(Replace(Fila.Cells(cPrecioTrabajo.Name).Value, ",", ".")) & "','" & SqlStr(Replace(Fila.Cells(cPrecioNetoTrabajo.Name).Value, ",", ".")) & "','" & SqlStr(Replace(Fila.Cells(cImporteTrabajo.Name).Value, ",", ".")) & "','" & SqlStr(Replace(Fila.Cells(cImpNetoTrabajo.Name).Value, ",", ".")) & "')")
            End If
        Next

        'PARTIDAS
        EjecutaSQL("DELETE FROM PartidasPresupuesto Where NPresupuesto='" & SqlStr(lbCodigo.Text) & "'")
        Dim R As DataRow
        ' Each section's Total is rebuilt from the rows in memory, not taken from a stored value.
        For Each R In dsPartidas.Partidas.Rows
            'Calculamos el importe de la partida
            Dim dv, dv2 As DataView
            Dim Importe, Importe2, ImportePartida As Double
            Dim Re As DataRow
            ' Only rows whose NPartida matches this section are summed. The filter doubles single
            ' quotes in the same way as MuestraDatosPartida.
            dv = New DataView(dsPartidas.MaterialesPartida, "NPartida='" & Replace(ExtraeCampo(R("NPartida"), ""), "'", "''") & "'", "", DataViewRowState.CurrentRows)
            Importe = 0
            For Each Re In dv.ToTable().Rows
                Importe += ExtraeCampo(Re("Importe"), 0)
            Next
            dv2 = New DataView(dsPartidas.TrabajadoresPartida, "NPartida='" & Replace(ExtraeCampo(R("NPartida"), ""), "'", "''") & "'", "", DataViewRowState.CurrentRows)
            Importe2 = 0
            For Each Re In dv2.ToTable().Rows
                Importe2 += ExtraeCampo(Re("Importe"), 0)
            Next
            ' For example, materials of 100 and 50 plus labour of 30 give a section total of 180.
            ImportePartida = Importe + Importe2
            ' Converting the Double to text gives a comma decimal under a comma culture, so 180,5
            ' is stored as 180.5.
            EjecutaSQL("Insert into PartidasPresupuesto (NPresupuesto,NPartida,NOrden,Titulo,Total,Descripcion,Observaciones) values ('" & SqlStr(lbCodigo.Text) & "','" & SqlStr(ExtraeCampo(R("NPartida"), "")) & "','" & SqlStr(ExtraeCampo(R("NOrden"), "")) & "','" & SqlStr(ExtraeCampo(R("Titulo"), "")) & "','" & Replace(ImportePartida, ",", ".") & "','" & SqlStr(ExtraeCampo(R("Descripcion"), "")) & "','" & SqlStr(ExtraeCampo(R("Observaciones"), "")) & "')")
        Next

        ' Section lines are numbered 1, 2, 3 in dsPartidas row order. CargaDatosPartidas reads
        ' them back ordered by NConcepto, so the order survives a reload.
        EjecutaSQL("DELETE FROM DetallePartidaPresupuesto Where NPresupuesto='" & SqlStr(lbCodigo.Text) & "'")
        i = 1
        ' Every row in MaterialesPartida is written, whatever section it belongs to, so sections
        ' and their lines round-trip through dsPartidas.
        For Each R In dsPartidas.MaterialesPartida.Rows
            EjecutaSQL("Insert into DetallePartidaPresupuesto (NPresupuesto,NPartida,NConcepto,Cantidad,Abono,Referencia,Concepto,Dto,Precio,Importe,Neto,ImporteNeto,NArticulo,Descripcion) " & _
                       "values ('" & SqlStr(lbCodigo.Text) & "','" & SqlStr(ExtraeCampo(R("NPartida"), "")) & "','" & i & "','" & SqlStr(Replace(ExtraeCampo(R("Cantidad"), ""), ",", ".")) & "','" & SqlStr(Replace(ExtraeCampo(R("Abono"), ""), ",", ".")) & "','" & SqlStr(ExtraeCampo(R("Referencia"), "")) & "','" & SqlStr(ExtraeCampo(R("Concepto"), "")) & "','" & SqlStr(Replace(ExtraeCampo(R("Dto"), ""), ",", ".")) & "','" & SqlStr(Replace(ExtraeCampo(R("Precio"), ""), ",", ".")) & "','" & SqlStr(Replace(ExtraeCampo(R("Importe"), ""), ",", ".")) & "','" & SqlStr(Replace(ExtraeCampo(R("Neto"), ""), ",", ".")) & "','" & SqlStr(Replace(ExtraeCampo(R("ImporteNeto"), ""), ",", ".")) & "','" & SqlStr(ExtraeCampo(R("NArticulo"), "")) & "','" & SqlStr(ExtraeCampo(R("Descripcion"), "")) & "')")
            i += 1
        Next
        EjecutaSQL("DELETE FROM DetallePartidaPresupuesto2 Where NPresupuesto='" & SqlStr(lbCodigo.Text) & "'")
        i = 1
        ' Labour lines use their own counter, which starts again at 1.
        For Each R In dsPartidas.TrabajadoresPartida.Rows
            EjecutaSQL("Insert into DetallePartidaPresupuesto2 (NPresupuesto,NPartida,NConcepto,Cantidad,Referencia,Operario,Precio,Importe,Neto,ImporteNeto) " & _
                       "values ('" & SqlStr(lbCodigo.Text) & "','" & SqlStr(ExtraeCampo(R("NPartida"), "")) & "','" & i & "','" & SqlStr(Replace(ExtraeCampo(R("Cantidad"), ""), ",", ".")) & "','" & SqlStr(ExtraeCampo(R("Referencia"), "")) & "','" & SqlStr(ExtraeCampo(R("Operario"), "")) & "','" & SqlStr(Replace(ExtraeCampo(R("Precio"), ""), ",", ".")) & "','" & SqlStr(Replace(ExtraeCampo(R("Importe"), ""), ",", ".")) & "','" & SqlStr(Replace(ExtraeCampo(R("Neto"), ""), ",", ".")) & "','" & SqlStr(Replace(ExtraeCampo(R("ImporteNeto"), ""), ",", ".")) & "')")
            i += 1
        Next

        'Metemos los nuevos campos
        Try
            ' Documents go through a SqlCommand on Conexion so that the file bytes travel as a
            ' parameter and are not built into the SQL text.
            Conexion.Open()
            Dim comando_insertar As SqlClient.SqlCommand
            comando_insertar = New SqlClient.SqlCommand("DELETE FROM DocumentosPresupuesto Where NPresupuesto='" & SqlStr(lbCodigo.Text) & "'", Conexion)
            ' This delete runs inside the Try. If it fails, no document is inserted and the error
            ' is reported below.
            comando_insertar.ExecuteNonQuery()

            For i = 0 To dgDocumentos.Rows.Count - 1
                ' A fresh parameter is made for each row. Parameters.Clear ensures that the reused
                ' command holds only one @Documento.
                Dim sqlparam As New SqlClient.SqlParameter("@Documento", SqlDbType.Image)
                comando_insertar.Parameters.Clear()
                comando_insertar.CommandText = "INSERT INTO DocumentosPresupuesto (NPresupuesto,Indice,Concepto,Nombre,Documento) VALUES ('" & SqlStr(lbCodigo.Text) & "'," & "'" & SqlStr(dgDocumentos.Rows(i).Cells(cIndice.Name).Value) & "'," & _
                                            "'" & SqlStr(dgDocumentos.Rows(i).Cells(cConcepto.Name).Value) & "'," & _
                                            "'" & SqlStr(dgDocumentos.Rows(i).Cells(cNombre.Name).Value) & "'," & _
                                            "@Documento)"
                ' The bytes come from the row Tag, which CargarDocumentos filled when the quote
                ' was loaded.
                sqlparam.Value = dgDocumentos.Rows(i).Tag
                comando_insertar.Parameters.Add(sqlparam)
                comando_insertar.ExecuteNonQuery()
            Next
        Catch excepcion As Exception
            ' A failure here is only reported. The rest of the quote has already been written, and
            ' the form still returns to view mode.
            MsgBox("Error guardando los documentos añadidos al presupuesto" & vbCrLf & "Error: " & excepcion.Message, MsgBoxStyle.Critical)
        Finally
            ' The connection is closed whether or not the inserts succeeded.
            Conexion.Close()
        End Try

        ' Once NPresupuesto equals lbCodigo, saving the same quote again skips the code-clash
        ' check above.
        NPresupuesto = lbCodigo.Text
        ' View mode follows: Habilitar(False) locks the editing areas and enables the status
        ' frame. Bloquear(False) restores New, Modify and Close and disables Save and Cancel.
        Habilitar(False)
        HabilitarDatosPartida(False)
        Bloquear(False)
        CargarPresupuesto()
        frmPrincipal.CambiarNombreForm(Me, "Presupuesto " & Chr(39) & NPresupuesto & Chr(39))
        ' Lock is left True after saving, whereas Nuevo sets it back to False once the form has
        ' been reset.
        Lock = True
    End Sub

End Class
