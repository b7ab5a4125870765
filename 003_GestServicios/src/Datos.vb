' Gives typed access to a DataSet's tables and rows, and defines the argument types used to report
' row changes. The Detalle row class keeps a reference to its owning table and reads and writes
' each column through that table's column objects. Typed reads turn a DBNull value into a
' StrongTypingException, so callers first test a column with the matching Is...Null method and
' clear it with Set...Null. Each delegate below is paired with an EventArgs class that carries one
' typed row and the DataRowAction that was applied to it. Option Strict Off allows implicit
' narrowing and late-bound conversions in this file, and Option Explicit On still requires every
' variable to be declared.
Option Strict Off
Option Explicit On

Partial Public Class Datos
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Handler signature for Presupuesto row changes: sender is the object that raises the
    ''' notification, and e carries the affected PresupuestoRow plus the DataRowAction. Any method
    ''' with exactly this parameter list can be attached.
    ''' </summary>
    Public Delegate Sub PresupuestoRowChangeEventHandler(ByVal sender As Object, ByVal e As PresupuestoRowChangeEvent)
    
    ''' <summary>
    ''' Same shape as the Presupuesto handler, but typed to TrabajadoresRowChangeEvent, so handlers
    ''' get a TrabajadoresRow without casting.
    ''' </summary>
    Public Delegate Sub TrabajadoresRowChangeEventHandler(ByVal sender As Object, ByVal e As TrabajadoresRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with MaterialesRowChangeEvent below; the argument type fixes which row class a handler
    ''' receives.
    ''' </summary>
    Public Delegate Sub MaterialesRowChangeEventHandler(ByVal sender As Object, ByVal e As MaterialesRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with PartidasRowChangeEvent; handlers read e.Row as a PartidasRow and e.Action to tell
    ''' adds, changes and deletes apart.
    ''' </summary>
    Public Delegate Sub PartidasRowChangeEventHandler(ByVal sender As Object, ByVal e As PartidasRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with MaterialesPartidaRowChangeEvent; changing that class's constructor or properties
    ''' affects every handler of this type.
    ''' </summary>
    Public Delegate Sub MaterialesPartidaRowChangeEventHandler(ByVal sender As Object, ByVal e As MaterialesPartidaRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with TrabajadoresPartidaRowChangeEvent, which has the same two read-only members as
    ''' the other argument classes.
    ''' </summary>
    Public Delegate Sub TrabajadoresPartidaRowChangeEventHandler(ByVal sender As Object, ByVal e As TrabajadoresPartidaRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with ResumenRowChangeEvent; the handler receives the event object itself, not the row
    ''' directly.
    ''' </summary>
    Public Delegate Sub ResumenRowChangeEventHandler(ByVal sender As Object, ByVal e As ResumenRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with CabeceraRowChangeEvent, declared further down in this class.
    ''' </summary>
    Public Delegate Sub CabeceraRowChangeEventHandler(ByVal sender As Object, ByVal e As CabeceraRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with ImpresionPresupuestoRowChangeEvent; the naming rule is the same as for every
    ''' other handler here: row class name plus ChangeEventHandler.
    ''' </summary>
    Public Delegate Sub ImpresionPresupuestoRowChangeEventHandler(ByVal sender As Object, ByVal e As ImpresionPresupuestoRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with ClausulasRowChangeEvent.
    ''' </summary>
    Public Delegate Sub ClausulasRowChangeEventHandler(ByVal sender As Object, ByVal e As ClausulasRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with DatosGeneralesRowChangeEvent, whose Row property returns the DatosGeneralesRow
    ''' class defined just below.
    ''' </summary>
    Public Delegate Sub DatosGeneralesRowChangeEventHandler(ByVal sender As Object, ByVal e As DatosGeneralesRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with DetalleRowChangeEvent, the last argument class in this file.
    ''' </summary>
    Public Delegate Sub DetalleRowChangeEventHandler(ByVal sender As Object, ByVal e As DetalleRowChangeEvent)
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DatosGeneralesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' DataRow.IsNull is True when the current value of Descripcion is DBNull, so callers can
        ''' branch before a typed read would fail on a missing value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescripcionNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.DescripcionColumn)
        End Function
        
        ''' <summary>
        ''' Convert.DBNull is DBNull.Value. Assigning it through the row indexer goes through the
        ''' normal column-change path, so the row state and change notifications update as for any
        ''' other edit. A column that disallows DBNull rejects it with an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescripcionNull()
            Me(Me.tableDatosGenerales.DescripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tells an absent Precio apart from a stored value such as zero: a price of 0 returns
        ''' False here, and only DBNull returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrecioNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.PrecioColumn)
        End Function
        
        ''' <summary>
        ''' Clears Precio to DBNull rather than to a number. Afterwards IsPrecioNull returns True
        ''' until a real value is assigned again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrecioNull()
            Me(Me.tableDatosGenerales.PrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Same test applied to the Condiciones column of this row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondicionesNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.CondicionesColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into Condiciones, which leaves the column empty rather than holding an
        ''' empty value of its type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondicionesNull()
            Me(Me.tableDatosGenerales.CondicionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True only for DBNull in NombreArticulo. A value that is present but blank still
        ''' counts as not null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreArticuloNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.NombreArticuloColumn)
        End Function
        
        ''' <summary>
        ''' Removes the NombreArticulo value by storing DBNull through the indexer, using the same
        ''' path as the other Set...Null methods.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreArticuloNull()
            Me(Me.tableDatosGenerales.NombreArticuloColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether ImprimirCaracteristicas has no value at all, which is separate from any
        ''' value it could hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImprimirCaracteristicasNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.ImprimirCaracteristicasColumn)
        End Function
        
        ''' <summary>
        ''' Puts ImprimirCaracteristicas back into its no-value state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImprimirCaracteristicasNull()
            Me(Me.tableDatosGenerales.ImprimirCaracteristicasColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for ImprimirPrecio, matching the pattern used for every column in this row
        ''' class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImprimirPrecioNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.ImprimirPrecioColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in ImprimirPrecio, so a later IsImprimirPrecioNull call returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImprimirPrecioNull()
            Me(Me.tableDatosGenerales.ImprimirPrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks whether OpcionesIva holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOpcionesIvaNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.OpcionesIvaColumn)
        End Function
        
        ''' <summary>
        ''' Clears OpcionesIva to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOpcionesIvaNull()
            Me(Me.tableDatosGenerales.OpcionesIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for NArticulo in DatosGenerales. DetalleRow has a column with the same name
        ''' and its own, separate test.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNArticuloNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.NArticuloColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in this row's NArticulo column only. Rows of other tables are not touched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNArticuloNull()
            Me(Me.tableDatosGenerales.NArticuloColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DetalleRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table, cast once in the constructor. Every accessor below uses its column objects
        ''' as indexer keys, so no column lookup by name happens on each read or write.
        ''' </summary>
        Private tableDetalle As DetalleDataTable
        
        ''' <summary>
        ''' Friend access means only code in this assembly can create the row, and it does so
        ''' through a DataRowBuilder that the base DataRow constructor needs to attach the row to
        ''' its table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast requires the row to be built for a DetalleDataTable. Built by any other
            ' table, it fails here with InvalidCastException, before any column can be used.
            Me.tableDetalle = CType(Me.Table,DetalleDataTable)
        End Sub
        
        ''' <summary>
        ''' Texto getter: the indexer returns Object, and CType converts it to String. When the
        ''' stored value is DBNull that conversion throws InvalidCastException, which is rethrown as
        ''' a StrongTypingException naming the column and table, with the original exception kept as
        ''' the inner exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Texto() As String
            Get
                ' Any InvalidCastException raised in this block is reported with the DBNull
                ' message, even if the value was something else that could not convert.
                Try 
                    Return CType(Me(Me.tableDetalle.TextoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Texto' de la tabla 'Detalle' es DBNull.", e)
                End Try
            End Get
            Set
                ' The setter writes straight through the indexer. Type conversion against the
                ' column and any column constraints are applied by the DataRow on assignment.
                Me(Me.tableDetalle.TextoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Valor follows the same read rule as Texto: a DBNull value makes the getter throw
        ''' StrongTypingException rather than return Nothing. Use IsValorNull to test first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Valor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalle.ValorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Valor' de la tabla 'Detalle' es DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning a String here marks the row as modified under the usual DataRow state
                ' rules.
                Me(Me.tableDetalle.ValorColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean column: a DBNull Grupo cannot be converted by CType and throws. For example, a
        ''' new row whose Grupo was never set fails on read unless IsGrupoNull is checked first,
        ''' because False is never substituted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Grupo() As Boolean
            Get
                Try 
                    ' With Option Strict Off, CType from Object uses Visual Basic conversion
                    ' rules, so a stored value that is not Boolean but can be converted is
                    ' returned as True or False instead of raising an error.
                    Return CType(Me(Me.tableDetalle.GrupoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Grupo' de la tabla 'Detalle' es DBNull.", e)
                End Try
            End Get
            Set
                ' A Boolean value type can never be DBNull, so clearing Grupo has to go through
                ' SetGrupoNull, not this setter.
                Me(Me.tableDetalle.GrupoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' NArticulo read: the same DBNull-to-StrongTypingException translation as the other string
        ''' columns of this row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NArticulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalle.NArticuloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NArticulo' de la tabla 'Detalle' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalle.NArticuloColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pre-read guard for Texto, the companion to the throwing getter above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTextoNull() As Boolean
            Return Me.IsNull(Me.tableDetalle.TextoColumn)
        End Function
        
        ''' <summary>
        ''' The only way in this class to store DBNull in Texto explicitly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTextoNull()
            Me(Me.tableDetalle.TextoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for Valor. Returns True for DBNull, and False for any stored string, including an
        ''' empty one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableDetalle.ValorColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in Valor, after which the Valor getter throws until a new value is
        ''' assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValorNull()
            Me(Me.tableDetalle.ValorColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Lets callers tell "no Grupo value" apart from False, which the Boolean property cannot
        ''' express.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrupoNull() As Boolean
            Return Me.IsNull(Me.tableDetalle.GrupoColumn)
        End Function
        
        ''' <summary>
        ''' Clears Grupo to DBNull, giving the column a third state besides True and False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrupoNull()
            Me(Me.tableDetalle.GrupoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for NArticulo in Detalle.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNArticuloNull() As Boolean
            Return Me.IsNull(Me.tableDetalle.NArticuloColumn)
        End Function
        
        ''' <summary>
        ''' Clears NArticulo in this Detalle row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNArticuloNull()
            Me(Me.tableDetalle.NArticuloColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MaterialesPartidaRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action are assigned only in the constructor and exposed only through read-only
        ''' properties, so handlers cannot change which row or action the notification reports.
        ''' </summary>
        Private eventRow As MaterialesPartidaRow
        
        ''' <summary>
        ''' A DataRowAction value such as Add, Change, Delete or Commit. For example, removing a row
        ''' would report Delete together with that row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes the row and action as given, without checking them. A Nothing row is stored and
        ''' returned unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MaterialesPartidaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MaterialesPartidaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TrabajadoresPartidaRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Typed reference to the changed TrabajadoresPartida row, returned as is by Row.
        ''' </summary>
        Private eventRow As TrabajadoresPartidaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures the pair once. Both fields keep these values for the life of the object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TrabajadoresPartidaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the same row instance that was passed to the constructor, not a copy, so reading
        ''' it sees the row's current values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TrabajadoresPartidaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PartidasRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The changed PartidasRow, stored for handlers.
        ''' </summary>
        Private eventRow As PartidasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row and the action in order. There is no other way to set them afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PartidasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PartidasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Action lets a single handler choose between insert, update and delete logic for Partidas
        ''' rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PresupuestoRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The PresupuestoRow this notification refers to.
        ''' </summary>
        Private eventRow As PresupuestoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Constructor for the arguments handed to PresupuestoRowChangeEventHandler delegates.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PresupuestoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PresupuestoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MaterialesRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Materiales row carried by this argument object.
        ''' </summary>
        Private eventRow As MaterialesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Same two-field capture as every other argument class in this file.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MaterialesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MaterialesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TrabajadoresRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' TrabajadoresRow reference for handlers of Trabajadores changes.
        ''' </summary>
        Private eventRow As TrabajadoresRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Accepts any DataRowAction value; the range of values is not restricted here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TrabajadoresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TrabajadoresRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResumenRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Changed Resumen row.
        ''' </summary>
        Private eventRow As ResumenRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Sets both fields once for handlers of Resumen changes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ResumenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ResumenRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CabeceraRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Changed Cabecera row.
        ''' </summary>
        Private eventRow As CabeceraRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Builds the argument object for Cabecera row changes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CabeceraRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CabeceraRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ImpresionPresupuestoRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' ImpresionPresupuesto row carried to handlers.
        ''' </summary>
        Private eventRow As ImpresionPresupuestoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row and action for ImpresionPresupuesto handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ImpresionPresupuestoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ImpresionPresupuestoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClausulasRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Changed Clausulas row.
        ''' </summary>
        Private eventRow As ClausulasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Builds the argument object for Clausulas row changes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ClausulasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ClausulasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DatosGeneralesRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Typed DatosGeneralesRow, so handlers can call the Is...Null and Set...Null members above
        ''' without casting.
        ''' </summary>
        Private eventRow As DatosGeneralesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the DatosGenerales row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DatosGeneralesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DatosGeneralesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DetalleRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Typed DetalleRow, giving handlers the throwing getters and null guards defined above.
        ''' </summary>
        Private eventRow As DetalleRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Builds the arguments for DetalleRowChangeEventHandler. As with the other classes,
        ''' nothing validates the row or action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DetalleRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DetalleRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Action tells a Detalle handler what happened to the row, for example Add after a new
        ''' detail row is inserted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
