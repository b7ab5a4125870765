Option Strict Off
Option Explicit On

Partial Public Class DatosImp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DesgloseHorasRow
        Inherits Global.System.Data.DataRow
        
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
        Public Function IsDesplazNull() As Boolean
            Return Me.IsNull(Me.tableDesgloseHoras.DesplazColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesplazNull()
            Me(Me.tableDesgloseHoras.DesplazColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResumenSuplementosRow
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cantidad' de la tabla 'ResumenSuplementos' es DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NOperario' de la tabla 'ResumenSuplementos' es DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotPNoctaN' de la tabla 'ResumenSuplementos' es DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotPNoctaI' de la tabla 'ResumenSuplementos' es DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotGuardia' de la tabla 'ResumenSuplementos' es DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotDesplaz' de la tabla 'ResumenSuplementos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenSuplementos.TotDesplazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCantidadNull() As Boolean
            Return Me.IsNull(Me.tableResumenSuplementos.CantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCantidadNull()
            Me(Me.tableResumenSuplementos.CantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tableResumenSuplementos.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoNull()
            Me(Me.tableResumenSuplementos.TipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrecioNull() As Boolean
            Return Me.IsNull(Me.tableResumenSuplementos.PrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrecioNull()
            Me(Me.tableResumenSuplementos.PrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNull() As Boolean
            Return Me.IsNull(Me.tableResumenSuplementos.ImporteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNull()
            Me(Me.tableResumenSuplementos.ImporteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNOperarioNull() As Boolean
            Return Me.IsNull(Me.tableResumenSuplementos.NOperarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNOperarioNull()
            Me(Me.tableResumenSuplementos.NOperarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotPNoctaNNull() As Boolean
            Return Me.IsNull(Me.tableResumenSuplementos.TotPNoctaNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotPNoctaNNull()
            Me(Me.tableResumenSuplementos.TotPNoctaNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotPNoctaINull() As Boolean
            Return Me.IsNull(Me.tableResumenSuplementos.TotPNoctaIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotPNoctaINull()
            Me(Me.tableResumenSuplementos.TotPNoctaIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotGuardiaNull() As Boolean
            Return Me.IsNull(Me.tableResumenSuplementos.TotGuardiaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotGuardiaNull()
            Me(Me.tableResumenSuplementos.TotGuardiaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotDesplazNull() As Boolean
            Return Me.IsNull(Me.tableResumenSuplementos.TotDesplazColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotDesplazNull()
            Me(Me.tableResumenSuplementos.TotDesplazColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ListadoFacturasClientesRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoFacturasClientes As ListadoFacturasClientesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoFacturasClientes = CType(Me.Table,ListadoFacturasClientesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFactura() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.NFacturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NFactura' de la tabla 'ListadoFacturasClientes' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.NFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.FechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Fecha' de la tabla 'ListadoFacturasClientes' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.NClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NCliente' de la tabla 'ListadoFacturasClientes' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.NClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cliente' de la tabla 'ListadoFacturasClientes' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BaseImp() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.BaseImpColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BaseImp' de la tabla 'ListadoFacturasClientes' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.BaseImpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoIVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.TipoIVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TipoIVA' de la tabla 'ListadoFacturasClientes' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.TipoIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImpIva() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.ImpIvaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImpIva' de la tabla 'ListadoFacturasClientes' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.ImpIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Total' de la tabla 'ListadoFacturasClientes' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.CondicionesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Condiciones' de la tabla 'ListadoFacturasClientes' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.CondicionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cobrado() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.CobradoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cobrado' de la tabla 'ListadoFacturasClientes' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.CobradoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pendiente() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.PendienteColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pendiente' de la tabla 'ListadoFacturasClientes' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.PendienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Retencion() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.RetencionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Retencion' de la tabla 'ListadoFacturasClientes' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.RetencionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FraProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.FraProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FraProveedor' de la tabla 'ListadoFacturasClientes' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.FraProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NAlbaran() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoFacturasClientes.NAlbaranColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NAlbaran' de la tabla 'ListadoFacturasClientes' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoFacturasClientes.NAlbaranColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFacturaNull() As Boolean
            Return Me.IsNull(Me.tableListadoFacturasClientes.NFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFacturaNull()
            Me(Me.tableListadoFacturasClientes.NFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaNull() As Boolean
            Return Me.IsNull(Me.tableListadoFacturasClientes.FechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaNull()
            Me(Me.tableListadoFacturasClientes.FechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNClienteNull() As Boolean
            Return Me.IsNull(Me.tableListadoFacturasClientes.NClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNClienteNull()
            Me(Me.tableListadoFacturasClientes.NClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClienteNull() As Boolean
            Return Me.IsNull(Me.tableListadoFacturasClientes.ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClienteNull()
            Me(Me.tableListadoFacturasClientes.ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaseImpNull() As Boolean
            Return Me.IsNull(Me.tableListadoFacturasClientes.BaseImpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseImpNull()
            Me(Me.tableListadoFacturasClientes.BaseImpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoIVANull() As Boolean
            Return Me.IsNull(Me.tableListadoFacturasClientes.TipoIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoIVANull()
            Me(Me.tableListadoFacturasClientes.TipoIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
