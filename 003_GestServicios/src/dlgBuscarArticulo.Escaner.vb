' Handles keyboard navigation, barcode-scanner input, extra article detail and serial-number
' selection for the article search dialog. Pressing Enter in the EAN or description box runs the
' search through btnBuscar and then selects the first row of Tabla, while the Down key only moves
' focus there. A polling timer turns text held in DatosEscaner into an article code, runs the
' search and opens the tree view, and the timer is halted when the form closes. Picking a serial
' number passes the dialog and its grid back through public fields, but only when the owner form
' is named FRMDETALLEFACTURA or FRMDETALLEALBARAN.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridView

Partial Public Class dlgBuscarArticulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by CargarDataSetOrdenado; in case 0 it is the same DataSet object as Dato rather than
    ''' a copy, so changes to one show in the other.
    ''' </summary>
    Public DatoOrd As DataSet
    ''' <summary>
    ''' This field and BuscadorNumSerie are set only when a serial number is chosen, so the owner
    ''' can read them after this form closes.
    ''' </summary>
    Public dgConceptosNumSerie As System.Windows.Forms.DataGridView
    Public BuscadorNumSerie As dlgBuscadorNumsSerie

    Friend WithEvents btnLimpiar As System.Windows.Forms.Button
    Friend WithEvents btnVerArbol As System.Windows.Forms.Button

    Private Sub txtEAN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEAN.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            ' Row 0 is selected only when rows exist, which avoids an index error on an empty
            ' result.
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            ' PerformClick runs the search handler before returning, so Tabla already holds the
            ' new results when row 0 is selected.
            btnBuscar.PerformClick()
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same key handling as txtEAN_KeyDown, so both search boxes behave alike.
    ''' </summary>
    Private Sub txtDescripcion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescripcion.KeyDown

        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            btnBuscar.PerformClick()
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim TablaAux As DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ' Doubling single quotes keeps an apostrophe in the article number from ending the SQL
            ' string literal.
            ConsultaSQL("Select CodExterno,IdMarcaExt,Url_Imagen from Articulos WHere NArticulo='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", TablaAux)
            If TablaAux.Tables(0).Rows.Count > 0 Then
                ' The detail form opens only when CodExterno is non-empty, with "" given to
                ' ExtraeCampo as the fallback value.
                If CStr(ExtraeCampo(TablaAux.Tables(0).Rows(0).Item("CodExterno"), "")) <> "" Then
                    Dim frmFichaArt As New dlgFichaArticulo
                    frmFichaArt.Owner = Me
                    frmFichaArt.NArticuloOnline = ExtraeCampo(TablaAux.Tables(0).Rows(0).Item("CodExterno"), "")
                    frmFichaArt.NMarcaOnline = ExtraeCampo(TablaAux.Tables(0).Rows(0).Item("IdMarcaExt"), "")
                    frmFichaArt.urlOnline = ExtraeCampo(TablaAux.Tables(0).Rows(0).Item("Url_Imagen"), "")
                    frmFichaArt.ShowDialog()
                End If
            End If
        End If
    End Sub

    Private Sub dlgBuscarArticulo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
    End Sub

    Private Sub CargarDataSetOrdenado()
        DatoOrd = New DataSet
        Dim orden As String = "ASC"
        ' Any index outside 0 to 8 leaves DatoOrd as an empty DataSet with no tables.
        Select Case ModuloComun.colOrdenBuscadorArticulo
            Case 0
                DatoOrd = Dato
            Case 1
                ' ToTable turns the sorted view into a new table, so for example Referencia values
                ' B, A, C are stored as A, B, C.
                Dim dv As New DataView(Dato.Tables(0), "", "Referencia " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)
            Case 2
                Dim dv As New DataView(Dato.Tables(0), "", "Nombre " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)

            Case 3
                Dim dv As New DataView(Dato.Tables(0), "", "Marca  " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)

            Case 4
                Dim dv As New DataView(Dato.Tables(0), "", "Precio  " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)

            Case 5
                Dim dv As New DataView(Dato.Tables(0), "", "CosteSinIVA  " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)

            Case 6
                Dim dv As New DataView(Dato.Tables(0), "", "Beneficio1  " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)

            Case 7
                Dim dv As New DataView(Dato.Tables(0), "", "Beneficio  " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)

            Case 8 'Modificacion
                ' Sorts ascending with a literal instead of orden, which gives the same result
                ' because orden is "ASC".
                Dim dv As New DataView(Dato.Tables(0), "", "Modificado ASC", DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)
        End Select

    End Sub

    Private Sub tmrEscaner_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrEscaner.Tick
        Dim CadenaEAN As String
        ' The timer is halted while the scan is handled, and it restarts at the end whether or not
        ' there was input.
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        If DatosEscaner <> "" Then
            CadenaEAN = LeerCodigoBarrasArticulo(DatosEscaner)
            ' The order matters: clear first, then write the code, then search, so the search runs
            ' on the scanned code.
            btnLimpiar.PerformClick()
            txtNArticulo.Text = CadenaEAN
            btnBuscar.PerformClick()

            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If

            btnVerArbol.PerformClick()
            ' Emptying the buffer makes later ticks do nothing until new scanner text arrives.
            DatosEscaner = ""
        End If
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Tabla.SelectedItems.Count > 0 Then
            Dim RepArtMult As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            RepArtMult = GenerarFichaArticulo(Tabla.SelectedItems(0).Text, True, True, 0, True, "0", "Condiciones")
            If Not RepArtMult Is Nothing Then
                RepArtMult.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, "C:\Documents and Settings\ixrovia\Escritorio\ficha.pdf")
            Else
                MsgBox("No se pudo generar la ficha del artículo", vbInformation)
            End If

        End If
    End Sub

    Private Sub btnVerNumsSerie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerNumsSerie.Click
        If Tabla.SelectedItems.Count > 0 Then
            ' Column 9 must parse as an integer above zero, and non-numeric text makes CInt throw.
            If CInt(Tabla.SelectedItems(0).SubItems(9).Text) > 0 Then
                Dim dlgAux As New dlgBuscadorNumsSerie
                dlgAux.Owner = Me
                dlgAux.NArticulo = Tabla.SelectedItems(0).SubItems(0).Text
                dlgAux.Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                dlgAux.Nombre = Tabla.SelectedItems(0).SubItems(2).Text
                dlgAux.buscando = True
                dlgAux.ShowDialog()
                If dlgAux.ok Then

                    ' For any other owner the serial dialog closes and this form stays open.
                    If Me.Owner.Name.ToUpper = "FRMDETALLEFACTURA" Or Me.Owner.Name.ToUpper = "FRMDETALLEALBARAN" Then
                        dgConceptosNumSerie = dlgAux.dgConceptos
                        BuscadorNumSerie = dlgAux
                        ' ReDim Articulos(1) gives indexes 0 and 1, and only index 0 is filled.
                        ReDim Articulos(1)
                        Articulos(0) = dlgAux.NArticulo
                        Ok = True
                        Me.Close()
                    End If

                End If
            End If
        End If
    End Sub

End Class
