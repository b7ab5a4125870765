' Defines a typed DataSet whose tables (a summary table, a receipt table named "Recibo" and a
' remittance table named "Remesa") keep cached DataColumn fields, expose them as properties, and
' produce their own typed row classes. Each table's parameterless constructor runs InitClass
' between BeginInit and EndInit to create its columns. The serialization constructor and Clone
' instead call InitVars, which looks the existing columns up by name. Row events from the base
' DataTable are re-raised as typed events carrying the typed row. A shared schema provider builds
' an XML schema type that allows a diffgram and registers the DataSet's schema in the caller's set
' unless a byte-identical copy is already there.
Partial Public Class DatosImp
    Inherits Global.System.Data.DataSet

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class TotalVencimDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Runs the base handler first, so the plain RowChanging event fires before the typed one.
        ''' The typed event is raised only when its backing delegate has handlers, which avoids
        ''' building an event-args object for nobody.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TotalVencimRowChangingEvent) Is Nothing) Then
                RaiseEvent TotalVencimRowChanging(Me, New TotalVencimRowChangeEvent(CType(e.Row, TotalVencimRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Re-raises the base deletion-completed notification as a typed event. The cast to
        ''' TotalVencimRow relies on this table creating only that row type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TotalVencimRowDeletedEvent) Is Nothing) Then
                RaiseEvent TotalVencimRowDeleted(Me, New TotalVencimRowChangeEvent(CType(e.Row, TotalVencimRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before a deletion is applied, so handlers still see the row in its pre-delete
        ''' state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TotalVencimRowDeletingEvent) Is Nothing) Then
                RaiseEvent TotalVencimRowDeleting(Me, New TotalVencimRowChangeEvent(CType(e.Row, TotalVencimRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove detaches the row outright instead of marking it Deleted, so no pending
        ''' deletion is left for a later update to send.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveTotalVencimRow(ByVal row As TotalVencimRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Named by XmlSchemaProviderAttribute on the typed tables, so XML serialization calls it
        ''' to describe this table. It returns a complex type and, as a side effect, may add the
        ''' DataSet schema to xs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DatosImp = New DatosImp()
            ' The first wildcard accepts zero or more elements from the XML Schema namespace,
            ' which is where an inline schema would appear.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' A MaxOccurs of Decimal.MaxValue stands in for "unbounded".
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires the diffgram element. MinOccurs is 1 and MaxOccurs
            ' keeps its default of 1, so exactly one is expected.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The fixed attributes record the DataSet namespace and the typed table class name, so
            ' a reader can tell which table type the data belongs to.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TotalVencimDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' From here on the code only checks whether the DataSet schema needs adding. The
            ' returned type is already complete.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If no schema with this target namespace is registered yet, there is nothing to
            ' compare, and execution drops straight to the Add below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The candidate schema is serialized once into s1. Each registered schema is
                    ' then written into s2 so the two can be compared byte by byte.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is truncated on each pass so that bytes from an earlier, longer
                        ' schema can't remain after a shorter one is written.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas whose serialized lengths differ are skipped without a byte scan.
                        ' For example, 2048 bytes against 2050 can't be identical.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads the two streams in step while their bytes agree. The loop body
                            ' is empty because ReadByte itself advances the positions.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' When s1 has been consumed to its end, the registered schema is taken
                            ' as the same one, and the method returns without adding a duplicate
                            ' to xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed in the Finally block, so they are released even on
                    ' the early Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no registered schema matched, so the
            ' DataSet schema is added exactly here.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ReciboDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' The column fields are filled by InitClass for a new table, or by InitVars when the
        ''' columns already exist. Each of the column properties returns one of these fields.
        ''' </summary>
        Private columnLugar As Global.System.Data.DataColumn

        Private columnFechaLib As Global.System.Data.DataColumn

        Private columnImporte As Global.System.Data.DataColumn

        Private columnVencimiento As Global.System.Data.DataColumn

        Private columnCliente As Global.System.Data.DataColumn

        Private columnDireccion As Global.System.Data.DataColumn

        Private columnPoblacion As Global.System.Data.DataColumn

        Private columnProvincia As Global.System.Data.DataColumn

        Private columnNFactura As Global.System.Data.DataColumn

        Private columnImporteTexto As Global.System.Data.DataColumn

        Private columnEntidad As Global.System.Data.DataColumn

        Private columnCuenta1 As Global.System.Data.DataColumn

        Private columnCuenta2 As Global.System.Data.DataColumn

        Private columnNCliente As Global.System.Data.DataColumn

        ''' <summary>
        ''' The table name "Recibo" must match the name that InitVars-based paths and the DataSet
        ''' expect. BeginInit and EndInit bracket the column creation so the table is initialised as
        ''' one batch.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "Recibo"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Copies table-level settings from an existing table. It adds no columns and does not call
        ''' InitClass, so the caller must set up the columns and then call InitVars.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the owning
            ' DataSet's values. Otherwise the new table keeps inheriting them. The source table
            ' must belong to a DataSet, because table.DataSet is dereferenced here.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their string form, so two culture objects with the same
            ' name count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' The base constructor restores the columns from the serialized data. InitVars then binds
        ''' the cached fields to those restored columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Each column property returns the cached field. If InitVars found no column of that name,
        ''' the property returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LugarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLugar
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FechaLibColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaLib
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VencimientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVencimiento
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCliente
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DireccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDireccion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PoblacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoblacion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ProvinciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProvincia
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNFactura
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ImporteTextoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteTexto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property EntidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntidad
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Cuenta1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuenta1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Cuenta2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuenta2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNCliente
            End Get
        End Property

        ''' <summary>
        ''' Counts every row in the collection, including rows marked Deleted that have not yet been
        ''' accepted. It is hidden from designers by Browsable(false).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Throws if the index is outside 0 to Count minus 1. The cast succeeds because
        ''' NewRowFromBuilder makes every row a ReciboRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReciboRow
            Get
                Return CType(Me.Rows(index),ReciboRow)
            End Get
        End Property

        ''' <summary>
        ''' Each typed event is declared with ReciboRowChangeEventHandler, and the OnRow overrides
        ''' below raise it with the matching base action.
        ''' </summary>
        Public Event ReciboRowChanging As ReciboRowChangeEventHandler

        Public Event ReciboRowChanged As ReciboRowChangeEventHandler

        Public Event ReciboRowDeleting As ReciboRowChangeEventHandler

        Public Event ReciboRowDeleted As ReciboRowChangeEventHandler

        ''' <summary>
        ''' Adds a row that the caller already built, normally obtained from NewReciboRow so that it
        ''' has this table's schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddReciboRow(ByVal row As ReciboRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' All fields are passed as strings and become a new row in one call. Their order must
        ''' match the column order created in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddReciboRow( _
                    ByVal Lugar As String,  _
                    ByVal FechaLib As String,  _
                    ByVal Importe As String,  _
                    ByVal Vencimiento As String,  _
                    ByVal Cliente As String,  _
                    ByVal Direccion As String,  _
                    ByVal Poblacion As String,  _
                    ByVal Provincia As String,  _
                    ByVal NFactura As String,  _
                    ByVal ImporteTexto As String,  _
                    ByVal Entidad As String,  _
                    ByVal Cuenta1 As String,  _
                    ByVal Cuenta2 As String,  _
                    ByVal NCliente As String) As ReciboRow
            Dim rowReciboRow As ReciboRow = CType(Me.NewRow,ReciboRow)
            ' ItemArray assigns values by position, so Lugar goes to column 0, Importe to column 2
            ' and NCliente to column 13. Reordering either this array or the columns in InitClass
            ' would silently put values into the wrong fields.
            Dim columnValuesArray() As Object = New Object() {Lugar, FechaLib, Importe, Vencimiento, Cliente, Direccion, Poblacion, Provincia, NFactura, ImporteTexto, Entidad, Cuenta1, Cuenta2, NCliente}
            rowReciboRow.ItemArray = columnValuesArray
            ' The row is added to the table before it is returned, so the caller receives a row
            ' that is already attached.
            Me.Rows.Add(rowReciboRow)
            Return rowReciboRow
        End Function

        ''' <summary>
        ''' Enumerates the underlying row collection. Items arrive typed as Object and can be cast
        ''' to ReciboRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' After the base Clone, the cached fields would still be unset for the new instance.
        ''' InitVars binds them to the clone's own columns, so the column properties don't point
        ''' back at the source table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReciboDataTable = CType(MyBase.Clone,ReciboDataTable)
            cln.InitVars
            Return cln
        End Function

        ''' <summary>
        ''' The base DataTable calls this when it needs a fresh instance, for example during Clone.
        ''' Returning the typed class keeps the copy a ReciboDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReciboDataTable()
        End Function

        ''' <summary>
        ''' Looks each column up by name in the existing collection. A name that isn't present
        ''' leaves its field as Nothing instead of raising an error.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnLugar = MyBase.Columns("Lugar")
            Me.columnFechaLib = MyBase.Columns("FechaLib")
            Me.columnImporte = MyBase.Columns("Importe")
            Me.columnVencimiento = MyBase.Columns("Vencimiento")
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnDireccion = MyBase.Columns("Direccion")
            Me.columnPoblacion = MyBase.Columns("Poblacion")
            Me.columnProvincia = MyBase.Columns("Provincia")
            Me.columnNFactura = MyBase.Columns("NFactura")
            Me.columnImporteTexto = MyBase.Columns("ImporteTexto")
            Me.columnEntidad = MyBase.Columns("Entidad")
            Me.columnCuenta1 = MyBase.Columns("Cuenta1")
            Me.columnCuenta2 = MyBase.Columns("Cuenta2")
            Me.columnNCliente = MyBase.Columns("NCliente")
        End Sub

        ''' <summary>
        ''' Creates all fourteen columns as String, with no expression and element mapping, so each
        ''' value is written as a child element in XML. The order of the Add calls sets the column
        ''' positions that AddReciboRow relies on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnLugar = New Global.System.Data.DataColumn("Lugar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLugar)
            Me.columnFechaLib = New Global.System.Data.DataColumn("FechaLib", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaLib)
            Me.columnImporte = New Global.System.Data.DataColumn("Importe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporte)
            Me.columnVencimiento = New Global.System.Data.DataColumn("Vencimiento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVencimiento)
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnDireccion = New Global.System.Data.DataColumn("Direccion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDireccion)
            Me.columnPoblacion = New Global.System.Data.DataColumn("Poblacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoblacion)
            Me.columnProvincia = New Global.System.Data.DataColumn("Provincia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvincia)
            Me.columnNFactura = New Global.System.Data.DataColumn("NFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNFactura)
            Me.columnImporteTexto = New Global.System.Data.DataColumn("ImporteTexto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteTexto)
            Me.columnEntidad = New Global.System.Data.DataColumn("Entidad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntidad)
            Me.columnCuenta1 = New Global.System.Data.DataColumn("Cuenta1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuenta1)
            Me.columnCuenta2 = New Global.System.Data.DataColumn("Cuenta2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuenta2)
            Me.columnNCliente = New Global.System.Data.DataColumn("NCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCliente)
        End Sub

        ''' <summary>
        ''' Creates a detached row with this table's schema. It has to be added with AddReciboRow or
        ''' Rows.Add before it belongs to the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewReciboRow() As ReciboRow
            Return CType(Me.NewRow,ReciboRow)
        End Function

        ''' <summary>
        ''' Called through NewRow, so every row this table creates is a ReciboRow. The casts in Item
        ''' and in the event overrides depend on this.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReciboRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base DataTable which row class to expect, consistent with NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReciboRow)
        End Function

        ''' <summary>
        ''' The base handler runs first, so the untyped RowChanged handlers see the change before
        ''' the typed ReciboRowChanged handlers do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReciboRowChangedEvent) Is Nothing) Then
                RaiseEvent ReciboRowChanged(Me, New ReciboRowChangeEvent(CType(e.Row, ReciboRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before a change is committed, so a handler here still sees the row before the
        ''' change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReciboRowChangingEvent) Is Nothing) Then
                RaiseEvent ReciboRowChanging(Me, New ReciboRowChangeEvent(CType(e.Row, ReciboRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs after a deletion has been applied, with e.Action reporting the kind of change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReciboRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReciboRowDeleted(Me, New ReciboRowChangeEvent(CType(e.Row, ReciboRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs before the row is deleted, while its current values are still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReciboRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReciboRowDeleting(Me, New ReciboRowChangeEvent(CType(e.Row, ReciboRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Detaches the row without leaving a Deleted mark, unlike calling Delete on the row. The
        ''' row must belong to this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveReciboRow(ByVal row As ReciboRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Works the same way as the summary table's schema provider. The only difference is the
        ''' fixed tableTypeName value, which here names ReciboDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DatosImp = New DatosImp()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ReciboDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The DataSet schema is added to xs only if no byte-identical schema is already
            ' registered under its target namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Clearing s2 before each write keeps leftover bytes from a longer earlier
                        ' schema out of the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Both streams advance one byte per test, and the scan stops at the
                            ' first differing pair or at the end of s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Returns early so that this DataSet's schema isn't added a second
                            ' time when several tables request it.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no registered schema with this namespace matched, so the DataSet schema
            ' is added here.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RemesaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Sets the table name to "Remesa" and creates the columns inside BeginInit and EndInit, as
        ''' the receipt table's constructor does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "Remesa"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Copies only the settings that differ from the owning DataSet, plus Prefix and
        ''' MinimumCapacity. It expects table.DataSet to be set and creates no columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' The base constructor rebuilds the columns from the serialized stream, and InitVars then
        ''' rebinds the cached column fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Returns the cached column field, which InitClass or InitVars set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NRemesaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNRemesa
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property EntidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntidad
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCliente
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NVencimientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNVencimiento
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FechaVtoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaVto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CCCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCC
            End Get
        End Property

        ''' <summary>
        ''' Includes rows marked Deleted but not yet accepted, because it reads Rows.Count directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given position to RemesaRow. It throws when the index is outside
        ''' the row collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As RemesaRow
            Get
                Return CType(Me.Rows(index),RemesaRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised as the typed counterpart of the base RowChanging notification, carrying a
        ''' RemesaRow.
        ''' </summary>
        Public Event RemesaRowChanging As RemesaRowChangeEventHandler

        Public Event RemesaRowChanged As RemesaRowChangeEventHandler

    End Class

End Class
