Option Strict Off
Option Explicit On

Partial Public Class DatosImp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReciboRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecibo.ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cliente' de la tabla 'Recibo' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecibo.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Direccion() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecibo.DireccionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Direccion' de la tabla 'Recibo' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecibo.DireccionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Poblacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecibo.PoblacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Poblacion' de la tabla 'Recibo' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecibo.PoblacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Provincia() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecibo.ProvinciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Provincia' de la tabla 'Recibo' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecibo.ProvinciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFactura() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecibo.NFacturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NFactura' de la tabla 'Recibo' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecibo.NFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteTexto() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecibo.ImporteTextoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImporteTexto' de la tabla 'Recibo' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecibo.ImporteTextoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Entidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecibo.EntidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Entidad' de la tabla 'Recibo' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecibo.EntidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cuenta1() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecibo.Cuenta1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cuenta1' de la tabla 'Recibo' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecibo.Cuenta1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cuenta2() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecibo.Cuenta2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cuenta2' de la tabla 'Recibo' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecibo.Cuenta2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecibo.NClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NCliente' de la tabla 'Recibo' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecibo.NClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLugarNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.LugarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLugarNull()
            Me(Me.tableRecibo.LugarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaLibNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.FechaLibColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaLibNull()
            Me(Me.tableRecibo.FechaLibColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.ImporteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNull()
            Me(Me.tableRecibo.ImporteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVencimientoNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.VencimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVencimientoNull()
            Me(Me.tableRecibo.VencimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClienteNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClienteNull()
            Me(Me.tableRecibo.ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDireccionNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.DireccionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDireccionNull()
            Me(Me.tableRecibo.DireccionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPoblacionNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.PoblacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPoblacionNull()
            Me(Me.tableRecibo.PoblacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProvinciaNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.ProvinciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProvinciaNull()
            Me(Me.tableRecibo.ProvinciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFacturaNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.NFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFacturaNull()
            Me(Me.tableRecibo.NFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteTextoNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.ImporteTextoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteTextoNull()
            Me(Me.tableRecibo.ImporteTextoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntidadNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.EntidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntidadNull()
            Me(Me.tableRecibo.EntidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCuenta1Null() As Boolean
            Return Me.IsNull(Me.tableRecibo.Cuenta1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCuenta1Null()
            Me(Me.tableRecibo.Cuenta1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCuenta2Null() As Boolean
            Return Me.IsNull(Me.tableRecibo.Cuenta2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCuenta2Null()
            Me(Me.tableRecibo.Cuenta2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNClienteNull() As Boolean
            Return Me.IsNull(Me.tableRecibo.NClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNClienteNull()
            Me(Me.tableRecibo.NClienteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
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
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ResumenHorasRow
        Inherits Global.System.Data.DataRow
        
        Private tableResumenHoras As ResumenHorasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResumenHoras = CType(Me.Table,ResumenHorasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Operario() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.OperarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Operario' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.OperarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.MesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.MesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lab() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.LabColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Lab' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.LabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLab() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.PLabColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PLab' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.PLabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.Ex1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex1' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.Ex1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PEx1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.PEx1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PEx1' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.PEx1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.Ex2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex2' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.Ex2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PEx2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.PEx2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PEx2' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.PEx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sab() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.SabColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Sab' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.SabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PSab() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.PSabColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PSab' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.PSabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fes() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.FesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Fes' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.FesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PFes() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.PFesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PFes' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.PFesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Noc() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.NocColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Noc' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.NocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PNoc() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.PNocColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PNoc' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.PNocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOperario() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumenHoras.NOperarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NOperario' de la tabla 'ResumenHoras' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenHoras.NOperarioColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
