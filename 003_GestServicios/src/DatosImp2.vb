' Provides strongly typed row classes over System.Data.DataRow for an order table, its detail
' lines and a delivery-note table, each reaching its cells through column objects of the table it
' belongs to. The constructors shown can only be reached inside the assembly through a
' DataRowBuilder, so rows come from their tables, and each constructor caches the owning table
' cast to its typed class for the accessors to use. Typed getters cast the stored object and turn
' the InvalidCastException raised by a DBNull cell into a StrongTypingException, while setters
' write straight into the row. Callers that may meet empty cells should ask the matching IsXxxNull
' function before reading and use SetXxxNull to empty a cell, since a Date property cannot carry
' an empty value.
Partial Public Class DatosImp2
    Inherits System.Data.DataSet

    Partial Public Class DetallePedidoRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Reports whether the Importe cell holds DBNull by passing the column object, not its
        ''' name, to DataRow.IsNull, which avoids a name lookup on every call. Use it to branch on a
        ''' missing amount before any code relies on the cell holding a number.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsImporteNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.ImporteColumn)
        End Function

        ''' <summary>
        ''' Empties Importe by storing System.Convert.DBNull, which is the same object as
        ''' DBNull.Value; afterwards IsImporteNull returns True. The write goes through the DataRow
        ''' indexer, so the table's column change events fire and an attached unchanged row becomes
        ''' Modified.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetImporteNull()
            Me(Me.tableDetallePedido.ImporteColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checks the Linea cell of this detail row; it is a different column from the Linea of
        ''' PedidoRow, even though both classes have functions with the same names.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsLineaNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.LineaColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in the detail row's Linea cell, so IsLineaNull on this same row turns True
        ''' while any order row is left alone.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetLineaNull()
            Me(Me.tableDetallePedido.LineaColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Largo holds DBNull, which is how this row marks a length that was never given,
        ''' as distinct from any stored value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsLargoNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.LargoColumn)
        End Function

        ''' <summary>
        ''' Empties Largo; like every SetXxxNull here it raises the table's column change events, so
        ''' listeners see the cell go empty.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetLargoNull()
            Me(Me.tableDetallePedido.LargoColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Ancho holds DBNull; it is checked independently of Largo and Grueso, so one
        ''' dimension can be empty while the others hold values.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsAnchoNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.AnchoColumn)
        End Function

        ''' <summary>
        ''' Empties Ancho without touching the other measurement cells of the row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetAnchoNull()
            Me(Me.tableDetallePedido.AnchoColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Grueso holds DBNull, answered from the cell itself with no look at Largo or
        ''' Ancho.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsGruesoNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.GruesoColumn)
        End Function

        ''' <summary>
        ''' Empties Grueso; code that fills measurement cells can call this to leave the cell unset
        ''' instead of writing a placeholder.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetGruesoNull()
            Me(Me.tableDetallePedido.GruesoColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when the M2M3 cell holds DBNull; only the stored cell is tested, and no value is
        ''' worked out from Largo, Ancho or Grueso here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsM2M3Null() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.M2M3Column)
        End Function

        ''' <summary>
        ''' Empties M2M3 alone, so clearing it leaves the three dimension cells as they were.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetM2M3Null()
            Me(Me.tableDetallePedido.M2M3Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Medida holds DBNull; like the other checks it reads the row's current value
        ''' through DataRow.IsNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsMedidaNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.MedidaColumn)
        End Function

        ''' <summary>
        ''' Empties Medida, the last of the cells that this class can reset to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetMedidaNull()
            Me(Me.tableDetallePedido.MedidaColumn) = System.Convert.DBNull
        End Sub
    End Class


    ''' <summary>
    ''' Typed row for the Pedido table: each property below maps one column of tablePedido, with
    ''' String columns for the order number, contact options and supplier data and Date columns for
    ''' the two dates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class PedidoRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed view of Me.Table, set once in the constructor and read by every accessor below; it
        ''' stays valid because a DataRow belongs to one table for its whole life.
        ''' </summary>
        Private tablePedido As PedidoDataTable

        ''' <summary>
        ''' Being Friend and taking a DataRowBuilder, this constructor can only run inside the
        ''' assembly with a builder that DataTable supplies, so order rows are obtained from their
        ''' table rather than made with New.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' The base constructor has to run first because it binds the row to its table;
            ' Me.Table is not available before this call.
            MyBase.New(rb)
            ' If the row's table is not a PedidoDataTable, the CType throws InvalidCastException
            ' and no row is made, so tablePedido never holds a table of another type.
            Me.tablePedido = CType(Me.Table, PedidoDataTable)
        End Sub

        ''' <summary>
        ''' The getter reads the cell as Object and casts it to String. On a DBNull cell the cast
        ''' throws InvalidCastException, which is rewrapped below with the original kept as inner
        ''' exception, so reading NPedido after SetNPedidoNull throws instead of returning Nothing
        ''' or an empty string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property NPedido() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.NPedidoColumn), String)
                Catch e As System.InvalidCastException
                    ' Any InvalidCastException from the cast ends up here and is reported with
                    ' this same DBNull wording.
                    Throw New System.Data.StrongTypingException("El valor de la columna 'NPedido' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Writes through the DataRow indexer, so the column's own type checks and the
                ' table's ColumnChanging and ColumnChanged events apply before the value is kept.
                Me(Me.tablePedido.NPedidoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' OpcionFax is a String cell of its own; reading it on DBNull throws
        ''' StrongTypingException, so test IsOpcionFaxNull first when the option may not be set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property OpcionFax() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.OpcionFaxColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'OpcionFax' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.OpcionFaxColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' OpcionTelefono follows the same read rule and is stored apart from OpcionFax, so each
        ''' option can be empty on its own.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property OpcionTelefono() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.OpcionTelefonoColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'OpcionTelefono' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.OpcionTelefonoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' OpcionRepresentante is read with the same cast; a DBNull cell throws rather than
        ''' yielding an empty string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property OpcionRepresentante() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.OpcionRepresentanteColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'OpcionRepresentante' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.OpcionRepresentanteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' OpcionEMail is separate from the EMail address column below; each can be set or emptied
        ''' alone.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property OpcionEMail() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.OpcionEMailColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'OpcionEMail' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.OpcionEMailColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Proveedor is stored as a String on the order row itself, so reading it needs no lookup
        ''' in any other table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Proveedor() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.ProveedorColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Proveedor' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.ProveedorColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Domicilio is read as a String; an empty cell throws StrongTypingException, while an
        ''' empty string is returned unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Domicilio() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.DomicilioColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Domicilio' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.DomicilioColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Telefono of this order row; AlbaranRow has its own Telefono column, and the two are not
        ''' linked by this code.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Telefono() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.TelefonoColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Telefono' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.TelefonoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Fax is stored as its own String cell, apart from the OpcionFax cell above.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Fax() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.FaxColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Fax' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.FaxColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' EMail holds the address text; the OpcionEMail cell above is a separate column with its
        ''' own null state.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property EMail() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.EMailColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'EMail' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.EMailColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Contacto is read and written like the other String cells, with StrongTypingException on
        ''' DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Contacto() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.ContactoColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Contacto' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.ContactoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so this getter cannot return an empty value and a DBNull cell
        ''' throws StrongTypingException instead. Check IsFechaNull first and use SetFechaNull to
        ''' empty the date, because the setter always stores a real Date.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Fecha() As Date
            Get
                Try
                    Return CType(Me(Me.tablePedido.FechaColumn), Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Fecha' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablePedido.FechaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' FechaServicio is a second Date column with the same rule as Fecha; the two are stored
        ''' apart and nothing here ties one to the other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property FechaServicio() As Date
            Get
                Try
                    Return CType(Me(Me.tablePedido.FechaServicioColumn), Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'FechaServicio' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablePedido.FechaServicioColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Observaciones is a free text String cell; DBNull throws on read, while an empty string
        ''' is returned unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Observaciones() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.ObservacionesColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Observaciones' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.ObservacionesColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' PedidoRow's own Linea column, separate from the Linea cell handled by DetallePedidoRow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Linea() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.LineaColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Linea' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.LineaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Operario is the last String cell of the order row, read and written like the others.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Operario() As String
            Get
                Try
                    Return CType(Me(Me.tablePedido.OperarioColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Operario' de la tabla 'Pedido' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePedido.OperarioColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Pairs with the NPedido getter: whenever this returns True, that getter throws, so test
        ''' here first.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsNPedidoNull() As Boolean
            Return Me.IsNull(Me.tablePedido.NPedidoColumn)
        End Function

        ''' <summary>
        ''' Makes NPedido empty; a later read of NPedido then throws StrongTypingException until a
        ''' new String is assigned.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetNPedidoNull()
            Me(Me.tablePedido.NPedidoColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OpcionFax holds DBNull, which tells an unset option apart from any stored
        ''' text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsOpcionFaxNull() As Boolean
            Return Me.IsNull(Me.tablePedido.OpcionFaxColumn)
        End Function

        ''' <summary>
        ''' Empties OpcionFax, leaving the other option cells as they were.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetOpcionFaxNull()
            Me(Me.tablePedido.OpcionFaxColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OpcionTelefono holds DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsOpcionTelefonoNull() As Boolean
            Return Me.IsNull(Me.tablePedido.OpcionTelefonoColumn)
        End Function

        ''' <summary>
        ''' Empties OpcionTelefono so later reads go through IsOpcionTelefonoNull first.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetOpcionTelefonoNull()
            Me(Me.tablePedido.OpcionTelefonoColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OpcionRepresentante holds DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsOpcionRepresentanteNull() As Boolean
            Return Me.IsNull(Me.tablePedido.OpcionRepresentanteColumn)
        End Function

        ''' <summary>
        ''' Empties OpcionRepresentante, raising the table's column change events like any other
        ''' write.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetOpcionRepresentanteNull()
            Me(Me.tablePedido.OpcionRepresentanteColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OpcionEMail holds DBNull; the EMail address column is checked by IsEMailNull
        ''' instead.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsOpcionEMailNull() As Boolean
            Return Me.IsNull(Me.tablePedido.OpcionEMailColumn)
        End Function

        ''' <summary>
        ''' Empties OpcionEMail without touching the EMail address.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetOpcionEMailNull()
            Me(Me.tablePedido.OpcionEMailColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Proveedor holds DBNull; test it before reading Proveedor on rows that may lack
        ''' a supplier.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsProveedorNull() As Boolean
            Return Me.IsNull(Me.tablePedido.ProveedorColumn)
        End Function

        ''' <summary>
        ''' Empties Proveedor on this row only.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetProveedorNull()
            Me(Me.tablePedido.ProveedorColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Domicilio holds DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsDomicilioNull() As Boolean
            Return Me.IsNull(Me.tablePedido.DomicilioColumn)
        End Function

        ''' <summary>
        ''' Empties Domicilio, after which the Domicilio getter throws until it is set again.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetDomicilioNull()
            Me(Me.tablePedido.DomicilioColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Telefono of this order row holds DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsTelefonoNull() As Boolean
            Return Me.IsNull(Me.tablePedido.TelefonoColumn)
        End Function

        ''' <summary>
        ''' Empties Telefono of this order row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetTelefonoNull()
            Me(Me.tablePedido.TelefonoColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Fax holds DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tablePedido.FaxColumn)
        End Function

        ''' <summary>
        ''' Empties Fax, separate from OpcionFax.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetFaxNull()
            Me(Me.tablePedido.FaxColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when EMail holds DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsEMailNull() As Boolean
            Return Me.IsNull(Me.tablePedido.EMailColumn)
        End Function

        ''' <summary>
        ''' Empties EMail, leaving OpcionEMail unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetEMailNull()
            Me(Me.tablePedido.EMailColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Contacto holds DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsContactoNull() As Boolean
            Return Me.IsNull(Me.tablePedido.ContactoColumn)
        End Function

        ''' <summary>
        ''' Empties Contacto.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetContactoNull()
            Me(Me.tablePedido.ContactoColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The only way to learn that Fecha is empty without catching an exception, since the Date
        ''' getter cannot return an empty value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsFechaNull() As Boolean
            Return Me.IsNull(Me.tablePedido.FechaColumn)
        End Function

        ''' <summary>
        ''' The only way to empty Fecha, because the Date setter cannot take an empty value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetFechaNull()
            Me(Me.tablePedido.FechaColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Same role as IsFechaNull for FechaServicio; test it before reading that Date property.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsFechaServicioNull() As Boolean
            Return Me.IsNull(Me.tablePedido.FechaServicioColumn)
        End Function

        ''' <summary>
        ''' Empties FechaServicio; Fecha keeps its value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetFechaServicioNull()
            Me(Me.tablePedido.FechaServicioColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Observaciones holds DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsObservacionesNull() As Boolean
            Return Me.IsNull(Me.tablePedido.ObservacionesColumn)
        End Function

        ''' <summary>
        ''' Empties Observaciones.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetObservacionesNull()
            Me(Me.tablePedido.ObservacionesColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checks PedidoRow's Linea cell, unrelated to the detail row function of the same name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsLineaNull() As Boolean
            Return Me.IsNull(Me.tablePedido.LineaColumn)
        End Function

        ''' <summary>
        ''' Empties this order row's Linea cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetLineaNull()
            Me(Me.tablePedido.LineaColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Operario holds DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsOperarioNull() As Boolean
            Return Me.IsNull(Me.tablePedido.OperarioColumn)
        End Function

        ''' <summary>
        ''' Empties Operario.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetOperarioNull()
            Me(Me.tablePedido.OperarioColumn) = System.Convert.DBNull
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class AlbaranRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Same creation rule as PedidoRow: only reachable inside the assembly with a
        ''' DataRowBuilder. It caches Me.Table as AlbaranDataTable in tableAlbaran for the accessors
        ''' below, and a table of another type makes the CType throw.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' Runs first so the row is bound to its table before Me.Table is read on the next
            ' line.
            MyBase.New(rb)
            ' Every accessor below goes through tableAlbaran, so this assignment must come before
            ' any property is read or written.
            Me.tableAlbaran = CType(Me.Table, AlbaranDataTable)
        End Sub

        ''' <summary>
        ''' Linea1 to Linea5 are five separate String columns; each getter throws
        ''' StrongTypingException on its own DBNull, so one empty line does not stop the others from
        ''' being read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Linea1() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.Linea1Column), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Linea1' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.Linea1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Linea2 follows the same cast and rethrow as Linea1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Linea2() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.Linea2Column), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Linea2' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.Linea2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Linea3 is read with the same rule, with no dependence on the other lines.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Linea3() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.Linea3Column), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Linea3' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.Linea3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Linea4 is read with the same rule.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Linea4() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.Linea4Column), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Linea4' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.Linea4Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Linea5 is the last of the five text lines.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Linea5() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.Linea5Column), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Linea5' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.Linea5Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Cliente is held as a String, so whatever code text is stored is returned exactly, with
        ''' no numeric conversion.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Cliente() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.ClienteColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Cliente' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.ClienteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' NomCli is a separate column from Cliente; setting one does not update the other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property NomCli() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.NomCliColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'NomCli' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.NomCliColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Direccion is read as a String, throwing on DBNull like the other cells.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Direccion() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.DireccionColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Direccion' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.DireccionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' CP is a String column, so a code such as 01001 keeps its leading zero when stored and
        ''' read back.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property CP() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.CPColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'CP' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.CPColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Poblacion is read and written like the other address cells.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Poblacion() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.PoblacionColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Poblacion' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.PoblacionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Provincia is stored apart from Poblacion and Pais, each with its own null state.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Provincia() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.ProvinciaColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Provincia' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.ProvinciaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Pais is the last address cell and follows the same read and write rules.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Pais() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.PaisColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Pais' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.PaisColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Telefono of the delivery note, a separate cell from PedidoRow's Telefono.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Telefono() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.TelefonoColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Telefono' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.TelefonoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Fax of the delivery note, read with the same DBNull rule.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Fax() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.FaxColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'Fax' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.FaxColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' NAlbaran is kept as a String like NPedido, so the number text is returned exactly as
        ''' stored, with no numeric conversion.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Property NAlbaran() As String
            Get
                Try
                    Return CType(Me(Me.tableAlbaran.NAlbaranColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("El valor de la columna 'NAlbaran' de la tabla 'Albaran' es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAlbaran.NAlbaranColumn) = value
            End Set
        End Property

    End Class

End Class
