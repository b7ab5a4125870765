Option Strict Off
Option Explicit On

Partial Public Class DatosImp2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DesgloseHorasRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dieta() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.DietaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Dieta' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.DietaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desplaz() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.DesplazColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Desplaz' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.DesplazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PPNoctaN() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PPNoctaNColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PPNoctaN' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PPNoctaNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PPNoctaI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PPNoctaIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PPNoctaI' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PPNoctaIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PGuardia() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PGuardiaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PGuardia' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PGuardiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PDieta() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PDietaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PDieta' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PDietaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PDesplaz() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PDesplazColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PDesplaz' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PDesplazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalarioOperario() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.SalarioOperarioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SalarioOperario' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.SalarioOperarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plus() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PlusColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Plus' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PlusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ordenes() As String
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.OrdenesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ordenes' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.OrdenesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiaNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.DiaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiaNull()
            Me(Me.tableDesgloseHoras.DiaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLabNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.LabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLabNull()
            Me(Me.tableDesgloseHoras.LabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEx1Null() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.Ex1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEx1Null()
            Me(Me.tableDesgloseHoras.Ex1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEx2Null() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.Ex2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEx2Null()
            Me(Me.tableDesgloseHoras.Ex2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSabNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.SabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSabNull()
            Me(Me.tableDesgloseHoras.SabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFesNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.FesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFesNull()
            Me(Me.tableDesgloseHoras.FesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNocNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.NocColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNocNull()
            Me(Me.tableDesgloseHoras.NocColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperarioNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.OperarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperarioNull()
            Me(Me.tableDesgloseHoras.OperarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMesNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.MesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMesNull()
            Me(Me.tableDesgloseHoras.MesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLabNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PLabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLabNull()
            Me(Me.tableDesgloseHoras.PLabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPEx1Null() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PEx1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPEx1Null()
            Me(Me.tableDesgloseHoras.PEx1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPEx2Null() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PEx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPEx2Null()
            Me(Me.tableDesgloseHoras.PEx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPSabNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PSabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPSabNull()
            Me(Me.tableDesgloseHoras.PSabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPFesNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PFesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPFesNull()
            Me(Me.tableDesgloseHoras.PFesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNocNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PNocColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNocNull()
            Me(Me.tableDesgloseHoras.PNocColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNOperarioNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.NOperarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNOperarioNull()
            Me(Me.tableDesgloseHoras.NOperarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNoctaNNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PNoctaNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNoctaNNull()
            Me(Me.tableDesgloseHoras.PNoctaNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNoctaINull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PNoctaIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNoctaINull()
            Me(Me.tableDesgloseHoras.PNoctaIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGuardiaNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.GuardiaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGuardiaNull()
            Me(Me.tableDesgloseHoras.GuardiaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDietaNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.DietaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDietaNull()
            Me(Me.tableDesgloseHoras.DietaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesplazNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.DesplazColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesplazNull()
            Me(Me.tableDesgloseHoras.DesplazColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPPNoctaNNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PPNoctaNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPPNoctaNNull()
            Me(Me.tableDesgloseHoras.PPNoctaNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPPNoctaINull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PPNoctaIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPPNoctaINull()
            Me(Me.tableDesgloseHoras.PPNoctaIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPGuardiaNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PGuardiaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPGuardiaNull()
            Me(Me.tableDesgloseHoras.PGuardiaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPDietaNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PDietaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPDietaNull()
            Me(Me.tableDesgloseHoras.PDietaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPDesplazNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PDesplazColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPDesplazNull()
            Me(Me.tableDesgloseHoras.PDesplazColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalarioOperarioNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.SalarioOperarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalarioOperarioNull()
            Me(Me.tableDesgloseHoras.SalarioOperarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlusNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.PlusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlusNull()
            Me(Me.tableDesgloseHoras.PlusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrdenesNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.OrdenesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrdenesNull()
            Me(Me.tableDesgloseHoras.OrdenesColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ListadoReferenciasRow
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Referencia' de la tabla 'ListadoReferencias' es DBNu"& _ 
                            "ll.", e)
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RefAsociada' de la tabla 'ListadoReferencias' es DBN"& _ 
                            "ull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Articulo' de la tabla 'ListadoReferencias' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoReferencias.ArticuloColumn) = value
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
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ResumenSuplementosRow
        Inherits Global.System.Data.DataRow
        
        Private tableResumenSuplementos As ResumenSuplementosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResumenSuplementos = CType(Me.Table,ResumenSuplementosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cantidad() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenSuplementos.CantidadColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cantidad' de la tabla 'ResumenSuplementos' es DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.CantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumenSuplementos.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Tipo' de la tabla 'ResumenSuplementos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Precio() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenSuplementos.PrecioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Precio' de la tabla 'ResumenSuplementos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.PrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Importe() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenSuplementos.ImporteColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Importe' de la tabla 'ResumenSuplementos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOperario() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumenSuplementos.NOperarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NOperario' de la tabla 'ResumenSuplementos' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.NOperarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotPNoctaN() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenSuplementos.TotPNoctaNColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotPNoctaN' de la tabla 'ResumenSuplementos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.TotPNoctaNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotPNoctaI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenSuplementos.TotPNoctaIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotPNoctaI' de la tabla 'ResumenSuplementos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.TotPNoctaIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotGuardia() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenSuplementos.TotGuardiaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotGuardia' de la tabla 'ResumenSuplementos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.TotGuardiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotDesplaz() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenSuplementos.TotDesplazColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotDesplaz' de la tabla 'ResumenSuplementos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.TotDesplazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotDietas() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenSuplementos.TotDietasColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotDietas' de la tabla 'ResumenSuplementos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.TotDietasColumn) = value
            End Set
        End Property
    End Class
    
End Class
