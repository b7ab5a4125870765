Option Strict Off
Option Explicit On

Partial Public Class DatosImp2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResumenIVARow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseImpNull()
            Me(Me.tableResumenIVA.BaseImpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIvaNull() As Boolean
            Return Me.IsNull(Me.tableResumenIVA.IvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIvaNull()
            Me(Me.tableResumenIVA.IvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCuotaIvaNull() As Boolean
            Return Me.IsNull(Me.tableResumenIVA.CuotaIvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCuotaIvaNull()
            Me(Me.tableResumenIVA.CuotaIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCuotaRecNull() As Boolean
            Return Me.IsNull(Me.tableResumenIVA.CuotaRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCuotaRecNull()
            Me(Me.tableResumenIVA.CuotaRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableResumenIVA.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableResumenIVA.TotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ListadoIvaRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoIva As ListadoIvaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoIva = CType(Me.Table,ListadoIvaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFactura() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoIva.NFacturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NFactura' de la tabla 'ListadoIva' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoIva.NFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fecha() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoIva.FechaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Fecha' de la tabla 'ListadoIva' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoIva.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoIva.ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cliente' de la tabla 'ListadoIva' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoIva.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoIva() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoIva.TipoIvaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TipoIva' de la tabla 'ListadoIva' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoIva.TipoIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BaseIva() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoIva.BaseIvaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BaseIva' de la tabla 'ListadoIva' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoIva.BaseIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CuotaIva() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoIva.CuotaIvaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CuotaIva' de la tabla 'ListadoIva' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoIva.CuotaIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CuotaRecargo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoIva.CuotaRecargoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CuotaRecargo' de la tabla 'ListadoIva' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoIva.CuotaRecargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoIva.TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Total' de la tabla 'ListadoIva' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoIva.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFactura2() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoIva.NFactura2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NFactura2' de la tabla 'ListadoIva' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoIva.NFactura2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaCont() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoIva.FechaContColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FechaCont' de la tabla 'ListadoIva' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoIva.FechaContColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFacturaNull() As Boolean
            Return Me.IsNull(Me.tableListadoIva.NFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFacturaNull()
            Me(Me.tableListadoIva.NFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaNull() As Boolean
            Return Me.IsNull(Me.tableListadoIva.FechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaNull()
            Me(Me.tableListadoIva.FechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClienteNull() As Boolean
            Return Me.IsNull(Me.tableListadoIva.ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClienteNull()
            Me(Me.tableListadoIva.ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoIvaNull() As Boolean
            Return Me.IsNull(Me.tableListadoIva.TipoIvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoIvaNull()
            Me(Me.tableListadoIva.TipoIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaseIvaNull() As Boolean
            Return Me.IsNull(Me.tableListadoIva.BaseIvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseIvaNull()
            Me(Me.tableListadoIva.BaseIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCuotaIvaNull() As Boolean
            Return Me.IsNull(Me.tableListadoIva.CuotaIvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCuotaIvaNull()
            Me(Me.tableListadoIva.CuotaIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCuotaRecargoNull() As Boolean
            Return Me.IsNull(Me.tableListadoIva.CuotaRecargoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCuotaRecargoNull()
            Me(Me.tableListadoIva.CuotaRecargoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableListadoIva.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableListadoIva.TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFactura2Null() As Boolean
            Return Me.IsNull(Me.tableListadoIva.NFactura2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFactura2Null()
            Me(Me.tableListadoIva.NFactura2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaContNull() As Boolean
            Return Me.IsNull(Me.tableListadoIva.FechaContColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaContNull()
            Me(Me.tableListadoIva.FechaContColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class HorasOperariosRow
        Inherits Global.System.Data.DataRow
        
        Private tableHorasOperarios As HorasOperariosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHorasOperarios = CType(Me.Table,HorasOperariosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Operario() As String
            Get
                Try 
                    Return CType(Me(Me.tableHorasOperarios.OperarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Operario' de la tabla 'HorasOperarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHorasOperarios.OperarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalDias() As Double
            Get
                Try 
                    Return CType(Me(Me.tableHorasOperarios.TotalDiasColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalDias' de la tabla 'HorasOperarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHorasOperarios.TotalDiasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalMateriales() As Double
            Get
                Try 
                    Return CType(Me(Me.tableHorasOperarios.TotalMaterialesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalMateriales' de la tabla 'HorasOperarios' es DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableHorasOperarios.TotalMaterialesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plus() As Double
            Get
                Try 
                    Return CType(Me(Me.tableHorasOperarios.PlusColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Plus' de la tabla 'HorasOperarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHorasOperarios.PlusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Salario() As Double
            Get
                Try 
                    Return CType(Me(Me.tableHorasOperarios.SalarioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Salario' de la tabla 'HorasOperarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHorasOperarios.SalarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableHorasOperarios.TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Total' de la tabla 'HorasOperarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHorasOperarios.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperarioNull() As Boolean
            Return Me.IsNull(Me.tableHorasOperarios.OperarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperarioNull()
            Me(Me.tableHorasOperarios.OperarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalDiasNull() As Boolean
            Return Me.IsNull(Me.tableHorasOperarios.TotalDiasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalDiasNull()
            Me(Me.tableHorasOperarios.TotalDiasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalMaterialesNull() As Boolean
            Return Me.IsNull(Me.tableHorasOperarios.TotalMaterialesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalMaterialesNull()
            Me(Me.tableHorasOperarios.TotalMaterialesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlusNull() As Boolean
            Return Me.IsNull(Me.tableHorasOperarios.PlusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlusNull()
            Me(Me.tableHorasOperarios.PlusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalarioNull() As Boolean
            Return Me.IsNull(Me.tableHorasOperarios.SalarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalarioNull()
            Me(Me.tableHorasOperarios.SalarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableHorasOperarios.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableHorasOperarios.TotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CondicionesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCondiciones As CondicionesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCondiciones = CType(Me.Table,CondicionesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondiciones.Condiciones1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones1' de la tabla 'Condiciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondiciones.Condiciones1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondiciones.Condiciones2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones2' de la tabla 'Condiciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondiciones.Condiciones2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondiciones.Condiciones3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones3' de la tabla 'Condiciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondiciones.Condiciones3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondiciones.Condiciones4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones4' de la tabla 'Condiciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondiciones.Condiciones4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondiciones.Condiciones5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones5' de la tabla 'Condiciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondiciones.Condiciones5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondiciones.Condiciones6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones6' de la tabla 'Condiciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondiciones.Condiciones6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondiciones.Condiciones7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones7' de la tabla 'Condiciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondiciones.Condiciones7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones1Null() As Boolean
            Return Me.IsNull(Me.tableCondiciones.Condiciones1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones1Null()
            Me(Me.tableCondiciones.Condiciones1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones2Null() As Boolean
            Return Me.IsNull(Me.tableCondiciones.Condiciones2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones2Null()
            Me(Me.tableCondiciones.Condiciones2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones3Null() As Boolean
            Return Me.IsNull(Me.tableCondiciones.Condiciones3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones3Null()
            Me(Me.tableCondiciones.Condiciones3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones4Null() As Boolean
            Return Me.IsNull(Me.tableCondiciones.Condiciones4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones4Null()
            Me(Me.tableCondiciones.Condiciones4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones5Null() As Boolean
            Return Me.IsNull(Me.tableCondiciones.Condiciones5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones5Null()
            Me(Me.tableCondiciones.Condiciones5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones6Null() As Boolean
            Return Me.IsNull(Me.tableCondiciones.Condiciones6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones6Null()
            Me(Me.tableCondiciones.Condiciones6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones7Null() As Boolean
            Return Me.IsNull(Me.tableCondiciones.Condiciones7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones7Null()
            Me(Me.tableCondiciones.Condiciones7Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class HorasRow
        Inherits Global.System.Data.DataRow
        
        Private tableHoras As HorasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHoras = CType(Me.Table,HorasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOperario() As String
            Get
                Try 
                    Return CType(Me(Me.tableHoras.NOperarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NOperario' de la tabla 'Horas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHoras.NOperarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Operario() As String
            Get
                Try 
                    Return CType(Me(Me.tableHoras.OperarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Operario' de la tabla 'Horas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHoras.OperarioColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
