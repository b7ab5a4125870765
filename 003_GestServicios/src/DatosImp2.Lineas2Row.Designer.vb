Option Strict Off
Option Explicit On

Partial Public Class DatosImp2
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Lineas2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea4() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea4' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea5() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea5' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea6() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea6' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea7() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea7' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea8() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea8' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea9() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea9' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea10() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea10' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea11() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea11' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea12() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea12' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea13() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea13' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea14() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea14' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea15() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea15' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea16() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea16' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea17() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea17' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea18() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea18' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea19() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea19' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea20() As String
            Get
                Try 
                    Return CType(Me(Me.tableLineas2.Linea20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea20' de la tabla 'Lineas2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLineas2.Linea20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea1Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea1Null()
            Me(Me.tableLineas2.Linea1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea2Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea2Null()
            Me(Me.tableLineas2.Linea2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea3Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea3Null()
            Me(Me.tableLineas2.Linea3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea4Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea4Null()
            Me(Me.tableLineas2.Linea4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea5Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea5Null()
            Me(Me.tableLineas2.Linea5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea6Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea6Null()
            Me(Me.tableLineas2.Linea6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea7Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea7Null()
            Me(Me.tableLineas2.Linea7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea8Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea8Null()
            Me(Me.tableLineas2.Linea8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea9Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea9Null()
            Me(Me.tableLineas2.Linea9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea10Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea10Null()
            Me(Me.tableLineas2.Linea10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea11Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea11Null()
            Me(Me.tableLineas2.Linea11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea12Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea12Null()
            Me(Me.tableLineas2.Linea12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea13Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea13Null()
            Me(Me.tableLineas2.Linea13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea14Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea14Null()
            Me(Me.tableLineas2.Linea14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea15Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea15Null()
            Me(Me.tableLineas2.Linea15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea16Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea16Null()
            Me(Me.tableLineas2.Linea16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea17Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea17Null()
            Me(Me.tableLineas2.Linea17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea18Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea18Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea18Null()
            Me(Me.tableLineas2.Linea18Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea19Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea19Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea19Null()
            Me(Me.tableLineas2.Linea19Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinea20Null() As Boolean
            Return Me.IsNull(Me.tableLineas2.Linea20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinea20Null()
            Me(Me.tableLineas2.Linea20Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DetallePedidoRow
        Inherits Global.System.Data.DataRow
        
        Private tableDetallePedido As DetallePedidoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDetallePedido = CType(Me.Table,DetallePedidoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pedida() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.PedidaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pedida' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.PedidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Recibida() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.RecibidaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Recibida' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.RecibidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Referencia' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.DescripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Descripcion' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.DescripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descuento() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.DescuentoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Descuento' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.DescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Precio() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.PrecioColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Precio' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.PrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Importe() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.ImporteColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Importe' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Linea() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.LineaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linea' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.LineaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Largo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.LargoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Largo' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.LargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ancho() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.AnchoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ancho' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.AnchoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Grueso() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.GruesoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Grueso' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.GruesoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M2M3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.M2M3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'M2M3' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.M2M3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Medida() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetallePedido.MedidaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Medida' de la tabla 'DetallePedido' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetallePedido.MedidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPedidaNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.PedidaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPedidaNull()
            Me(Me.tableDetallePedido.PedidaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecibidaNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.RecibidaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecibidaNull()
            Me(Me.tableDetallePedido.RecibidaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenciaNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.ReferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenciaNull()
            Me(Me.tableDetallePedido.ReferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescripcionNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.DescripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescripcionNull()
            Me(Me.tableDetallePedido.DescripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescuentoNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.DescuentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescuentoNull()
            Me(Me.tableDetallePedido.DescuentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrecioNull() As Boolean
            Return Me.IsNull(Me.tableDetallePedido.PrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrecioNull()
            Me(Me.tableDetallePedido.PrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
