Partial Public Class DatosImp
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CabeceraRow
        Inherits Global.System.Data.DataRow
        
        Private tableCabecera As CabeceraDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCabecera = CType(Me.Table,CabeceraDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Imagen() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableCabecera.ImagenColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Imagen' de la tabla 'Cabecera' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCabecera.ImagenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Texto() As String
            Get
                Try 
                    Return CType(Me(Me.tableCabecera.TextoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Texto' de la tabla 'Cabecera' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCabecera.TextoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pie() As String
            Get
                Try 
                    Return CType(Me(Me.tableCabecera.PieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pie' de la tabla 'Cabecera' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCabecera.PieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImagenNull() As Boolean
            Return Me.IsNull(Me.tableCabecera.ImagenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImagenNull()
            Me(Me.tableCabecera.ImagenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTextoNull() As Boolean
            Return Me.IsNull(Me.tableCabecera.TextoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTextoNull()
            Me(Me.tableCabecera.TextoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPieNull() As Boolean
            Return Me.IsNull(Me.tableCabecera.PieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPieNull()
            Me(Me.tableCabecera.PieColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TotalesOrdenRow
        Inherits Global.System.Data.DataRow
        
        Private tableTotalesOrden As TotalesOrdenDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTotalesOrden = CType(Me.Table,TotalesOrdenDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Orden() As String
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.OrdenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Orden' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.OrdenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncluirSuborden() As String
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.IncluirSubordenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IncluirSuborden' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.IncluirSubordenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FactRecibidas() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.FactRecibidasColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FactRecibidas' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.FactRecibidasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostesManoObra() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.CostesManoObraColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CostesManoObra' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.CostesManoObraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostesMatAlb() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.CostesMatAlbColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CostesMatAlb' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.CostesMatAlbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotCostes() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.TotCostesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotCostes' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.TotCostesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FactEmitidas() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.FactEmitidasColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FactEmitidas' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.FactEmitidasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IngManoObra() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.IngManoObraColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IngManoObra' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.IngManoObraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IngMatAlb() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.IngMatAlbColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IngMatAlb' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.IngMatAlbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotIngresos() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.TotIngresosColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotIngresos' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.TotIngresosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Beneficio() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.BeneficioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Beneficio' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.BeneficioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PorcBeneficio() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.PorcBeneficioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PorcBeneficio' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.PorcBeneficioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Presupuesto() As String
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.PresupuestoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Presupuesto' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.PresupuestoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotPresupuesto() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalesOrden.TotPresupuestoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotPresupuesto' de la tabla 'TotalesOrden' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalesOrden.TotPresupuestoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrdenNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.OrdenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrdenNull()
            Me(Me.tableTotalesOrden.OrdenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncluirSubordenNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.IncluirSubordenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncluirSubordenNull()
            Me(Me.tableTotalesOrden.IncluirSubordenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFactRecibidasNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.FactRecibidasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFactRecibidasNull()
            Me(Me.tableTotalesOrden.FactRecibidasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostesManoObraNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.CostesManoObraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostesManoObraNull()
            Me(Me.tableTotalesOrden.CostesManoObraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostesMatAlbNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.CostesMatAlbColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostesMatAlbNull()
            Me(Me.tableTotalesOrden.CostesMatAlbColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotCostesNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.TotCostesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotCostesNull()
            Me(Me.tableTotalesOrden.TotCostesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFactEmitidasNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.FactEmitidasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFactEmitidasNull()
            Me(Me.tableTotalesOrden.FactEmitidasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIngManoObraNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.IngManoObraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIngManoObraNull()
            Me(Me.tableTotalesOrden.IngManoObraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIngMatAlbNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.IngMatAlbColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIngMatAlbNull()
            Me(Me.tableTotalesOrden.IngMatAlbColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotIngresosNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.TotIngresosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotIngresosNull()
            Me(Me.tableTotalesOrden.TotIngresosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBeneficioNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.BeneficioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBeneficioNull()
            Me(Me.tableTotalesOrden.BeneficioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPorcBeneficioNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.PorcBeneficioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPorcBeneficioNull()
            Me(Me.tableTotalesOrden.PorcBeneficioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPresupuestoNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.PresupuestoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPresupuestoNull()
            Me(Me.tableTotalesOrden.PresupuestoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotPresupuestoNull() As Boolean
            Return Me.IsNull(Me.tableTotalesOrden.TotPresupuestoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotPresupuestoNull()
            Me(Me.tableTotalesOrden.TotPresupuestoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ListadoReferenciasRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoReferencias As ListadoReferenciasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoReferencias = CType(Me.Table,ListadoReferenciasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoReferencias.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Referencia' de la tabla 'ListadoReferencias' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoReferencias.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefAsociada() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoReferencias.RefAsociadaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RefAsociada' de la tabla 'ListadoReferencias' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoReferencias.RefAsociadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Articulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoReferencias.ArticuloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Articulo' de la tabla 'ListadoReferencias' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoReferencias.ArticuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PVP() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoReferencias.PVPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PVP' de la tabla 'ListadoReferencias' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoReferencias.PVPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Neto() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoReferencias.NetoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Neto' de la tabla 'ListadoReferencias' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoReferencias.NetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenciaNull() As Boolean
            Return Me.IsNull(Me.tableListadoReferencias.ReferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenciaNull()
            Me(Me.tableListadoReferencias.ReferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefAsociadaNull() As Boolean
            Return Me.IsNull(Me.tableListadoReferencias.RefAsociadaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefAsociadaNull()
            Me(Me.tableListadoReferencias.RefAsociadaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsArticuloNull() As Boolean
            Return Me.IsNull(Me.tableListadoReferencias.ArticuloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetArticuloNull()
            Me(Me.tableListadoReferencias.ArticuloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPVPNull() As Boolean
            Return Me.IsNull(Me.tableListadoReferencias.PVPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPVPNull()
            Me(Me.tableListadoReferencias.PVPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetoNull() As Boolean
            Return Me.IsNull(Me.tableListadoReferencias.NetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetoNull()
            Me(Me.tableListadoReferencias.NetoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class NumerosSerieRow
        Inherits Global.System.Data.DataRow
        
        Private tableNumerosSerie As NumerosSerieDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNumerosSerie = CType(Me.Table,NumerosSerieDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NArticulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableNumerosSerie.NArticuloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NArticulo' de la tabla 'NumerosSerie' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNumerosSerie.NArticuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableNumerosSerie.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Referencia' de la tabla 'NumerosSerie' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNumerosSerie.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableNumerosSerie.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nombre' de la tabla 'NumerosSerie' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNumerosSerie.NombreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumSerie() As String
            Get
                Try 
                    Return CType(Me(Me.tableNumerosSerie.NumSerieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NumSerie' de la tabla 'NumerosSerie' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNumerosSerie.NumSerieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Garantia() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNumerosSerie.GarantiaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Garantia' de la tabla 'NumerosSerie' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNumerosSerie.GarantiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comentario() As String
            Get
                Try 
                    Return CType(Me(Me.tableNumerosSerie.ComentarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Comentario' de la tabla 'NumerosSerie' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNumerosSerie.ComentarioColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
