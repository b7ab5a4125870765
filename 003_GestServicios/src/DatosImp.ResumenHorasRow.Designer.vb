Option Strict Off
Option Explicit On

Partial Public Class DatosImp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResumenHorasRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PNoctN() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.PNoctNColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PNoctN' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.PNoctNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PNoctI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.PNoctIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PNoctI' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.PNoctIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Guardias() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.GuardiasColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Guardias' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.GuardiasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desplaz() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.DesplazColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Desplaz' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.DesplazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImpPNoctN() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.ImpPNoctNColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImpPNoctN' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.ImpPNoctNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImpPNoctI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.ImpPNoctIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImpPNoctI' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.ImpPNoctIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImpGuardias() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.ImpGuardiasColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImpGuardias' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.ImpGuardiasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImpDesplaz() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.ImpDesplazColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImpDesplaz' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.ImpDesplazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperarioNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.OperarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperarioNull()
            Me(Me.tableResumenHoras.OperarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMesNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.MesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMesNull()
            Me(Me.tableResumenHoras.MesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLabNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.LabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLabNull()
            Me(Me.tableResumenHoras.LabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLabNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.PLabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLabNull()
            Me(Me.tableResumenHoras.PLabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEx1Null() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.Ex1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEx1Null()
            Me(Me.tableResumenHoras.Ex1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPEx1Null() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.PEx1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPEx1Null()
            Me(Me.tableResumenHoras.PEx1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEx2Null() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.Ex2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEx2Null()
            Me(Me.tableResumenHoras.Ex2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPEx2Null() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.PEx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPEx2Null()
            Me(Me.tableResumenHoras.PEx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSabNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.SabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSabNull()
            Me(Me.tableResumenHoras.SabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPSabNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.PSabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPSabNull()
            Me(Me.tableResumenHoras.PSabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFesNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.FesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFesNull()
            Me(Me.tableResumenHoras.FesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPFesNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.PFesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPFesNull()
            Me(Me.tableResumenHoras.PFesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNocNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.NocColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNocNull()
            Me(Me.tableResumenHoras.NocColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNocNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.PNocColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNocNull()
            Me(Me.tableResumenHoras.PNocColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNOperarioNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.NOperarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNOperarioNull()
            Me(Me.tableResumenHoras.NOperarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNoctNNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.PNoctNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNoctNNull()
            Me(Me.tableResumenHoras.PNoctNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNoctINull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.PNoctIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNoctINull()
            Me(Me.tableResumenHoras.PNoctIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGuardiasNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.GuardiasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGuardiasNull()
            Me(Me.tableResumenHoras.GuardiasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesplazNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.DesplazColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesplazNull()
            Me(Me.tableResumenHoras.DesplazColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImpPNoctNNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.ImpPNoctNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImpPNoctNNull()
            Me(Me.tableResumenHoras.ImpPNoctNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImpPNoctINull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.ImpPNoctIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImpPNoctINull()
            Me(Me.tableResumenHoras.ImpPNoctIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImpGuardiasNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.ImpGuardiasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImpGuardiasNull()
            Me(Me.tableResumenHoras.ImpGuardiasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImpDesplazNull() As Boolean
            Return Me.IsNull(Me.tableResumenHoras.ImpDesplazColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImpDesplazNull()
            Me(Me.tableResumenHoras.ImpDesplazColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DesgloseHorasRow
        Inherits Global.System.Data.DataRow
        
        Private tableDesgloseHoras As DesgloseHorasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDesgloseHoras = CType(Me.Table,DesgloseHorasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dia() As String
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.DiaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Dia' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.DiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lab() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.LabColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Lab' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.LabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.Ex1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex1' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.Ex1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.Ex2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex2' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.Ex2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sab() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.SabColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Sab' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.SabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fes() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.FesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Fes' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.FesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Noc() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.NocColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Noc' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.NocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Operario() As String
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.OperarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Operario' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.OperarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes() As String
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.MesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.MesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLab() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PLabColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PLab' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PLabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PEx1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PEx1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PEx1' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PEx1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PEx2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PEx2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PEx2' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PEx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PSab() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PSabColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PSab' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PSabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PFes() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PFesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PFes' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PFesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PNoc() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PNocColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PNoc' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PNocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOperario() As String
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.NOperarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NOperario' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.NOperarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PNoctaN() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PNoctaNColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PNoctaN' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PNoctaNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PNoctaI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.PNoctaIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PNoctaI' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.PNoctaIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Guardia() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDesgloseHoras.GuardiaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Guardia' de la tabla 'DesgloseHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDesgloseHoras.GuardiaColumn) = value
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
        
    End Class
    
End Class
