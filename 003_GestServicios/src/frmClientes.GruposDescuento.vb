' Moves sets of discount rules between the client form's two list views and two database detail
' tables, keyed by the group chosen in a combo box. One pair of handlers handles rules by article,
' group, subfamily or family, using TablaDescuentos and DetalleGrupoDescuento. The other pair
' handles per-operator labour rules, using TablaDescuentos2 and DetalleGrupoDescuentoManoObra.
' Loading appends a group's stored rows to the list after checking that none of their codes is
' already listed, and saving replaces the group's stored rows with everything now in the list. The
' list columns are the only state the handlers share, so the positions written on load must match
' the positions read on save.
Imports GestServicios.ModuloComun

Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends the stored rules of the selected group to TablaDescuentos and looks up each code's
    ''' description in its master table.
    ''' </summary>
    Private Sub btnDescargarGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDescargarGrupo.Click
        Dim DatosDtoGrp As Data.DataSet
        Dim DatosArtDtoGrp As Data.DataSet
        Dim Encontrado As Boolean
        Dim j As Integer
        ' "<NINGUNO>" is the combo's no-group entry, and nothing is queried for it.
        If cbGrupoDescuento.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un grupo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The group key is the first two characters of the combo text, so an entry such as "07 -
        ' ..." reads the rows whose NGrupo is '07'. The CASE turns the numeric Tipo into the label
        ' shown in the first column, and any value other than 0, 1 or 2 is shown as Familia.
        ConsultaSQL("SELECT *,CASE Tipo WHEN 0 THEN 'Artículo' WHEN 1 THEN 'Grupo' WHEN 2 THEN 'Subfamilia' ELSE 'Familia' END as Tip FROM DetalleGrupoDescuento WHERE NGrupo='" & Replace(Mid(cbGrupoDescuento.Text, 1, 2), "'", "''") & "' ORDER BY Tipo,Codigo", DatosDtoGrp)
        ' This whole check runs before anything is added, so a single duplicate aborts the load
        ' and leaves the list unchanged.
        For Each Registro As DataRow In DatosDtoGrp.Tables(0).Rows
            Encontrado = False
            For j = 0 To TablaDescuentos.Items.Count - 1
                ' Only the code column (SubItems(1)) is compared, not the type, so an article and
                ' a family that share a code count as a clash.
                If TablaDescuentos.Items(j).SubItems(1).Text = ExtraeCampo(Registro!Codigo, "") Then
                    Encontrado = True
                    Exit For
                End If
            Next
            If Encontrado Then
                MsgBox("Ya existe un descuento para el " + CStr(ExtraeCampo(Registro!Tip, "")).ToLower + " " + ExtraeCampo(Registro!Codigo, ""), MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Next
        For Each Registro As DataRow In DatosDtoGrp.Tables(0).Rows
            ' Each new item gets its columns in a fixed order: type, code, reference, name, price
            ' basis, increase, discount, net. btnCargarGrupo_Click reads them back by these
            ' positions.
            TablaDescuentos.Items.Add(ExtraeCampo(Registro!Tip, ""))
            TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro!Codigo, ""))
            ' Only articles have a reference, so the other types add an empty reference column
            ' before the name to keep the positions aligned.
            If ExtraeCampo(Registro!Tip, "") = "Artículo" Then
                ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(ExtraeCampo(Registro!Codigo, ""), "'", "''") & "'", DatosArtDtoGrp)
                If DatosArtDtoGrp.Tables(0).Rows.Count > 0 Then
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(DatosArtDtoGrp.Tables(0).Rows(0).Item("Referencia"), ""))
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(DatosArtDtoGrp.Tables(0).Rows(0).Item("Nombre"), ""))
                Else
                    ' When the article is not found, both reference and name are blank, which
                    ' still keeps eight columns per item.
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
                    TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
                End If
            ElseIf ExtraeCampo(Registro!Tip, "") = "Grupo" Then
                ConsultaSQL("SELECT * FROM Grupos WHERE NGrupo='" & Replace(ExtraeCampo(Registro!Codigo, ""), "'", "''") & "'", DatosArtDtoGrp)
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
                If DatosArtDtoGrp.Tables(0).Rows.Count > 0 Then TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(DatosArtDtoGrp.Tables(0).Rows(0).Item("Nombre"), "")) Else TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
            ElseIf ExtraeCampo(Registro!Tip, "") = "Subfamilia" Then
                ConsultaSQL("SELECT * FROM Subfamilias WHERE NSubfamilia='" & Replace(ExtraeCampo(Registro!Codigo, ""), "'", "''") & "'", DatosArtDtoGrp)
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
                If DatosArtDtoGrp.Tables(0).Rows.Count > 0 Then TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(DatosArtDtoGrp.Tables(0).Rows(0).Item("Nombre"), "")) Else TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
            Else
                ConsultaSQL("SELECT * FROM Familias WHERE NFamilia='" & Replace(ExtraeCampo(Registro!Codigo, ""), "'", "''") & "'", DatosArtDtoGrp)
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
                If DatosArtDtoGrp.Tables(0).Rows.Count > 0 Then TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(DatosArtDtoGrp.Tables(0).Rows(0).Item("Nombre"), "")) Else TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
            End If
            ' A PVP code of 0 shows as blank, 1 as "PVP" and any other value as "Neto". Saving
            ' maps these back to 0, 1 and 2, so a stored 3 becomes 2 after a load and save.
            If ExtraeCampo(Registro!PVP, 0) = 0 Then
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("")
            ElseIf ExtraeCampo(Registro!PVP, 0) = 1 Then
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("PVP")
            Else
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add("Neto")
            End If
            TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro!Aumento, ""))
            TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro!Descuento, ""))
            TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro!Neto, ""))
        Next
    End Sub
    ''' <summary>
    ''' Replaces the stored rules of the selected group with the rows now listed in TablaDescuentos.
    ''' </summary>
    Private Sub btnCargarGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarGrupo.Click
        If cbGrupoDescuento.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un grupo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Deleting first and then inserting every list row means rules removed from the list
        ' vanish from the table, and an empty list leaves the group with no rules.
        EjecutaSQL("DELETE FROM DetalleGrupoDescuento WHERE NGrupo='" & Replace(Mid(cbGrupoDescuento.Text, 1, 2), "'", "''") & "'")
        Dim Tipo As Integer
        For i = 0 To TablaDescuentos.Items.Count - 1
            ' Reverses the label mapping used when loading: Artículo is 0, Grupo 1, Subfamilia 2
            ' and Familia 3.
            Select Case TablaDescuentos.Items(i).Text
                Case "Artículo"
                    Tipo = 0
                Case "Grupo"
                    Tipo = 1
                Case "Subfamilia"
                    Tipo = 2
                Case "Familia"
                    Tipo = 3
            End Select
            Dim sPVP As String
            If TablaDescuentos.Items(i).SubItems(4).Text = "" Then
                sPVP = 0
            ElseIf TablaDescuentos.Items(i).SubItems(4).Text = "PVP" Then
                sPVP = 1
            Else
                sPVP = 2
            End If
            Dim sAumento, sDescuento, sNeto As String
            ' Blank cells are written as SQL NULL. Otherwise the decimal comma becomes a point and
            ' the value is quoted, so "12,5" is sent as '12.5'. Column 6 holds the discount and
            ' column 5 the increase, matching the load order.
            If TablaDescuentos.Items(i).SubItems(6).Text = "" Then
                sDescuento = " NULL "
            Else
                sDescuento = "'" & Replace(Replace(TablaDescuentos.Items(i).SubItems(6).Text, ",", "."), "'", "''") & "'"
            End If
            If TablaDescuentos.Items(i).SubItems(5).Text = "" Then
                sAumento = " NULL "
            Else
                sAumento = "'" & Replace(Replace(TablaDescuentos.Items(i).SubItems(5).Text, ",", "."), "'", "''") & "'"
            End If
            If TablaDescuentos.Items(i).SubItems(7).Text = "" Then
                sNeto = " NULL "
            Else
                sNeto = "'" & Replace(Replace(TablaDescuentos.Items(i).SubItems(7).Text, ",", "."), "'", "''") & "'"
            End If
            ' The code comes from SubItems(1), and single quotes in every text value are doubled
            ' before being embedded in the statement.
            EjecutaSQL("INSERT INTO DetalleGrupoDescuento(NGrupo,Tipo,Codigo,PVP,Descuento,Aumento,Neto) VALUES ('" & Replace(Mid(cbGrupoDescuento.Text, 1, 2), "'", "''") & "','" & Tipo & "','" & Replace(TablaDescuentos.Items(i).SubItems(1).Text, "'", "''") & "','" & sPVP & "'," & sDescuento & "," & sAumento & "," & sNeto & ")")
        Next
        MsgBox("Descuentos guardados correctamente", MsgBoxStyle.Information)
    End Sub
    Private Sub cbGrupoDescuento2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGrupoDescuento2.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Opens the labour discount group dialog modally and reloads the combo whenever it closes.
    ''' Only when the dialog reports Ok is the returned group selected, using the same "code - name"
    ''' text whose first two characters later serve as the key.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Dialogo As New dlgGruposDescuentosManoObra
        Dialogo.Owner = Me
        Dialogo.ShowDialog()
        CargarComboDescuentos2()
        If Dialogo.Ok Then
            cbGrupoDescuento2.Text = Dialogo.NGrupo & " - " & Dialogo.Nombre
        End If
    End Sub
    ''' <summary>
    ''' Labour counterpart of btnDescargarGrupo_Click: appends the selected group's per-operator
    ''' rules to TablaDescuentos2, again all or nothing.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim DatosDtoGrp As Data.DataSet
        Dim DatosOpDtoGrp As Data.DataSet
        Dim Encontrado As Boolean
        Dim j As Integer
        If cbGrupoDescuento2.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un grupo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ConsultaSQL("SELECT * FROM DetalleGrupoDescuentoManoObra WHERE NGrupo='" & Replace(Mid(cbGrupoDescuento2.Text, 1, 2), "'", "''") & "' ORDER BY Codigo", DatosDtoGrp)
        For Each Registro As DataRow In DatosDtoGrp.Tables(0).Rows
            Encontrado = False
            ' Here the operator code is the item's main text, so the duplicate check compares
            ' against Items(j).Text.
            For j = 0 To TablaDescuentos2.Items.Count - 1
                If TablaDescuentos2.Items(j).Text = ExtraeCampo(Registro!Codigo, "") Then
                    Encontrado = True
                    Exit For
                End If
            Next
            If Encontrado Then
                MsgBox("Ya existe un descuento para el operario " + ExtraeCampo(Registro!Codigo, ""), MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Next
        For Each Registro As DataRow In DatosDtoGrp.Tables(0).Rows
            ' Columns are code, operator name, price basis, discount, increase and net. Discount
            ' comes before increase here, unlike in TablaDescuentos, and Button5_Click reads them
            ' in this order.
            TablaDescuentos2.Items.Add(ExtraeCampo(Registro!Codigo, ""))
            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(ExtraeCampo(Registro!Codigo, ""), "'", "''") & "'", DatosOpDtoGrp)
            ' An operator that is not found gets a blank name, which keeps the later columns at
            ' their positions.
            If DatosOpDtoGrp.Tables(0).Rows.Count > 0 Then TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(ExtraeCampo(DatosOpDtoGrp.Tables(0).Rows(0).Item("Nombre"), "")) Else TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add("")
            ' Same PVP mapping as the other list: 0 is blank, 1 is "PVP" and anything else is
            ' "Neto".
            If ExtraeCampo(Registro!PVP, 0) = 0 Then
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add("")
            ElseIf ExtraeCampo(Registro!PVP, 0) = 1 Then
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add("PVP")
            Else
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add("Neto")
            End If
            TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro!Descuento, ""))
            TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro!Aumento, ""))
            TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro!Neto, ""))
        Next
    End Sub
    ''' <summary>
    ''' Labour counterpart of btnCargarGrupo_Click: clears the group's rows in
    ''' DetalleGrupoDescuentoManoObra and inserts one row per list item.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If cbGrupoDescuento2.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un grupo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        EjecutaSQL("DELETE FROM DetalleGrupoDescuentoManoObra WHERE NGrupo='" & Replace(Mid(cbGrupoDescuento2.Text, 1, 2), "'", "''") & "'")
        For i = 0 To TablaDescuentos2.Items.Count - 1
            Dim sPVP As String
            If TablaDescuentos2.Items(i).SubItems(2).Text = "" Then
                sPVP = 0
            ElseIf TablaDescuentos2.Items(i).SubItems(2).Text = "PVP" Then
                sPVP = 1
            Else
                sPVP = 2
            End If
            Dim sAumento, sDescuento, sNeto As String
            ' In this list column 3 is the discount and column 4 the increase. Blanks become NULL
            ' and commas become points, as in the other save.
            If TablaDescuentos2.Items(i).SubItems(3).Text = "" Then
                sDescuento = " NULL "
            Else
                sDescuento = "'" & Replace(Replace(TablaDescuentos2.Items(i).SubItems(3).Text, ",", "."), "'", "''") & "'"
            End If
            If TablaDescuentos2.Items(i).SubItems(4).Text = "" Then
                sAumento = " NULL "
            Else
                sAumento = "'" & Replace(Replace(TablaDescuentos2.Items(i).SubItems(4).Text, ",", "."), "'", "''") & "'"
            End If
            If TablaDescuentos2.Items(i).SubItems(5).Text = "" Then
                sNeto = " NULL "
            Else
                sNeto = "'" & Replace(Replace(TablaDescuentos2.Items(i).SubItems(5).Text, ",", "."), "'", "''") & "'"
            End If
            ' This table has no Tipo column, and the operator code is taken from the item's main
            ' text rather than from a sub-item.
            EjecutaSQL("INSERT INTO DetalleGrupoDescuentoManoObra(NGrupo,Codigo,PVP,Descuento,Aumento,Neto) VALUES ('" & Replace(Mid(cbGrupoDescuento2.Text, 1, 2), "'", "''") & "','" & Replace(TablaDescuentos2.Items(i).Text, "'", "''") & "','" & sPVP & "'," & sDescuento & "," & sAumento & "," & sNeto & ")")
        Next
        MsgBox("Descuentos guardados correctamente", MsgBoxStyle.Information)
    End Sub

End Class
