Partial Public Class Datos
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResumenRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalMaterialesNull() As Boolean
            Return Me.IsNull(Me.tableResumen.TotalMaterialesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalMaterialesNull()
            Me(Me.tableResumen.TotalMaterialesColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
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
        Public Property PresentacionPres() As String
            Get
                Try 
                    Return CType(Me(Me.tableCabecera.PresentacionPresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PresentacionPres' de la tabla 'Cabecera' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCabecera.PresentacionPresColumn) = value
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPresentacionPresNull() As Boolean
            Return Me.IsNull(Me.tableCabecera.PresentacionPresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPresentacionPresNull()
            Me(Me.tableCabecera.PresentacionPresColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ImpresionPresupuestoRow
        Inherits Global.System.Data.DataRow
        
        Private tableImpresionPresupuesto As ImpresionPresupuestoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableImpresionPresupuesto = CType(Me.Table,ImpresionPresupuestoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Resumen() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.ResumenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Resumen' de la tabla 'ImpresionPresupuesto' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.ResumenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValoracionTotal() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.ValoracionTotalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ValoracionTotal' de la tabla 'ImpresionPresupuesto' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.ValoracionTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartidaPrincipal() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.PartidaPrincipalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PartidaPrincipal' de la tabla 'ImpresionPresupuesto'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.PartidaPrincipalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Partidas() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.PartidasColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Partidas' de la tabla 'ImpresionPresupuesto' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.PartidasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Clausulas() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.ClausulasColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Clausulas' de la tabla 'ImpresionPresupuesto' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.ClausulasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Observaciones() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.ObservacionesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Observaciones' de la tabla 'ImpresionPresupuesto' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.ObservacionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Salto1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.Salto1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Salto1' de la tabla 'ImpresionPresupuesto' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.Salto1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Salto2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.Salto2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Salto2' de la tabla 'ImpresionPresupuesto' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.Salto2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Salto3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.Salto3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Salto3' de la tabla 'ImpresionPresupuesto' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.Salto3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Salto4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.Salto4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Salto4' de la tabla 'ImpresionPresupuesto' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.Salto4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImprimirMatPPrincipal() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.ImprimirMatPPrincipalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImprimirMatPPrincipal' de la tabla 'ImpresionPresupue"& _ 
                            "sto' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.ImprimirMatPPrincipalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImprimirTrabPPtincipal() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresionPresupuesto.ImprimirTrabPPtincipalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImprimirTrabPPtincipal' de la tabla 'ImpresionPresupu"& _ 
                            "esto' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresionPresupuesto.ImprimirTrabPPtincipalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResumenNull() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.ResumenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResumenNull()
            Me(Me.tableImpresionPresupuesto.ResumenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValoracionTotalNull() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.ValoracionTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValoracionTotalNull()
            Me(Me.tableImpresionPresupuesto.ValoracionTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartidaPrincipalNull() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.PartidaPrincipalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartidaPrincipalNull()
            Me(Me.tableImpresionPresupuesto.PartidaPrincipalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartidasNull() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.PartidasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartidasNull()
            Me(Me.tableImpresionPresupuesto.PartidasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClausulasNull() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.ClausulasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClausulasNull()
            Me(Me.tableImpresionPresupuesto.ClausulasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsObservacionesNull() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.ObservacionesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetObservacionesNull()
            Me(Me.tableImpresionPresupuesto.ObservacionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalto1Null() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.Salto1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalto1Null()
            Me(Me.tableImpresionPresupuesto.Salto1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalto2Null() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.Salto2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalto2Null()
            Me(Me.tableImpresionPresupuesto.Salto2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalto3Null() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.Salto3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalto3Null()
            Me(Me.tableImpresionPresupuesto.Salto3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalto4Null() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.Salto4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalto4Null()
            Me(Me.tableImpresionPresupuesto.Salto4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImprimirMatPPrincipalNull() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.ImprimirMatPPrincipalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImprimirMatPPrincipalNull()
            Me(Me.tableImpresionPresupuesto.ImprimirMatPPrincipalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImprimirTrabPPtincipalNull() As Boolean
            Return Me.IsNull(Me.tableImpresionPresupuesto.ImprimirTrabPPtincipalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImprimirTrabPPtincipalNull()
            Me(Me.tableImpresionPresupuesto.ImprimirTrabPPtincipalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClausulasRow
        Inherits Global.System.Data.DataRow
        
        Private tableClausulas As ClausulasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClausulas = CType(Me.Table,ClausulasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Clausula() As String
            Get
                Try 
                    Return CType(Me(Me.tableClausulas.ClausulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Clausula' de la tabla 'Clausulas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClausulas.ClausulaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClausulaNull() As Boolean
            Return Me.IsNull(Me.tableClausulas.ClausulaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClausulaNull()
            Me(Me.tableClausulas.ClausulaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DatosGeneralesRow
        Inherits Global.System.Data.DataRow
        
        Private tableDatosGenerales As DatosGeneralesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDatosGenerales = CType(Me.Table,DatosGeneralesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Imagen() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.ImagenColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Imagen' de la tabla 'DatosGenerales' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.ImagenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImagenMarca() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.ImagenMarcaColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImagenMarca' de la tabla 'DatosGenerales' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.ImagenMarcaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nombre' de la tabla 'DatosGenerales' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.NombreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.DescripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Descripcion' de la tabla 'DatosGenerales' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.DescripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Precio() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.PrecioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Precio' de la tabla 'DatosGenerales' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.PrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.CondicionesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones' de la tabla 'DatosGenerales' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.CondicionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreArticulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.NombreArticuloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreArticulo' de la tabla 'DatosGenerales' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.NombreArticuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImprimirCaracteristicas() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.ImprimirCaracteristicasColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImprimirCaracteristicas' de la tabla 'DatosGenerales'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.ImprimirCaracteristicasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImprimirPrecio() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.ImprimirPrecioColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImprimirPrecio' de la tabla 'DatosGenerales' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.ImprimirPrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OpcionesIva() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.OpcionesIvaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'OpcionesIva' de la tabla 'DatosGenerales' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.OpcionesIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NArticulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatosGenerales.NArticuloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NArticulo' de la tabla 'DatosGenerales' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatosGenerales.NArticuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImagenNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.ImagenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImagenNull()
            Me(Me.tableDatosGenerales.ImagenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImagenMarcaNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.ImagenMarcaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImagenMarcaNull()
            Me(Me.tableDatosGenerales.ImagenMarcaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableDatosGenerales.NombreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreNull()
            Me(Me.tableDatosGenerales.NombreColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
