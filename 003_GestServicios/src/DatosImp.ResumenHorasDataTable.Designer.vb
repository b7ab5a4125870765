Option Strict Off
Option Explicit On

Partial Public Class DatosImp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RemesaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnNRemesa As Global.System.Data.DataColumn
        
        Private columnEntidad As Global.System.Data.DataColumn
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnNVencimiento As Global.System.Data.DataColumn
        
        Private columnFechaVto As Global.System.Data.DataColumn
        
        Private columnImporte As Global.System.Data.DataColumn
        
        Private columnCCC As Global.System.Data.DataColumn
        
        Public Event RemesaRowDeleting As RemesaRowChangeEventHandler
        
        Public Event RemesaRowDeleted As RemesaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRemesaRow(ByVal row As RemesaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRemesaRow(ByVal NRemesa As String, ByVal Entidad As String, ByVal Cliente As String, ByVal NVencimiento As String, ByVal FechaVto As Date, ByVal Importe As Double, ByVal CCC As String) As RemesaRow
            Dim rowRemesaRow As RemesaRow = CType(Me.NewRow,RemesaRow)
            Dim columnValuesArray() As Object = New Object() {NRemesa, Entidad, Cliente, NVencimiento, FechaVto, Importe, CCC}
            rowRemesaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRemesaRow)
            Return rowRemesaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RemesaDataTable = CType(MyBase.Clone,RemesaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RemesaDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNRemesa = MyBase.Columns("NRemesa")
            Me.columnEntidad = MyBase.Columns("Entidad")
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnNVencimiento = MyBase.Columns("NVencimiento")
            Me.columnFechaVto = MyBase.Columns("FechaVto")
            Me.columnImporte = MyBase.Columns("Importe")
            Me.columnCCC = MyBase.Columns("CCC")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNRemesa = New Global.System.Data.DataColumn("NRemesa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNRemesa)
            Me.columnEntidad = New Global.System.Data.DataColumn("Entidad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntidad)
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnNVencimiento = New Global.System.Data.DataColumn("NVencimiento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNVencimiento)
            Me.columnFechaVto = New Global.System.Data.DataColumn("FechaVto", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaVto)
            Me.columnImporte = New Global.System.Data.DataColumn("Importe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporte)
            Me.columnCCC = New Global.System.Data.DataColumn("CCC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCC)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRemesaRow() As RemesaRow
            Return CType(Me.NewRow,RemesaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RemesaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RemesaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RemesaRowChanged(Me, New RemesaRowChangeEvent(CType(e.Row,RemesaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RemesaRowChanging(Me, New RemesaRowChangeEvent(CType(e.Row,RemesaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent RemesaRowDeleted(Me, New RemesaRowChangeEvent(CType(e.Row,RemesaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RemesaRowDeleting(Me, New RemesaRowChangeEvent(CType(e.Row,RemesaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRemesaRow(ByVal row As RemesaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DatosImp = New DatosImp
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "RemesaDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ResumenHorasDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnOperario As Global.System.Data.DataColumn
        
        Private columnMes As Global.System.Data.DataColumn
        
        Private columnLab As Global.System.Data.DataColumn
        
        Private columnPLab As Global.System.Data.DataColumn
        
        Private columnEx1 As Global.System.Data.DataColumn
        
        Private columnPEx1 As Global.System.Data.DataColumn
        
        Private columnEx2 As Global.System.Data.DataColumn
        
        Private columnPEx2 As Global.System.Data.DataColumn
        
        Private columnSab As Global.System.Data.DataColumn
        
        Private columnPSab As Global.System.Data.DataColumn
        
        Private columnFes As Global.System.Data.DataColumn
        
        Private columnPFes As Global.System.Data.DataColumn
        
        Private columnNoc As Global.System.Data.DataColumn
        
        Private columnPNoc As Global.System.Data.DataColumn
        
        Private columnNOperario As Global.System.Data.DataColumn
        
        Private columnPNoctN As Global.System.Data.DataColumn
        
        Private columnPNoctI As Global.System.Data.DataColumn
        
        Private columnGuardias As Global.System.Data.DataColumn
        
        Private columnDesplaz As Global.System.Data.DataColumn
        
        Private columnImpPNoctN As Global.System.Data.DataColumn
        
        Private columnImpPNoctI As Global.System.Data.DataColumn
        
        Private columnImpGuardias As Global.System.Data.DataColumn
        
        Private columnImpDesplaz As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ResumenHoras"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OperarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PLabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ex1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PEx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPEx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ex2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PEx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPEx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PSabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PFesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPFes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PNocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPNoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NOperarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOperario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PNoctNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPNoctN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PNoctIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPNoctI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GuardiasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DesplazColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesplaz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImpPNoctNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImpPNoctN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImpPNoctIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImpPNoctI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImpGuardiasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImpGuardias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImpDesplazColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImpDesplaz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ResumenHorasRow
            Get
                Return CType(Me.Rows(index),ResumenHorasRow)
            End Get
        End Property
        
        Public Event ResumenHorasRowChanging As ResumenHorasRowChangeEventHandler
        
        Public Event ResumenHorasRowChanged As ResumenHorasRowChangeEventHandler
        
        Public Event ResumenHorasRowDeleting As ResumenHorasRowChangeEventHandler
        
        Public Event ResumenHorasRowDeleted As ResumenHorasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddResumenHorasRow(ByVal row As ResumenHorasRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddResumenHorasRow(ByVal Operario As String, ByVal Mes As String, ByVal Lab As Double, ByVal PLab As Double, ByVal Ex1 As Double, ByVal PEx1 As Double, ByVal Ex2 As Double, ByVal PEx2 As Double, ByVal Sab As Double, ByVal PSab As Double, ByVal Fes As Double, ByVal PFes As Double, ByVal Noc As Double, ByVal PNoc As Double, ByVal NOperario As String, ByVal PNoctN As Double, ByVal PNoctI As Double, ByVal Guardias As Double, ByVal Desplaz As Double, ByVal ImpPNoctN As Double, ByVal ImpPNoctI As Double, ByVal ImpGuardias As Double, ByVal ImpDesplaz As Double) As ResumenHorasRow
            Dim rowResumenHorasRow As ResumenHorasRow = CType(Me.NewRow,ResumenHorasRow)
            Dim columnValuesArray() As Object = New Object() {Operario, Mes, Lab, PLab, Ex1, PEx1, Ex2, PEx2, Sab, PSab, Fes, PFes, Noc, PNoc, NOperario, PNoctN, PNoctI, Guardias, Desplaz, ImpPNoctN, ImpPNoctI, ImpGuardias, ImpDesplaz}
            rowResumenHorasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowResumenHorasRow)
            Return rowResumenHorasRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResumenHorasDataTable = CType(MyBase.Clone,ResumenHorasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResumenHorasDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnOperario = MyBase.Columns("Operario")
            Me.columnMes = MyBase.Columns("Mes")
            Me.columnLab = MyBase.Columns("Lab")
            Me.columnPLab = MyBase.Columns("PLab")
            Me.columnEx1 = MyBase.Columns("Ex1")
            Me.columnPEx1 = MyBase.Columns("PEx1")
            Me.columnEx2 = MyBase.Columns("Ex2")
            Me.columnPEx2 = MyBase.Columns("PEx2")
            Me.columnSab = MyBase.Columns("Sab")
            Me.columnPSab = MyBase.Columns("PSab")
            Me.columnFes = MyBase.Columns("Fes")
            Me.columnPFes = MyBase.Columns("PFes")
            Me.columnNoc = MyBase.Columns("Noc")
            Me.columnPNoc = MyBase.Columns("PNoc")
            Me.columnNOperario = MyBase.Columns("NOperario")
            Me.columnPNoctN = MyBase.Columns("PNoctN")
            Me.columnPNoctI = MyBase.Columns("PNoctI")
            Me.columnGuardias = MyBase.Columns("Guardias")
            Me.columnDesplaz = MyBase.Columns("Desplaz")
            Me.columnImpPNoctN = MyBase.Columns("ImpPNoctN")
            Me.columnImpPNoctI = MyBase.Columns("ImpPNoctI")
            Me.columnImpGuardias = MyBase.Columns("ImpGuardias")
            Me.columnImpDesplaz = MyBase.Columns("ImpDesplaz")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnOperario = New Global.System.Data.DataColumn("Operario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperario)
            Me.columnMes = New Global.System.Data.DataColumn("Mes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMes)
            Me.columnLab = New Global.System.Data.DataColumn("Lab", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLab)
            Me.columnPLab = New Global.System.Data.DataColumn("PLab", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLab)
            Me.columnEx1 = New Global.System.Data.DataColumn("Ex1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEx1)
            Me.columnPEx1 = New Global.System.Data.DataColumn("PEx1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPEx1)
            Me.columnEx2 = New Global.System.Data.DataColumn("Ex2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEx2)
            Me.columnPEx2 = New Global.System.Data.DataColumn("PEx2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPEx2)
            Me.columnSab = New Global.System.Data.DataColumn("Sab", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSab)
            Me.columnPSab = New Global.System.Data.DataColumn("PSab", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSab)
            Me.columnFes = New Global.System.Data.DataColumn("Fes", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFes)
            Me.columnPFes = New Global.System.Data.DataColumn("PFes", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFes)
            Me.columnNoc = New Global.System.Data.DataColumn("Noc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoc)
            Me.columnPNoc = New Global.System.Data.DataColumn("PNoc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNoc)
            Me.columnNOperario = New Global.System.Data.DataColumn("NOperario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOperario)
            Me.columnPNoctN = New Global.System.Data.DataColumn("PNoctN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNoctN)
            Me.columnPNoctI = New Global.System.Data.DataColumn("PNoctI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNoctI)
            Me.columnGuardias = New Global.System.Data.DataColumn("Guardias", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardias)
            Me.columnDesplaz = New Global.System.Data.DataColumn("Desplaz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesplaz)
            Me.columnImpPNoctN = New Global.System.Data.DataColumn("ImpPNoctN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImpPNoctN)
            Me.columnImpPNoctI = New Global.System.Data.DataColumn("ImpPNoctI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImpPNoctI)
            Me.columnImpGuardias = New Global.System.Data.DataColumn("ImpGuardias", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImpGuardias)
            Me.columnImpDesplaz = New Global.System.Data.DataColumn("ImpDesplaz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImpDesplaz)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewResumenHorasRow() As ResumenHorasRow
            Return CType(Me.NewRow,ResumenHorasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResumenHorasRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResumenHorasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ResumenHorasRowChanged(Me, New ResumenHorasRowChangeEvent(CType(e.Row,ResumenHorasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ResumenHorasRowChanging(Me, New ResumenHorasRowChangeEvent(CType(e.Row,ResumenHorasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ResumenHorasRowDeleted(Me, New ResumenHorasRowChangeEvent(CType(e.Row,ResumenHorasRow), e.Action))
        End Sub
        
    End Class
    
End Class
