' Article search dialog: each filter box or combo change restarts Timer1, and when it ticks
' GeneraTabla builds a SQL query from every filter and loads the matches into the Tabla list. Load
' fills the family and brand combos, each with a "<TODAS>" entry at index 0, before the first
' search. The OrdenarFilas sorter is shared by the column-click handler and GeneraTabla, which
' detaches it during a reload. The dialog closes through Aceptar only when a row is selected, or
' through Cancelar at any time.
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types

Public Class frmBusArt1
    ''' <summary>
    ''' When False, every query adds a filter that keeps only rows whose Descatalogado is null or
    ''' '0'; setting it True before the search runs lifts that filter.
    ''' </summary>
    Public Descatalogados As Boolean = False
    ''' <summary>
    ''' Sort state kept across reloads, so a column chosen by the user still orders freshly loaded
    ''' rows.
    ''' </summary>
    Dim OrdenarFilas As New ListViewColumnSorter()

#Region " Código generado por el Diseñador de Windows Forms "

#End Region

    ''' <summary>
    ''' The optional parameters are not read; all filter values come straight from the form's
    ''' controls. Callers pass empty strings for each.
    ''' </summary>
    Private Sub GeneraTabla(Optional ByVal Codigo As String = "", _
            Optional ByVal RefFab As String = "", _
            Optional ByVal Articulo As String = "", _
            Optional ByVal Familia As String = "", _
            Optional ByVal Marca As String = "")
        Dim SQL As String
        Dim ds As New DataSet
        ' SelectedIndex <= 0 covers both no selection (-1) and the "<TODAS>" entry (0). With every
        ' text box empty and both combos on "<TODAS>", the list is emptied and no query runs.
        If txtArticulo.Text = "" And txtCodArticulo.Text = "" And txtRefFab.Text = "" And _
                cbFamilia.SelectedIndex <= 0 And cbMarca.SelectedIndex <= 0 And txtReferencia.Text = "" And txtCodBarras.Text = "" And txtCodPropio.Text = "" Then
            Tabla.Items.Clear()
            Exit Sub
        ElseIf cbFamilia.SelectedIndex <= 0 And cbMarca.SelectedIndex <= 0 Then
            ' Neither combo narrows the search, so the family and brand columns are not filtered
            ' and articles with no family or brand still match. Each text filter is wrapped as
            ' '%text%', so an empty box matches everything; isnull turns missing RefFab or barcode
            ' values into '' so they still match an empty filter. The LEFT JOIN to CodigosBarras
            ' gives one row per barcode, and TOP 500 caps the list.
            SQL = "SELECT TOP 500  " & _
                        "Articulos.CodArticulo as [Cod.Art],Articulos.Nombre, Articulos.CodigoBarras as [Cod.Propio], CodigosBarras.CodigoBarras as [Cod.Barras],Descripcion as [Descripcion],RefFab as [Ref. Fab.],Familias.Familia as Familia,Marcas.Marca as Marca " & _
                      "FROM  " & _
                        "Articulos LEFT OUTER JOIN " & _
                            " Marcas ON " & _
                                " Articulos.CodigoMarca =  Marcas.Codigo LEFT OUTER JOIN  Familias ON " & _
                                " Articulos.CodigoFam =  Familias.Codigo LEFT OUTER JOIN " & _
                        " CodigosBarras ON  Articulos.CodArticulo =  CodigosBarras.CodArticulo " & _
              "WHERE  Articulos.CodArticulo like '%" & SqlStr(txtCodArticulo.Text) & "%' and  Articulos.nombre like '%" & SqlStr(txtArticulo.Text) & "%' " & _
                        "and  Articulos.Descripcion like '%" & SqlStr(txtRefFab.Text) & "%' and isnull( Articulos.RefFab,'') like '%" & SqlStr(txtReferencia.Text) & "%' and isnull( Articulos.CodigoBarras,'') like '%" & SqlStr(txtCodPropio.Text) & "%' " & _
                        "and isnull( CodigosBarras.CodigoBarras,'') like '%" & SqlStr(txtCodBarras.Text) & "%' " & IIf(Descatalogados = True, "", "and isnull( Articulos.Descatalogado,0)='0'") & " " & _
                        "ORDER BY  Articulos.CodArticulo"


        ElseIf cbFamilia.SelectedIndex > 0 And cbMarca.SelectedIndex <= 0 Then
            ' Only the family is chosen. Because Familias.Familia is compared with LIKE and no
            ' isnull, articles whose family join is null drop out, unlike in the branch above.
            SQL = "SELECT TOP 500 Articulos.CodArticulo as [Cod.Art],Articulos.Nombre,Articulos.CodigoBarras as [Cod.Propio], " & _
                     "CodigosBarras.CodigoBarras as [Cod.Barras],Descripcion as [Descripcion],RefFab as [Ref. Fab.]," & _
                    "Familias.Familia as Familia,Marcas.Marca as Marca FROM Articulos LEFT OUTER JOIN Marcas ON" & _
                            " Articulos.CodigoMarca = " & _
                            "Marcas.Codigo LEFT OUTER JOIN Familias ON Articulos.CodigoFam = " & _
                            "Familias.Codigo LEFT OUTER JOIN  CodigosBarras ON  Articulos.CodArticulo =  CodigosBarras.CodArticulo " & _
              "WHERE Articulos.CodArticulo like '%" & SqlStr(txtCodArticulo.Text) & "%' " & _
                    "and Articulos.nombre like '%" & SqlStr(txtArticulo.Text) & "%' and Descripcion like '%" & SqlStr(txtRefFab.Text) & "%' " & _
                    "and isnull( Articulos.CodigoBarras,'') like '%" & SqlStr(txtCodPropio.Text) & "%' " & _
                    "and isnull( CodigosBarras.CodigoBarras,'') like '%" & SqlStr(txtCodBarras.Text) & "%' " & _
                    "and Familias.Familia like '%" & SqlStr(IIf(cbFamilia.SelectedIndex <= 0, "", cbFamilia.Text)) & "%' " & _
                    "and isnull( Articulos.RefFab,'') like '%" & SqlStr(txtReferencia.Text) & "%' " & IIf(Descatalogados = True, "", "and isnull( Articulos.Descatalogado,0)='0'") & " ORDER BY Articulos.CodArticulo"
        ElseIf cbFamilia.SelectedIndex <= 0 And cbMarca.SelectedIndex > 0 Then
            ' Only the brand is chosen; as with family above, articles without a matching Marcas
            ' row are excluded by the LIKE on Marcas.Marca.
            SQL = "SELECT TOP 500 Articulos.CodArticulo as [Cod.Art],Articulos.Nombre,Articulos.CodigoBarras as [Cod.Propio], " & _
                    "CodigosBarras.CodigoBarras as [Cod.Barras],Descripcion as [Descripcion],RefFab as [Ref. Fab.]," & _
                    "Familias.Familia as Familia,Marcas.Marca as Marca " & _
                    "FROM Articulos LEFT OUTER JOIN Marcas ON" & _
                            " Articulos.CodigoMarca = " & _
                            "Marcas.Codigo LEFT OUTER JOIN Familias ON Articulos.CodigoFam = " & _
                            "Familias.Codigo LEFT OUTER JOIN  CodigosBarras ON  Articulos.CodArticulo =  CodigosBarras.CodArticulo " & _
                    "WHERE Articulos.CodArticulo like '%" & SqlStr(txtCodArticulo.Text) & "%' " & _
                    "and Articulos.nombre like '%" & SqlStr(txtArticulo.Text) & "%' and Descripcion like '%" & SqlStr(txtRefFab.Text) & "%' " & _
                    "and isnull( Articulos.CodigoBarras,'') like '%" & SqlStr(txtCodPropio.Text) & "%' and isnull( CodigosBarras.CodigoBarras,'') like '%" & SqlStr(txtCodBarras.Text) & "%' " & _
                    "and Marcas.Marca like '%" & SqlStr(IIf(cbMarca.SelectedIndex <= 0, "", cbMarca.Text)) & "%' " & _
                    "and isnull( Articulos.RefFab,'') like '%" & SqlStr(txtReferencia.Text) & "%' " & IIf(Descatalogados = True, "", "and isnull( Articulos.Descatalogado,0)='0'") & " ORDER BY Articulos.CodArticulo"

        ElseIf cbFamilia.SelectedIndex > 0 And cbMarca.SelectedIndex > 0 Then
            ' Both combos are chosen, so each result must match the selected brand and the
            ' selected family as substrings, along with every text filter.
            SQL = "SELECT TOP 500 Articulos.CodArticulo as [Cod.Art],Articulos.Nombre,Articulos.CodigoBarras as [Cod.Propio], " & _
                    "CodigosBarras.CodigoBarras as [Cod.Barras],Descripcion as [Descripcion],RefFab as [Ref. Fab.]," & _
                    "Familias.Familia as Familia,Marcas.Marca as Marca FROM Articulos LEFT OUTER JOIN Marcas ON" & _
                            " Articulos.CodigoMarca = " & _
                            "Marcas.Codigo LEFT OUTER JOIN Familias ON Articulos.CodigoFam = " & _
                            "Familias.Codigo LEFT OUTER JOIN  CodigosBarras ON  Articulos.CodArticulo =  CodigosBarras.CodArticulo " & _
                "WHERE Articulos.CodArticulo like '%" & SqlStr(txtCodArticulo.Text) & "%' " & _
                 "and Articulos.nombre like '%" & SqlStr(txtArticulo.Text) & "%' and Descripcion like '%" & SqlStr(txtRefFab.Text) & "%' " & _
                 "and isnull( Articulos.CodigoBarras,'') like '%" & SqlStr(txtCodPropio.Text) & "%' and isnull( CodigosBarras.CodigoBarras,'') like '%" & SqlStr(txtCodBarras.Text) & "%' " & _
                    "and Marcas.Marca like '%" & SqlStr(IIf(cbMarca.SelectedIndex <= 0, "", cbMarca.Text)) & "%' " & _
                    "and Familias.Familia like '%" & SqlStr(IIf(cbFamilia.SelectedIndex <= 0, "", cbFamilia.Text)) & "%' " & _
                    "and isnull( Articulos.RefFab,'') like '%" & SqlStr(txtReferencia.Text) & "%' " & IIf(Descatalogados = True, "", "and isnull( Articulos.Descatalogado,0)='0'") & " ORDER BY Articulos.CodArticulo"
        End If

        ' ConsultaSQL fills ds, which ListaData then turns into rows of Tabla.
        ConsultaSQL(SQL, ds)
        ' The sorter is detached while rows are added, so the list is not ordered by it during the
        ' load; setting it again afterwards has WinForms sort the list once with the current
        ' column and direction.
        Tabla.ListViewItemSorter = Nothing
        ListaData(ds, Tabla, 0, False)
        Tabla.ListViewItemSorter = OrdenarFilas
        ' Selecting the first row lets Enter or F4 accept at once without touching the list.
        If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
    End Sub

    Private Sub frmBusArt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CambiarEstilo is applied to the whole form before the combos are filled.
        CambiarEstilo(Me)

        Dim ds As New DataSet
        ConsultaSQL("SELECT Nombre As Familia FROM Familias ORDER BY Nombre", ds)
        ' "<TODAS>" sits at index 0 so that index 0 means no family filter throughout GeneraTabla.
        cbFamilia.Items.Add("<TODAS>")
        For Each dr As DataRow In ds.Tables(0).Rows
            cbFamilia.Items.Add(ExtraeCampo(dr("Familia"), ""))
        Next
        ' Setting the index raises SelectedIndexChanged, which arms Timer1 even during load.
        cbFamilia.SelectedIndex = 0
        ds.Clear()
        Dim ds1 As New DataSet
        ConsultaSQL("SELECT Nombre As Marca FROM Marcas ORDER BY Nombre", ds1)
        cbMarca.Items.Add("<TODAS>")
        For Each dr As DataRow In ds1.Tables(0).Rows
            cbMarca.Items.Add(ExtraeCampo(dr("Marca"), ""))
        Next
        cbMarca.SelectedIndex = 0
        ds1.Clear()
        ' With all filters blank at load, this call only clears the list; results appear once the
        ' user types or picks a combo value.
        GeneraTabla("", "", "", "", "")
        txtArticulo.Focus()
    End Sub

    Private Sub txtCodArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodArticulo.TextChanged
        ' Disabling and re-enabling restarts the timer's countdown, so a burst of keystrokes
        ' produces one search after typing pauses instead of one per key.
        Timer1.Enabled = False

        Timer1.Enabled = True
    End Sub

    Private Sub txtArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
        Timer1.Enabled = False

        Timer1.Enabled = True
    End Sub

    Private Sub txtRefFab_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefFab.TextChanged
        Timer1.Enabled = False

        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Closes only with a row selected; otherwise warns and keeps the dialog open. It is public, so
    ''' other code can trigger the same check.
    ''' </summary>
    Public Sub Aceptar()
        If Tabla.SelectedItems.Count <= 0 Then
            MsgBox("No has seleccionado ningún articulo.", MsgBoxStyle.Exclamation)
        Else
            Me.Close()
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    ''' <summary>
    ''' Closes without checking the selection.
    ''' </summary>
    Public Sub Cancelar()
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub


    Private Sub frmBusArt1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' F4 accepts, Escape cancels, and the Down arrow moves focus from the filters into the
        ' result list.
        Select Case e.KeyCode
            Case Keys.F4
                Aceptar()
            Case Keys.Escape
                Cancelar()
            Case Keys.Down
                Tabla.Focus()
        End Select

    End Sub

    Private Sub cbFamilia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFamilia.SelectedIndexChanged
        Timer1.Enabled = False

        Timer1.Enabled = True
    End Sub

    Private Sub cbMarca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMarca.SelectedIndexChanged
        Timer1.Enabled = False

        Timer1.Enabled = True
    End Sub

    Private Sub frmBusArt1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter accepts only when the list has focus and exactly one row is selected. Anywhere
        ' else SendEnter is called on the form, and the key is marked handled so the focused
        ' control does not also process it.
        If e.KeyCode = Keys.Enter Then
            If Tabla.SelectedItems.Count = 1 And Me.ActiveControl.Name = "Tabla" Then
                Aceptar()
                Exit Sub
            Else
                SendEnter(Me)

                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        Timer1.Enabled = False

        Timer1.Enabled = True
    End Sub

    Private Sub txtCodBarras_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodBarras.TextChanged
        Timer1.Enabled = False

        Timer1.Enabled = True
    End Sub

    Private Sub txtCodPropio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodPropio.TextChanged
        Timer1.Enabled = False

        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopped first so the search runs once per burst of changes; any later edit re-arms the
        ' timer.
        Timer1.Enabled = False

        GeneraTabla("", "", "", "", "")
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' OrdenarListView receives the clicked column and the shared sorter, so the chosen order
        ' is the one GeneraTabla reapplies after the next reload.
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' Enter inside the list with exactly one row selected accepts that row.
        If e.KeyCode = Keys.Enter And Tabla.SelectedItems.Count = 1 Then Aceptar()
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Double-click accepts only when exactly one row is selected, so an empty or multiple
        ' selection is ignored.
        If Tabla.SelectedItems.Count = 1 Then Aceptar()
    End Sub
End Class
