' Dialog for editing reference-price settings: two display checkboxes kept in the current user's
' registry, a user name for the TECHDATA server, and a list of price files with their sheet and
' column settings. On load it reads the registry, then fills the controls from the
' ServidoresPrecios and FicherosPrecios tables. Edits to the file list stay in the ListView until
' Accept, which writes the registry and rebuilds both tables from the controls. Cancel closes
' without saving anything.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Public Class dlgPreciosReferencia
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to True only by Accept, so it stays False when the form is closed by Cancel or any other
    ''' way; callers read it after the dialog closes.
    ''' </summary>
    Public ok As Boolean

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ok = True
        GuardarRegistro()
        ' Deleting before inserting leaves a single TECHDATA row, holding the current user name.
        EjecutaSQL("Delete ServidoresPrecios WHere Servidor='TECHDATA'")
        EjecutaSQL("Insert into ServidoresPrecios (Servidor,Usuario) values ('TECHDATA','" + SqlStr(txtUsuarioTechdata.Text) + "')")
        ' The whole table is cleared and rebuilt from the list, so rows removed in the list also
        ' leave the database. The subitem order (path, reference column, sheet, price column,
        ' stock column) must match the insert's column order.
        EjecutaSQL("Delete FicherosPrecios")
        For Each Item As ListViewItem In Tabla.Items
            EjecutaSQL("Insert into FicherosPrecios (Proveedor,Ruta,ColReferencia,Hoja,ColPrecio,ColStock) values ('" + SqlStr(Item.Text) + "','" + SqlStr(Item.SubItems(1).Text) + "','" + SqlStr(Item.SubItems(2).Text) + "','" + SqlStr(Item.SubItems(3).Text) + "','" + SqlStr(Item.SubItems(4).Text) + "','" + SqlStr(Item.SubItems(5).Text) + "')")
        Next
        Close()
    End Sub

    Private Sub dlgPreciosReferencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LeerRegistro()
        CargaServidores()
        CargaFicheros()
    End Sub
    Private Sub CargaFicheros()
        Dim Ds As DataSet

        ' Each row becomes one item, ordered by Proveedor, with subitems in the index layout that
        ' Accept and the edit handler read back: 1 path, 2 reference column, 3 sheet, 4 price
        ' column, 5 stock column.
        ConsultaSQL("Select * from FicherosPrecios Order by Proveedor", Ds)
        Tabla.Items.Clear()
        For Each Fila As DataRow In Ds.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(Fila.Item("Proveedor"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Ruta"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("ColReferencia"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Hoja"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("ColPrecio"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("ColStock"), ""))
        Next
    End Sub
    Private Sub LeerRegistro()
        Dim Registro As Microsoft.Win32.RegistryKey

        Dim Clave As String = "SOFTWARE\\Microsoft\\GestServicios\\PreciosReferencia"
        Registro = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Clave, True)
        ' Creating a missing key lets the reads below fall back to their default True on first
        ' use.
        If Registro Is Nothing Then Registro = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Clave)
        If Not Registro Is Nothing Then
            ' With Option Strict Off, the stored value converts implicitly to Boolean;
            ' GuardarRegistro writes these same value names.
            chMostrarPrecios.Checked = Registro.GetValue("MostrarPrecios", True)
            chPreciosCoste.Checked = Registro.GetValue("MostrarPreciosCoste", True)
        End If
        Registro.Close()
    End Sub
    Private Sub GuardarRegistro()
        Dim Registro As Microsoft.Win32.RegistryKey

        Dim Clave As String = "SOFTWARE\\Microsoft\\GestServicios\\PreciosReferencia"
        Registro = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Clave, True)
        If Registro Is Nothing Then Registro = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Clave)
        If Not Registro Is Nothing Then
            Registro.SetValue("MostrarPrecios", chMostrarPrecios.Checked)
            Registro.SetValue("MostrarPreciosCoste", chPreciosCoste.Checked)
            Registro.Close()
        End If
    End Sub

    Private Sub CargaServidores()
        Dim Ds As DataSet

        ConsultaSQL("Select * from ServidoresPrecios order by Servidor", Ds)
        For Each Fila As DataRow In Ds.Tables(0).Rows
            ' Only the TECHDATA row is used; rows for other servers are ignored.
            Select Case ExtraeCampo(Fila.Item("Servidor"), "")
                Case "TECHDATA"
                    txtUsuarioTechdata.Text = ExtraeCampo(Fila.Item("Usuario"), "")
            End Select
        Next
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Close()
    End Sub

    Private Sub btnModificarContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarContacto.Click
        ' Acts on the first selected row only and does nothing without a selection.
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Dim Dlg As New dlgAñadirFicheroPrecios
        Dlg.Owner = Me
        Dlg.Nombre = Tabla.SelectedItems(0).Text
        Dlg.Fichero = Tabla.SelectedItems(0).SubItems(1).Text
        ' The sheet comes from subitem 3 and the reference column from subitem 2, following the
        ' layout set by CargaFicheros.
        Dlg.Hoja = Tabla.SelectedItems(0).SubItems(3).Text
        Dlg.ColReferencia = Tabla.SelectedItems(0).SubItems(2).Text
        Dlg.ColPrecio = Tabla.SelectedItems(0).SubItems(4).Text
        Dlg.ColStock = Tabla.SelectedItems(0).SubItems(5).Text
        Dlg.ShowDialog()
        ' The row changes only if the edit dialog reports ok, and it reaches the database only
        ' when Accept is pressed.
        If Dlg.ok Then
            Tabla.SelectedItems(0).Text = Dlg.Nombre
            Tabla.SelectedItems(0).SubItems(1).Text = Dlg.Fichero
            Tabla.SelectedItems(0).SubItems(2).Text = Dlg.ColReferencia
            Tabla.SelectedItems(0).SubItems(3).Text = Dlg.Hoja
            Tabla.SelectedItems(0).SubItems(4).Text = Dlg.ColPrecio
            Tabla.SelectedItems(0).SubItems(5).Text = Dlg.ColStock
        End If
    End Sub

    Private Sub btnEliminarContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarContacto.Click
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        ' Removal affects only the list until Accept rebuilds FicherosPrecios.
        Tabla.Items.Remove(Tabla.SelectedItems(0))
    End Sub

    Private Sub btnAñadirContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirContacto.Click
        Dim Dlg As New dlgAñadirFicheroPrecios
        Dlg.Owner = Me
        Dlg.ShowDialog()
        If Dlg.ok Then
            ' New rows use the same subitem order, so the next Accept saves them together with the
            ' loaded rows.
            Tabla.Items.Add(Dlg.Nombre)
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Dlg.Fichero)
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Dlg.ColReferencia)
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Dlg.Hoja)
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Dlg.ColPrecio)
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Dlg.ColStock)
        End If
    End Sub
End Class
