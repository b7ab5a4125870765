Option Strict Off
Option Explicit On

Partial Public Class DataSetImp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListadoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Campo7() As String
            Get
                Try 
                    Return CType(Me(Me.tableListado.Campo7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo7' de la tabla 'Listado' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListado.Campo7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Campo8() As String
            Get
                Try 
                    Return CType(Me(Me.tableListado.Campo8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo8' de la tabla 'Listado' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListado.Campo8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Campo9() As String
            Get
                Try 
                    Return CType(Me(Me.tableListado.Campo9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo9' de la tabla 'Listado' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListado.Campo9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Column10() As String
            Get
                Try 
                    Return CType(Me(Me.tableListado.Column10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Column10' de la tabla 'Listado' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListado.Column10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Campo11() As String
            Get
                Try 
                    Return CType(Me(Me.tableListado.Campo11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo11' de la tabla 'Listado' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListado.Campo11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Campo12() As String
            Get
                Try 
                    Return CType(Me(Me.tableListado.Campo12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo12' de la tabla 'Listado' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListado.Campo12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Campo13() As String
            Get
                Try 
                    Return CType(Me(Me.tableListado.Campo13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo13' de la tabla 'Listado' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListado.Campo13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Campo14() As String
            Get
                Try 
                    Return CType(Me(Me.tableListado.Campo14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo14' de la tabla 'Listado' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListado.Campo14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Control() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListado.ControlColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Control' de la tabla 'Listado' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListado.ControlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo1Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo1Null()
            Me(Me.tableListado.Campo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo2Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo2Null()
            Me(Me.tableListado.Campo2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo3Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo3Null()
            Me(Me.tableListado.Campo3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo4Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo4Null()
            Me(Me.tableListado.Campo4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo5Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo5Null()
            Me(Me.tableListado.Campo5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo6Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo6Null()
            Me(Me.tableListado.Campo6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo7Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo7Null()
            Me(Me.tableListado.Campo7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo8Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo8Null()
            Me(Me.tableListado.Campo8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo9Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo9Null()
            Me(Me.tableListado.Campo9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColumn10Null() As Boolean
            Return Me.IsNull(Me.tableListado.Column10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColumn10Null()
            Me(Me.tableListado.Column10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo11Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo11Null()
            Me(Me.tableListado.Campo11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo12Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo12Null()
            Me(Me.tableListado.Campo12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo13Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo13Null()
            Me(Me.tableListado.Campo13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampo14Null() As Boolean
            Return Me.IsNull(Me.tableListado.Campo14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampo14Null()
            Me(Me.tableListado.Campo14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlNull() As Boolean
            Return Me.IsNull(Me.tableListado.ControlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlNull()
            Me(Me.tableListado.ControlColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CondicionesListadoRow
        Inherits Global.System.Data.DataRow
        
        Private tableCondicionesListado As CondicionesListadoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCondicionesListado = CType(Me.Table,CondicionesListadoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondicionesListado.Condiciones1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones1' de la tabla 'CondicionesListado' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCondicionesListado.Condiciones1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondicionesListado.Condiciones2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones2' de la tabla 'CondicionesListado' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCondicionesListado.Condiciones2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondicionesListado.Condiciones3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones3' de la tabla 'CondicionesListado' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCondicionesListado.Condiciones3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondicionesListado.Condiciones4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones4' de la tabla 'CondicionesListado' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCondicionesListado.Condiciones4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondicionesListado.Condiciones5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones5' de la tabla 'CondicionesListado' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCondicionesListado.Condiciones5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondicionesListado.Condiciones6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones6' de la tabla 'CondicionesListado' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCondicionesListado.Condiciones6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondicionesListado.Condiciones7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones7' de la tabla 'CondicionesListado' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCondicionesListado.Condiciones7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondicionesListado.Condiciones8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones8' de la tabla 'CondicionesListado' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCondicionesListado.Condiciones8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones1Null() As Boolean
            Return Me.IsNull(Me.tableCondicionesListado.Condiciones1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones1Null()
            Me(Me.tableCondicionesListado.Condiciones1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones2Null() As Boolean
            Return Me.IsNull(Me.tableCondicionesListado.Condiciones2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones2Null()
            Me(Me.tableCondicionesListado.Condiciones2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones3Null() As Boolean
            Return Me.IsNull(Me.tableCondicionesListado.Condiciones3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones3Null()
            Me(Me.tableCondicionesListado.Condiciones3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones4Null() As Boolean
            Return Me.IsNull(Me.tableCondicionesListado.Condiciones4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones4Null()
            Me(Me.tableCondicionesListado.Condiciones4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones5Null() As Boolean
            Return Me.IsNull(Me.tableCondicionesListado.Condiciones5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones5Null()
            Me(Me.tableCondicionesListado.Condiciones5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones6Null() As Boolean
            Return Me.IsNull(Me.tableCondicionesListado.Condiciones6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones6Null()
            Me(Me.tableCondicionesListado.Condiciones6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones7Null() As Boolean
            Return Me.IsNull(Me.tableCondicionesListado.Condiciones7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones7Null()
            Me(Me.tableCondicionesListado.Condiciones7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondiciones8Null() As Boolean
            Return Me.IsNull(Me.tableCondicionesListado.Condiciones8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondiciones8Null()
            Me(Me.tableCondicionesListado.Condiciones8Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RemesaRow
        Inherits Global.System.Data.DataRow
        
        Private tableRemesa As RemesaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRemesa = CType(Me.Table,RemesaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NRemesa() As String
            Get
                Try 
                    Return CType(Me(Me.tableRemesa.NRemesaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NRemesa' de la tabla 'Remesa' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRemesa.NRemesaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Entidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableRemesa.EntidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Entidad' de la tabla 'Remesa' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRemesa.EntidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableRemesa.ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cliente' de la tabla 'Remesa' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRemesa.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NVencimiento() As String
            Get
                Try 
                    Return CType(Me(Me.tableRemesa.NVencimientoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NVencimiento' de la tabla 'Remesa' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRemesa.NVencimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaVto() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRemesa.FechaVtoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FechaVto' de la tabla 'Remesa' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRemesa.FechaVtoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Importe() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRemesa.ImporteColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Importe' de la tabla 'Remesa' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRemesa.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CCC() As String
            Get
                Try 
                    Return CType(Me(Me.tableRemesa.CCCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CCC' de la tabla 'Remesa' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRemesa.CCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNRemesaNull() As Boolean
            Return Me.IsNull(Me.tableRemesa.NRemesaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNRemesaNull()
            Me(Me.tableRemesa.NRemesaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntidadNull() As Boolean
            Return Me.IsNull(Me.tableRemesa.EntidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntidadNull()
            Me(Me.tableRemesa.EntidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClienteNull() As Boolean
            Return Me.IsNull(Me.tableRemesa.ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClienteNull()
            Me(Me.tableRemesa.ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNVencimientoNull() As Boolean
            Return Me.IsNull(Me.tableRemesa.NVencimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNVencimientoNull()
            Me(Me.tableRemesa.NVencimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaVtoNull() As Boolean
            Return Me.IsNull(Me.tableRemesa.FechaVtoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaVtoNull()
            Me(Me.tableRemesa.FechaVtoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNull() As Boolean
            Return Me.IsNull(Me.tableRemesa.ImporteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNull()
            Me(Me.tableRemesa.ImporteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCCCNull() As Boolean
            Return Me.IsNull(Me.tableRemesa.CCCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCCCNull()
            Me(Me.tableRemesa.CCCColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ResumenMensualRow
        Inherits Global.System.Data.DataRow
        
        Private tableResumenMensual As ResumenMensualDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResumenMensual = CType(Me.Table,ResumenMensualDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumenMensual.MesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes' de la tabla 'ResumenMensual' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenMensual.MesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cantidad() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenMensual.CantidadColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cantidad' de la tabla 'ResumenMensual' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenMensual.CantidadColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
