' Handles loading, starting, editing and cancelling a supplier delivery note (albarán) on this
' form, filling the dgConceptos grid either from the stored albarán or from supplier purchase
' orders. On load it applies permissions, arranges the grid, loads the albarán and, when NAlbaran
' is empty, starts a new one, optionally prefilled from PedidosEntrada and DetallePedidoEntrada or
' from the tablaLineas grid. The methods share form state: NAlbaran, NuevoAlbaran, Bloqueo, and
' the control states set by Habilitar and Bloquear. Nuevo, CargarPedido and CargarLineasPedido
' each end by taking a fresh number from AsignarCodigoAlbaran and setting NuevoAlbaran to True.
' Limpiar clears the header, the grid and the serial numbers, then calls CargarAlbaran.
Imports System
Imports Microsoft.Office.Interop
Imports WORD = Microsoft.Office.Interop.Word

Partial Public Class frmDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves the supplier code typed in txtNProveedor into the stored code and name. It does
    ''' nothing while the box is empty.
    ''' </summary>
    Private Sub CargarDatosCliente()
        If Not txtNProveedor.Text = "" Then
            Dim Cliente As New DataSet
            ' The LIKE pattern has only a leading %, so it matches any active supplier whose code
            ' ends with the typed text; an exact code comes first, otherwise the first row returned
            ' wins. For example, "12" matches both "0012" and "112". Suppliers with Baja set are
            ' excluded, and single quotes are doubled.
            Cliente.Tables.Add(ConsultaSQLParametros("SELECT NProveedor as Codigo, Proveedores.Nombre, Proveedores.MostrarObservacionesAlb, Proveedores.ObservacionesAlb FROM Proveedores WHERE (Baja=0 OR Baja IS NULL) AND NProveedor LIKE '%" & Replace(Trim(txtNProveedor.Text), "'", "''") & "' ORDER BY CASE WHEN NProveedor = @p0 THEN 0 ELSE 1 END", Trim(txtNProveedor.Text)))
            ' On a match, the typed fragment is replaced by the full code of the first row, so a
            ' partial code is expanded in place.
            If Cliente.Tables(0).Rows.Count > 0 Then
                txtNProveedor.Text = ExtraeCampo(Cliente.Tables(0).Rows(0).Item("Codigo"), "")
                lbProveedor.Text = ExtraeCampo(Cliente.Tables(0).Rows(0).Item("Nombre"), "")
                ' Observations are overwritten only when the supplier has MostrarObservacionesAlb
                ' set. Otherwise, any text already in txtObservaciones stays.
                If ExtraeCampo(Cliente.Tables(0).Rows(0).Item("MostrarObservacionesAlb"), False) Then txtObservaciones.Text = ExtraeCampo(Cliente.Tables(0).Rows(0).Item("ObservacionesAlb"), "")

            Else
                ' With no match, the code and name are blanked and focus returns to the code box,
                ' so the user must retype it.
                txtNProveedor.Text = ""
                lbProveedor.Text = ""
                txtNProveedor.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Puts the loaded albarán into edit mode. Unlike Nuevo, it clears NuevoAlbaran, so the albarán
    ''' keeps its existing number. Its sender/e signature lets it be attached directly as a click
    ''' handler.
    ''' </summary>
    Public Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)
        Editar = False
        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        NuevoAlbaran = False
    End Sub


    ''' <summary>
    ''' Asks for confirmation first. Answering No leaves every field and the edit state untouched.
    ''' </summary>
    Private Sub Cancelar()
        If MsgBox("¿Desea descartar los cambios realizados en el albarán?", vbQuestion + vbYesNo + vbCritical) = vbYes Then
            Limpiar()
            Habilitar(False)
            Bloquear(False)
            ' The albarán is reloaded after editing has been switched off, so the form returns to
            ' read-only display.
            CargarAlbaran()
            ' When the discarded albarán was a new one, btnModificar is disabled.
            If NuevoAlbaran Then btnModificar.Enabled = False
        End If
    End Sub


    Private Sub frmDetalleAlbaran_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again on every resize, so the title-bar buttons stay off
        ' whatever size the window takes.
        Me.ControlBox = False
    End Sub

    Private Sub frmDetalleAlbaran_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Permissions come first, so the button visibility they set is in place before the
        ' enabling steps below.
        AplicarPermisos()

        txtFoco.Focus()
        ' Moves the button, serial-number and tasas columns to display positions 10 to 12 and
        ' narrows each to 35 pixels.
        dgConceptos.Columns(cBoton.Name).DisplayIndex = 10
        dgConceptos.Columns(cNumsSerie.Name).DisplayIndex = 11
        dgConceptos.Columns(cTasas.Name).DisplayIndex = 12
        dgConceptos.Columns(cBoton.Name).Width = 35
        dgConceptos.Columns(cNumsSerie.Name).Width = 35
        dgConceptos.Columns(cTasas.Name).Width = 35
        ' The serial-number checkbox starts from the module-wide NumsSerieConceptoAlbaranEntrada
        ' setting.
        chIncluirNumsSerie.Checked = Module1.NumsSerieConceptoAlbaranEntrada
        CargarAlbaran()
        Bloquear(False)
        Habilitar(False)
        ' An invoiced albarán cannot be modified. This check runs before the new-albarán branch
        ' below.
        If Facturado Then btnModificar.Enabled = False
        If NAlbaran = "" Then
            Nuevo()
            ' The supplier code is set after Nuevo because Nuevo calls Limpiar, which blanks
            ' txtNProveedor.
            txtNProveedor.Text = NProveedor
            CargarDatosCliente()
            ' When coming from purchase orders, lineasPedidos selects between copying the received
            ' lines from tablaLineas and loading the outstanding lines of every order in Pedidos.
            If ProcedentePedido Then
                If lineasPedidos Then
                    CargarLineasPedido()
                Else
                    CargarPedido()
                End If

            End If
        End If

        ' Archived albaranes block both modifying and creating, and this applies whichever branch
        ' ran above.
        If Archivado Then
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
        End If

        ' The scanner timer is started only once loading is finished.
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub


    ''' <summary>
    ''' Builds a new albarán from the single order codigoPedido, taking the lines and received
    ''' quantities from the tablaLineas grid rather than from the database.
    ''' </summary>
    Private Sub CargarLineasPedido()
        Dim Recepcion As DataSet

        dgConceptos.Rows.Clear()
        ' The blank new-row placeholder is turned off while rows are added, so the last row is
        ' always the one just added.
        dgConceptos.AllowUserToAddRows = False
        'llenamos primero las filas del Pedido
        ConsultaSQL("SELECT *,Proveedores.Nombre As Proveedor FROM PedidosEntrada left OUTER JOIN pROveedores on Proveedores.NProveedor=PedidosENtrada.NProveedor WHERE NPedido ='" & Replace(codigoPedido, "'", "''") & "' ORDER BY Fecha,NPedido", Recepcion)
        ' If the order is not found, the grid stays empty, but editing is still enabled and a new
        ' number is still assigned below.
        If Recepcion.Tables(0).Rows.Count > 0 Then
            ' Bloqueo stays True while the header fields and the lines are filled, and is reset
            ' after the loop.
            Bloqueo = True
            txtNProveedor.Text = ExtraeCampo(Recepcion.Tables(0).Rows(0).Item("NProveedor"), "")
            lbProveedor.Text = ExtraeCampo(Recepcion.Tables(0).Rows(0).Item("Proveedor"), "")
            dpFecha.Value = ExtraeCampo(Recepcion.Tables(0).Rows(0).Item("Fecha"), "")
            txtObservaciones.Text = ExtraeCampo(Recepcion.Tables(0).Rows(0).Item("Observaciones"), "")
            Dim Fila As Integer = dgConceptos.Rows.Add()
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cRefFabricante.Name).Value = ""
            ' The first grid row is a header naming the order and its date. Its quantity, price
            ' and amount cells are empty.
            dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = "PEDIDO PROV. Nº " + codigoPedido + " ** Fecha: " + ExtraeCampo(Recepcion.Tables(0).Rows(0).Item("Fecha"), "")
            dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cPedido.Name).Value = ""
            For Each R As DataGridViewRow In tablaLineas.Rows
                ' Only lines with a non-zero cRecibido are copied, and the received amount becomes
                ' the albarán quantity. For example, a line with 5 ordered and 3 received gives
                ' quantity 3.
                If ExtraeCampo(R.Cells("cRecibido").Value, 0) <> 0 Then
                    Fila = dgConceptos.Rows.Add()
                    dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ExtraeCampo(R.Cells("cRecibido").Value, "")
                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ExtraeCampo(R.Cells("cReferencia").Value, "")
                    dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(R.Cells("cNArticulo").Value, "")
                    dgConceptos.Rows(Fila).Cells(cRefFabricante.Name).Value = ""
                    dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ExtraeCampo(R.Cells("cConcepto").Value, "")
                    dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ExtraeCampo(R.Cells("cDto").Value, "")
                    dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(CDbl(IIf(ExtraeCampo(R.Cells("cPrecio").Value, 0) = "", 0, R.Cells("cPrecio").Value)), "0.0000")
                    dgConceptos.Rows(Fila).Cells(cPedido.Name).Value = codigoPedido
                    If ExtraeCampo(R.Cells("cConcepto").Value, "") <> "" Then
                        Dim art As DataSet
                        ' The article is looked up by cNArticulo. The tooltip and the
                        ' serial-number flag are added only when that article exists.
                        ConsultaSQL("Select * from Articulos Where NArticulo='" & Replace(ExtraeCampo(R.Cells("cNArticulo").Value, ""), "'", "''") & "'", art)
                        If art.Tables(0).Rows.Count > 0 Then
                            Dim nombreArt As String = ExtraeCampo(R.Cells("cConcepto").Value, "")
                            Dim refArt As String = ExtraeCampo(R.Cells("cReferencia").Value, "")

                            ' Here the tooltip's PVP is the order line's own price, whereas
                            ' CargarPedido takes it from ExtraerPrecio.
                            Dim PVP As Double = Format(ExtraeCampo(R.Cells("cPrecio").Value, 0), "0.0000")
                            Dim min As Double = ExtraeCampo(art.Tables(0).Rows(0).Item("StockMinimo"), 0)
                            Dim stock As Double = ExtraeCampo(art.Tables(0).Rows(0).Item("Stock"), 0)
                            Dim tip As String = "Referencia:" & vbCrLf & refArt & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & nombreArt & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(stock, "#,##0.00") & "   Stock Mínimo: " & Format(min, "#,##0.00")
                            dgConceptos.Item(cReferencia.Name, Fila).ToolTipText = tip
                            dgConceptos.Item(cConcepto.Name, Fila).ToolTipText = tip

                            'la marcamos en la tabla
                            dgConceptos.Item(cConcepto.Name, Fila).Tag = IIf(ExtraeCampo(art.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0") 'obliga
                        End If
                    End If

                    ' Since AllowUserToAddRows is off, Rows.Count - 1 is the row added in this
                    ' iteration, so its amount is computed right away.
                    CalcularImporteFila(dgConceptos.Rows.Count - 1)
                End If


            Next
            Bloqueo = False
        End If
        ' The new-row placeholder is restored only after every order row is in place.
        dgConceptos.AllowUserToAddRows = True
        Habilitar(True)
        Bloquear(True)

        txtNProveedor.Focus()
        lbNAlbaran.Text = AsignarCodigoAlbaran()
        NAlbaran = lbNAlbaran.Text
        NuevoAlbaran = True
    End Sub


    ''' <summary>
    ''' Hides the New and Modify buttons when ValidarPermiso reports the read-only permission for
    ''' supplier albaranes.
    ''' </summary>
    Public Sub AplicarPermisos()
        btnNuevo.Visible = Not ValidarPermiso("ALBARANES PROVEEDORES", "SOLO LECTURA", False)
        btnModificar.Visible = Not ValidarPermiso("ALBARANES PROVEEDORES", "SOLO LECTURA", False)
    End Sub

    ''' <summary>
    ''' Builds a new albarán from the first NumPedidos entries of Pedidos. For each order it adds a
    ''' header row, the order lines still outstanding and a blank separator row.
    ''' </summary>
    Private Sub CargarPedido()
        Dim Recepcion As DataSet
        Dim QuerySQL As String
        Dim SoloLectura As Boolean

        For i As Integer = 0 To NumPedidos - 1
            ' Each order number is quoted with its single quotes doubled, and the trailing comma
            ' is cut off afterwards. For example, P1 and P2 give 'P1','P2'.
            QuerySQL &= "'" & Replace(Pedidos(i), "'", "''") & "',"
        Next
        QuerySQL = Mid(QuerySQL, 1, QuerySQL.Length - 1)
        If Pedidos.Length = 1 Then SoloLectura = True

        dgConceptos.AllowUserToAddRows = False
        dgConceptos.Rows.Clear()

        'llenamos primero las filas del Pedido
        ConsultaSQL("SELECT *,Proveedores.Nombre As Proveedor FROM PedidosEntrada left OUTER JOIN pROveedores on Proveedores.NProveedor=PedidosENtrada.NProveedor WHERE NPedido IN (" & QuerySQL & ") ORDER BY Fecha,NPedido", Recepcion)
        ' Orders come sorted by Fecha and then NPedido, so their blocks appear in date order.
        For i As Integer = 0 To Recepcion.Tables(0).Rows.Count - 1
            Dim Fila As Integer = dgConceptos.Rows.Add()
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cRefFabricante.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = "PEDIDO PROV. Nº " + ExtraeCampo(Recepcion.Tables(0).Rows(i).Item("NPedido"), "") + " ** Fecha: " + ExtraeCampo(Recepcion.Tables(0).Rows(i).Item("Fecha"), "")
            dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cPedido.Name).Value = ""

            'llenamos las filas de los pedidos
            Dim Detalle As DataSet
            Dim cant, rec As Double


            ConsultaSQL("SELECT DetallePedidoEntrada.*,Articulos.ObligarNumSerie, Articulos.AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock FROM DetallePedidoEntrada LEFT OUTER JOIN Articulos ON DetallePedidoEntrada.NArticulo=Articulos.NArticulo   WHERE NPedido ='" & Replace(ExtraeCampo(Recepcion.Tables(0).Rows(i).Item("NPedido"), ""), "'", "''") & "' ORDER BY NConcepto", Detalle)
            For j As Integer = 0 To Detalle.Tables(0).Rows.Count - 1
                rec = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("Recibido"), 0)
                cant = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("Cantidad"), 0)
                ' Only order lines with an outstanding quantity are listed, and the quantity
                ' offered is the remainder. For example, 10 ordered and 4 received gives 6,00. A
                ' line received beyond its order gives a negative remainder and is not listed.
                If cant - rec > 0 Then
                    Fila = dgConceptos.Rows.Add()
                    dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Format(cant - rec, "0.00")
                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("Referencia"), "")
                    dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("NArticuloArt"), "")
                    dgConceptos.Rows(Fila).Cells(cRefFabricante.Name).Value = ""
                    dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("Concepto"), "")
                    dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
                    dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(ExtraeCampo(Detalle.Tables(0).Rows(j).Item("Precio"), 0), "0.0000")
                    ' The amount is copied from the stored order line as it is and is not
                    ' recalculated from the remaining quantity.
                    dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(ExtraeCampo(Detalle.Tables(0).Rows(j).Item("Importe"), 0), "0.00")
                    dgConceptos.Rows(Fila).Cells(cPedido.Name).Value = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("NPedido"), "")
                    ' This second assignment overwrites the one above, so cNArticulo ends up
                    ' holding the order line's own NArticulo, even when no matching article was
                    ' joined.
                    dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("NArticulo"), "")
                    ' The serial-number requirement is stored in the Tag of the cNumsSerie cell,
                    ' as "1" or "0".
                    dgConceptos.Rows(Fila).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(Detalle.Tables(0).Rows(j).Item("ObligarNumSerie"), False), "1", "0") 'obliga
                    ' Lines whose article is marked AExtinguir show their reference and concept in
                    ' red.
                    If ExtraeCampo(Detalle.Tables(0).Rows(j).Item("AExtinguir"), False) Then
                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Style.ForeColor = Color.Red
                        dgConceptos.Rows(Fila).Cells(cConcepto.Name).Style.ForeColor = Color.Red
                    Else
                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Style.ForeColor = Color.Black
                        dgConceptos.Rows(Fila).Cells(cConcepto.Name).Style.ForeColor = Color.Black
                    End If
                    ' A tooltip is added only when the join found an article. Its PVP comes from
                    ' ExtraerPrecio for that article.
                    If ExtraeCampo(Detalle.Tables(0).Rows(j).Item("NombreArt"), "") <> "" Then
                        Dim nombreArt As String = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("NombreArt"), "")
                        Dim refArt As String = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("Referencia"), "")
                        Dim PVP As Double = Format(ExtraerPrecio(Detalle.Tables(0).Rows(j).Item("NArticuloArt")), "0.0000")
                        Dim min As Double = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("StockMinimo"), 0)
                        Dim stock As Double = ExtraeCampo(Detalle.Tables(0).Rows(j).Item("Stock"), 0)
                        Dim tip As String = "Referencia:" & vbCrLf & refArt & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & nombreArt & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(stock, "#,##0.00") & "   Stock Mínimo: " & Format(min, "#,##0.00")
                        dgConceptos.Item(cReferencia.Name, Fila).ToolTipText = tip
                        dgConceptos.Item(cConcepto.Name, Fila).ToolTipText = tip
                    End If
                End If
            Next


            ' An empty separator row closes each order's block.
            Fila = dgConceptos.Rows.Add()
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cRefFabricante.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cPedido.Name).Value = ""

        Next
        ' The header fields come from the first order returned, so with several orders the
        ' supplier, date and observations are those of the earliest.
        If Recepcion.Tables(0).Rows.Count > 0 Then
            Bloqueo = True
            txtNProveedor.Text = ExtraeCampo(Recepcion.Tables(0).Rows(0).Item("NProveedor"), "")
            lbProveedor.Text = ExtraeCampo(Recepcion.Tables(0).Rows(0).Item("Proveedor"), "")
            dpFecha.Value = ExtraeCampo(Recepcion.Tables(0).Rows(0).Item("Fecha"), "")
            txtObservaciones.Text = ExtraeCampo(Recepcion.Tables(0).Rows(0).Item("Observaciones"), "")
            Bloqueo = False
        End If
        dgConceptos.AllowUserToAddRows = True
        ' The materials total is recalculated once, after all orders are loaded.
        CalcularTotalMateriales()
        Habilitar(True)
        Bloquear(True)

        txtNProveedor.Focus()
        lbNAlbaran.Text = AsignarCodigoAlbaran()
        NAlbaran = lbNAlbaran.Text
        NuevoAlbaran = True
    End Sub

    ''' <summary>
    ''' Starts a blank albarán with today's date and a fresh number.
    ''' </summary>
    Private Sub Nuevo()
        ' In the demo version, creation stops with a message once three or more albaranes exist,
        ' before any field or state is changed.
        If VersionDemostrativa Then
            Dim DS As New DataSet
            ConsultaSQL("Select Count(*) From AlbaranesEntrada", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(DS.Tables(0).Rows(0).Item(0), 0) >= 3 Then
                    MsgBox("En la versión demo no es posible crear mas de tres albaranes.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

        End If

        Habilitar(True)
        Bloquear(True)
        NuevoAlbaran = True
        dpFecha.Value = Now.Date
        lbTotalMateriales.Text = "0,00"
        ' NAlbaran is cleared before Limpiar, so the CargarAlbaran call inside Limpiar runs with
        ' an empty number.
        NAlbaran = ""
        Limpiar()
        ' The number is assigned after Limpiar because Limpiar blanks lbNAlbaran. Assigning it
        ' earlier would erase it.
        lbNAlbaran.Text = AsignarCodigoAlbaran()
        NAlbaran = lbNAlbaran.Text


        txtNProveedor.Focus()

    End Sub

    ''' <summary>
    ''' Clears the header fields and the grid, resets the date to today, calls CargarAlbaran and
    ''' empties the numerosSerie rows. The materials total is left for the caller to reset.
    ''' </summary>
    Private Sub Limpiar()
        txtAlbaranProveedor.Text = ""
        txtNProveedor.Text = ""
        lbProveedor.Text = ""
        lbNAlbaran.Text = ""
        dpFecha.Value = Now.Date
        txtObservaciones.Text = ""
        dgConceptos.Rows.Clear()
        CargarAlbaran()
        numerosSerie.Rows.Clear()
    End Sub
End Class
