-- ActuBD.sql: brings a GestServicios database to the tables of this version. Safe to run again: each table
-- is created only where it is missing, and the sales subaccount that invoices need only where there is none.
-- GestServicios runs it statement by statement, split at the separator lines.
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'AdjuntosSeguimientoClientes')
CREATE TABLE AdjuntosSeguimientoClientes (
    IndiceSeguimiento int,
    NCliente int,
    Documento image,
    Indice int,
    Nombre nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'AdjuntosSeguimientoProveedores')
CREATE TABLE AdjuntosSeguimientoProveedores (
    IndiceSeguimiento int,
    NProveedor int,
    Documento image,
    Indice int,
    Nombre nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Albaranes')
CREATE TABLE Albaranes (
    NAlbaran nvarchar(50),
    Archivado bit,
    BaseImponible float,
    Cliente nvarchar(50),
    Fecha datetime,
    ImporteIVA float,
    ImprimirDto bit,
    ImprimirObservaciones bit,
    NCliente nvarchar(50),
    NFactura nvarchar(50),
    NManual nvarchar(50),
    NOrden nvarchar(50),
    NPedido nvarchar(50),
    Observaciones nvarchar(4000),
    OcultarImporte bit,
    PendienteImprimir bit,
    TipoIVA nvarchar(50),
    TipoOrden int,
    Total float,
    Validado bit,
    Valorado bit,
    ValoradoPVP int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'AlbaranesEntrada')
CREATE TABLE AlbaranesEntrada (
    NAlbaran nvarchar(50),
    AlbaranProveedor nvarchar(50),
    Archivado bit,
    Fecha datetime,
    NFactura nvarchar(50),
    NProveedor nvarchar(50),
    Observaciones nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'AlbaranesInternos')
CREATE TABLE AlbaranesInternos (
    NAlbaran nvarchar(50),
    Archivado bit,
    Fecha datetime,
    NOperario nvarchar(50),
    Observaciones nvarchar(4000),
    Valorado bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Almacenes')
CREATE TABLE Almacenes (
    NAlmacen nvarchar(50),
    Nombre nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Alturas')
CREATE TABLE Alturas (
    Altura int,
    Hilera int,
    NAlmacen nvarchar(50),
    NPasillo int,
    Activo bit,
    EAN nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Articulos')
CREATE TABLE Articulos (
    NArticulo int,
    AExtinguir bit,
    Beneficio float,
    Beneficio1 float,
    CalculoMargenPvp bit,
    Catalogo bit,
    CodArticulo nvarchar(50),
    CodBarras nvarchar(50),
    CodExterno nvarchar(50),
    CodigoBarras nvarchar(50),
    CodigoFam nvarchar(50),
    CodigoMarca nvarchar(50),
    CosteConIVA float,
    CosteSinIVA float,
    Descripcion nvarchar(4000),
    EnMercado bit,
    FijarMargen bit,
    FinOferta datetime,
    IDFamiliaExt int,
    IdGrupoExt int,
    IdMarcaExt int,
    IDSubfamiliaExt int,
    Impuestos int,
    InicioOferta datetime,
    Medida nvarchar(255),
    Modificado datetime,
    NCuenta nvarchar(50),
    NFamilia nvarchar(50),
    NGrupo nvarchar(50),
    NIVA nvarchar(50),
    NMarca nvarchar(50),
    NModelo nvarchar(50),
    Nombre nvarchar(255),
    NSubfamilia nvarchar(50),
    ObligarNumSerie bit,
    Oferta bit,
    PedirCantidad bit,
    PedirDescripcion bit,
    PedirPrecio bit,
    Precio float,
    PrecioActual float,
    PrecioTarifa float,
    PrecioVenta float,
    PVP float,
    PVP1 float,
    PVP2 float,
    PVP3 float,
    PVPOferta float,
    PvpRecomendado float,
    PvpRecomendadoAPvp bit,
    RecargoVenta int,
    RefAsociada nvarchar(50),
    Referencia nvarchar(50),
    RefFab nvarchar(255),
    Stock float,
    StockMinimo float,
    TipoActualizacion int,
    TipoIVACompra nvarchar(50),
    TipoIVAVenta nvarchar(50),
    Url_Ficha nvarchar(255),
    Url_Imagen nvarchar(255),
    Url_Imagen2 nvarchar(255),
    UsarEnvases nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ArticulosInternos')
CREATE TABLE ArticulosInternos (
    NArticulo nvarchar(50),
    AExtinguir bit,
    Descripcion nvarchar(4000),
    Nombre nvarchar(50),
    Precio float,
    Referencia nvarchar(50),
    Stock float,
    StockMinimo float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Avisos')
CREATE TABLE Avisos (
    NAviso nvarchar(50),
    Archivado bit,
    Cliente nvarchar(50),
    Descripcion nvarchar(4000),
    Estado nvarchar(255),
    FechaFin datetime,
    FechaInicio datetime,
    FechaRecepcion datetime,
    NCliente nvarchar(50),
    NOperario nvarchar(50),
    Observaciones nvarchar(4000),
    Validado bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'BloqueoActu')
CREATE TABLE BloqueoActu (
    Bloqueo bit,
    IP nvarchar(255),
    NomEquipo nvarchar(50),
    NOperario nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'CabTicket')
CREATE TABLE CabTicket (
    NTicket nvarchar(50),
    Cambio float,
    Cliente nvarchar(255),
    Cobrado float,
    CodCajon nvarchar(50),
    Contabilizado bit,
    Descuento float,
    Detallado bit,
    Entrega float,
    Estado nvarchar(255),
    Fecha_Hora datetime,
    FechaCobro datetime,
    NTicketOriginal nvarchar(50),
    Pago int,
    Pendiente float,
    puntos float,
    Tarjeta nvarchar(255),
    Total float,
    TotalDescuento float,
    TotalSinDescuento float,
    Vendedor nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'CabTicketAparc')
CREATE TABLE CabTicketAparc (
    NTicket nvarchar(50),
    Cambio float,
    Cliente nvarchar(255),
    Detallado int,
    Entrega float,
    Fecha_Hora datetime,
    Pago int,
    Tarjeta int,
    Total float,
    Vendedor nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'CalculoMargenes')
CREATE TABLE CalculoMargenes (
    PVP bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ClausulasPredefinidas')
CREATE TABLE ClausulasPredefinidas (
    Clausula nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ClausulasPresupuesto')
CREATE TABLE ClausulasPresupuesto (
    Indice int,
    NPresupuesto nvarchar(50),
    Clausula nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Clientes')
CREATE TABLE Clientes (
    NCliente nvarchar(50),
    AlbaranValorado bit,
    Baja bit,
    CodContable nvarchar(50),
    CodContableDev nvarchar(50),
    ControlarRiesgo bit,
    CPago nvarchar(50),
    CPostal nvarchar(50),
    CuentaNormaBancaria nvarchar(50),
    DiaPago1 float,
    DiaPago2 float,
    DiaPago3 float,
    Direccion nvarchar(255),
    DtoProntoPago float,
    EMail nvarchar(255),
    Fax nvarchar(50),
    FechaAlta datetime,
    FechaBaja datetime,
    FechaUltimosPuntos datetime,
    FPago int,
    MesNoPago int,
    MostrarObservacionesAlb bit,
    MostrarObservacionesFact bit,
    NIF nvarchar(50),
    NIVA nvarchar(50),
    Nombre nvarchar(50),
    NomComercial nvarchar(255),
    NRetencion nvarchar(50),
    Observaciones nvarchar(4000),
    ObservacionesAlb nvarchar(4000),
    ObservacionesFact nvarchar(4000),
    OcultarImporteAlb bit,
    Pais nvarchar(255),
    Poblacion nvarchar(50),
    Provincia nvarchar(255),
    puntos float,
    PVP bit,
    RiesgoMaximo float,
    Telefono nvarchar(50),
    Telefono2 nvarchar(50),
    Web nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'CodigosBarras')
CREATE TABLE CodigosBarras (
    CodigoBarras nvarchar(50),
    NArticulo int,
    CodArticulo nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ConceptosMantenimientos')
CREATE TABLE ConceptosMantenimientos (
    NCliente nvarchar(50),
    NConcepto int,
    Cantidad float,
    Concepto nvarchar(255),
    NMantenimiento nvarchar(50),
    Precio float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ConfigContabilidad')
CREATE TABLE ConfigContabilidad (
    autoArchivado bit,
    IdEmpresaA3 nvarchar(50),
    TipoContabVentas int,
    TipoTraspaso int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ConfiguracionGeneral')
CREATE TABLE ConfiguracionGeneral (
    NumsSerieEnConcepto bit,
    NumsSerieEnConceptoAlbaran bit,
    NumsSerieEnConceptoAlbaranEntrada bit,
    NumsSerieEnConceptoFacturaEntrada bit,
    NumsSerieEnConceptoTicket bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ConfiguracionHoras')
CREATE TABLE ConfiguracionHoras (
    HorasAlbaranes bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ConfiguracionIva')
CREATE TABLE ConfiguracionIva (
    GastoXLinea bit,
    IvaXLineaCompras bit,
    IvaXLineaVentas bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ConfiguracionReparaciones')
CREATE TABLE ConfiguracionReparaciones (
    Clausulas nvarchar(4000),
    SerieAlbaranes nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ConfiguracionTPV')
CREATE TABLE ConfiguracionTPV (
    ActualizarPrecios bit,
    ActuTermFichero bit,
    Beneficio float,
    BeneficioDef bit,
    BloqTPVFichador float,
    FacPro1Iva bit,
    FicharCambio bit,
    FicharJornada bit,
    IAE bit,
    imagen image,
    IntroRefFabEntradas bit,
    NombreArtFac bit,
    UniDescArt bit,
    UniNomArt bit,
    UniRefFab bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ConfPuntosPorCantidad')
CREATE TABLE ConfPuntosPorCantidad (
    Caducidad bit,
    cantidad float,
    DescontarCantidad float,
    DescontarPorcentaje float,
    MaximoCantidad float,
    MaximoPorcentaje float,
    MesesCaducidad float,
    minticket float,
    puntos float,
    puntosCantidad float,
    puntosPorcentaje float,
    UsarPorPorcentaje bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ContactosCliente')
CREATE TABLE ContactosCliente (
    NCliente nvarchar(50),
    NContacto nvarchar(50),
    Cargo nvarchar(255),
    EMail nvarchar(255),
    Fax nvarchar(50),
    Nombre nvarchar(255),
    PorDefecto bit,
    Telefono nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ContactosProveedor')
CREATE TABLE ContactosProveedor (
    NContacto nvarchar(50),
    NProveedor nvarchar(50),
    Cargo nvarchar(50),
    EMail nvarchar(50),
    Fax nvarchar(50),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000),
    PorDefecto bit,
    Telefono nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'CuentasBancarias')
CREATE TABLE CuentasBancarias (
    NCliente nvarchar(50),
    NCuenta nvarchar(50),
    Cuenta nvarchar(50),
    DC nvarchar(50),
    Entidad nvarchar(50),
    IBAN nvarchar(50),
    Nombre nvarchar(255),
    Oficina nvarchar(50),
    PorDefecto bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'CuentasCorreo')
CREATE TABLE CuentasCorreo (
    Indice int,
    NOperario nvarchar(50),
    Nombre nvarchar(255),
    Password nvarchar(255),
    Predefinido nvarchar(255),
    Servidor nvarchar(255),
    Usuario nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DatosEmpresa')
CREATE TABLE DatosEmpresa (
    Cif nvarchar(50),
    Clave nvarchar(255),
    cPostal nvarchar(50),
    Direccion nvarchar(255),
    eMail nvarchar(255),
    EnvioCopia bit,
    Folio nvarchar(255),
    Hoja nvarchar(255),
    Libro nvarchar(255),
    Linea1 nvarchar(255),
    Linea2 nvarchar(255),
    Linea3 nvarchar(255),
    Linea4 nvarchar(255),
    Linea5 nvarchar(255),
    Logo image,
    Nombre nvarchar(255),
    PieFactura nvarchar(4000),
    poblacion nvarchar(255),
    Provincia nvarchar(255),
    RazonSocial nvarchar(255),
    RegistroMercantil nvarchar(255),
    Seccion nvarchar(255),
    ServCorreo nvarchar(255),
    texto nvarchar(4000),
    Tomo nvarchar(255),
    Usuario nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DescuentosArticulos')
CREATE TABLE DescuentosArticulos (
    NArticulo int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DescuentosClientes')
CREATE TABLE DescuentosClientes (
    Codigo nvarchar(50),
    NCliente nvarchar(50),
    Aumento float,
    Descuento float,
    Neto float,
    PVP int,
    Tipo int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DescuentosClientesManoObra')
CREATE TABLE DescuentosClientesManoObra (
    Codigo nvarchar(50),
    NCliente nvarchar(50),
    Aumento float,
    Descuento float,
    Neto float,
    PVP int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleAlbaran')
CREATE TABLE DetalleAlbaran (
    NAlbaran nvarchar(50),
    NConcepto int,
    Abono float,
    Cantidad float,
    Concepto nvarchar(255),
    Dto float,
    DtoNeto float,
    Facturar bit,
    Importe float,
    ImporteNeto float,
    NArticulo nvarchar(50),
    Neto float,
    NPedido nvarchar(50),
    Precio float,
    Referencia nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleAlbaran2')
CREATE TABLE DetalleAlbaran2 (
    NAlbaran nvarchar(50),
    NConcepto int,
    Cantidad float,
    Cuadrante bit,
    Dto float,
    DtoNeto float,
    Facturar bit,
    Importe float,
    ImporteNeto float,
    Neto float,
    NPedido nvarchar(50),
    Operario nvarchar(255),
    Precio float,
    Referencia nvarchar(255),
    TipoHora int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleAlbaranEntrada')
CREATE TABLE DetalleAlbaranEntrada (
    Linea int,
    NAlbaran nvarchar(50),
    Cantidad float,
    Concepto nvarchar(255),
    Dto float,
    Importe float,
    NArticulo nvarchar(50),
    NPedido nvarchar(50),
    Precio float,
    Referencia nvarchar(255),
    RefProveedor nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleAlbaranInterno')
CREATE TABLE DetalleAlbaranInterno (
    Linea int,
    NAlbaran nvarchar(50),
    Abono float,
    Cantidad float,
    Concepto nvarchar(255),
    Importe float,
    IncluirResumen bit,
    NArticulo nvarchar(50),
    Precio float,
    Referencia nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleAlbaranSuplementos')
CREATE TABLE DetalleAlbaranSuplementos (
    Indice int,
    NAlbaran nvarchar(50),
    Cantidad float,
    NOperario nvarchar(50),
    Precio float,
    Tipo int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleBajasOperario')
CREATE TABLE DetalleBajasOperario (
    NOperario nvarchar(50),
    Desde datetime,
    Hasta datetime,
    Horas float,
    NAusencia nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleFactura')
CREATE TABLE DetalleFactura (
    NConcepto int,
    NFactura nvarchar(50),
    Cantidad float,
    Concepto nvarchar(255),
    Dto float,
    DtoNeto float,
    Importe float,
    ImporteNeto float,
    NArticulo nvarchar(50),
    NCuenta nvarchar(50),
    Neto float,
    Precio float,
    Referencia nvarchar(255),
    Ticket nvarchar(255),
    Tipo nvarchar(50),
    TipoIva nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleFacturaProveedor')
CREATE TABLE DetalleFacturaProveedor (
    NConcepto int,
    NFactura nvarchar(50),
    Cantidad float,
    Concepto nvarchar(255),
    Dto float,
    DtoTot bit,
    Importe float,
    ModificarPVP bit,
    NArticulo nvarchar(50),
    NGasto nvarchar(50),
    Precio float,
    PVP float,
    Referencia nvarchar(255),
    TipoIva nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleFestivosOperario')
CREATE TABLE DetalleFestivosOperario (
    NOperario nvarchar(50),
    Desde datetime,
    Hasta datetime,
    Horas float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleGrupoDescuento')
CREATE TABLE DetalleGrupoDescuento (
    Codigo nvarchar(50),
    NGrupo nvarchar(50),
    Aumento float,
    Descuento float,
    Neto float,
    PVP float,
    Tipo int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleGrupoDescuentoManoObra')
CREATE TABLE DetalleGrupoDescuentoManoObra (
    Codigo nvarchar(50),
    NGrupo nvarchar(50),
    Aumento float,
    Descuento float,
    Neto float,
    PVP float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleLogActualizaciones')
CREATE TABLE DetalleLogActualizaciones (
    Codigo nvarchar(50),
    CodigoBarras nvarchar(50),
    ElementoMod int,
    Id int,
    IdLog int,
    TipoMod int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetallePartidaPresupuesto')
CREATE TABLE DetallePartidaPresupuesto (
    NConcepto int,
    NPresupuesto nvarchar(50),
    Abono float,
    Cantidad float,
    Concepto nvarchar(255),
    Descripcion nvarchar(4000),
    Dto float,
    Importe float,
    ImporteNeto float,
    NArticulo nvarchar(50),
    Neto float,
    NPartida nvarchar(50),
    Precio float,
    Referencia nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetallePartidaPresupuesto2')
CREATE TABLE DetallePartidaPresupuesto2 (
    NConcepto int,
    NPresupuesto nvarchar(50),
    Cantidad float,
    Importe float,
    ImporteNeto float,
    Neto float,
    NPartida nvarchar(50),
    Operario nvarchar(255),
    Precio float,
    Referencia nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetallePedido')
CREATE TABLE DetallePedido (
    NArticulo nvarchar(50),
    NPedido nvarchar(50),
    Abono int,
    Cantidad float,
    CantidadServida float,
    Concepto nvarchar(255),
    Dto float,
    DtoNeto float,
    Facturar bit,
    Importe float,
    ImporteNeto float,
    NConcepto int,
    Neto float,
    Precio float,
    Referencia nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetallePedidoEntrada')
CREATE TABLE DetallePedidoEntrada (
    NArticulo nvarchar(50),
    NPedido nvarchar(50),
    Cantidad float,
    Concepto nvarchar(255),
    Descuento float,
    Importe float,
    NConcepto int,
    Precio float,
    Recibido float,
    Referencia nvarchar(255),
    RefProveedor nvarchar(255),
    Servido bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetallePresupuesto')
CREATE TABLE DetallePresupuesto (
    NConcepto int,
    NPresupuesto nvarchar(50),
    Abono float,
    Cantidad float,
    Concepto nvarchar(255),
    Descripcion nvarchar(4000),
    Dto float,
    Importe float,
    ImporteNeto float,
    NArticulo nvarchar(50),
    Neto float,
    Precio float,
    Referencia nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetallePresupuesto2')
CREATE TABLE DetallePresupuesto2 (
    NConcepto int,
    NPresupuesto nvarchar(50),
    Cantidad float,
    Importe float,
    ImporteNeto float,
    Neto float,
    Operario nvarchar(255),
    Precio float,
    Referencia nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleReparacion')
CREATE TABLE DetalleReparacion (
    NConcepto int,
    NReparacion nvarchar(50),
    Cantidad float,
    Concepto nvarchar(255),
    Dto float,
    Facturar bit,
    Importe float,
    NArticulo nvarchar(50),
    Precio float,
    Referencia nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DetalleReparacion2')
CREATE TABLE DetalleReparacion2 (
    NConcepto int,
    NReparacion nvarchar(50),
    Cantidad float,
    Dto float,
    Facturar bit,
    Importe float,
    Operario nvarchar(255),
    Precio float,
    Referencia nvarchar(255),
    TipoHora int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DevolucionesVencimientos')
CREATE TABLE DevolucionesVencimientos (
    NFactura nvarchar(50),
    Numero int,
    Contabilizado bit,
    FechaCobro datetime,
    FechaDevolucion datetime,
    Gasto float,
    NVto nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DireccionesEntregaCliente')
CREATE TABLE DireccionesEntregaCliente (
    NCliente nvarchar(50),
    NDireccion nvarchar(50),
    CPostal nvarchar(50),
    Direccion nvarchar(255),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000),
    Pais nvarchar(255),
    Poblacion nvarchar(255),
    Provincia nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'DocumentosPresupuesto')
CREATE TABLE DocumentosPresupuesto (
    Indice int,
    NPresupuesto nvarchar(50),
    Concepto nvarchar(255),
    Documento image,
    Nombre nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Empresas')
CREATE TABLE Empresas (
    NEmpresa nvarchar(50),
    Cif nvarchar(50),
    Empresa nvarchar(255),
    Ruta nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Entidades')
CREATE TABLE Entidades (
    Codigo nvarchar(50),
    CIF nvarchar(50),
    CodPlaza nvarchar(50),
    Cuenta nvarchar(50),
    DC nvarchar(50),
    Entidad nvarchar(50),
    Nombre nvarchar(255),
    Oficina nvarchar(50),
    Sufijo nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ExcepcionesCliente')
CREATE TABLE ExcepcionesCliente (
    NCliente nvarchar(50),
    NConcepto int,
    Cantidad float,
    Concepto nvarchar(255),
    NArticulo nvarchar(50),
    Neto float,
    PVP float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Facturas')
CREATE TABLE Facturas (
    NFactura nvarchar(50),
    Archivado bit,
    BaseImponible float,
    Cobrada nvarchar(255),
    Codigo nvarchar(50),
    Contabilizada bit,
    Contabilizado bit,
    CPago nvarchar(50),
    Descuento bit,
    Descuento2 float,
    DtoPPago float,
    DtoTotal float,
    Fecha datetime,
    FPago int,
    HorasIncluidas float,
    Importe float,
    ImporteIVA float,
    ImporteRetencion float,
    ImprimirObservaciones bit,
    ImprimirTasas bit,
    IvaXLinea bit,
    NAlbaran nvarchar(50),
    NCliente nvarchar(50),
    NComercial nvarchar(50),
    NCuenta nvarchar(50),
    NMantenimiento nvarchar(50),
    NOrden nvarchar(50),
    NRetencion nvarchar(50),
    Observaciones nvarchar(4000),
    PorcDto float,
    PorcentajeComercial float,
    TipoIVA nvarchar(50),
    Total float,
    Valor float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'FacturasGastos')
CREATE TABLE FacturasGastos (
    Codigo nvarchar(50),
    Contabilizada bit,
    NFactura nvarchar(50),
    NProveedor nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'FacturasProveedor')
CREATE TABLE FacturasProveedor (
    NFactura nvarchar(50),
    Archivado bit,
    BaseImponible float,
    Cobrada nvarchar(255),
    Contabilizada bit,
    CPago nvarchar(50),
    Descuento float,
    FacturaProveedor nvarchar(50),
    Fecha datetime,
    FechaFactura datetime,
    FPago int,
    Gastos float,
    GastoXLinea bit,
    Importe float,
    ImporteIVA float,
    ImporteRetencion float,
    IvaXLinea bit,
    NCuenta nvarchar(50),
    NOrden nvarchar(50),
    NProveedor nvarchar(50),
    NRetencion nvarchar(50),
    NumCont nvarchar(50),
    Observaciones nvarchar(4000),
    Tipo int,
    Total float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Familias')
CREATE TABLE Familias (
    NFamilia nvarchar(50),
    AplicarMargen bit,
    CodExterno int,
    Codigo nvarchar(50),
    Familia nvarchar(255),
    ManoObra int,
    Margen float,
    Nombre nvarchar(255),
    ObligarNumSerie bit,
    Observaciones nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'FechasImportaciones')
CREATE TABLE FechasImportaciones (
    FechaDiario datetime,
    FechaTotal datetime
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'FicherosPrecios')
CREATE TABLE FicherosPrecios (
    ColPrecio nvarchar(255),
    ColReferencia nvarchar(255),
    ColStock nvarchar(255),
    Hoja nvarchar(255),
    Proveedor nvarchar(255),
    Ruta nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'FormasPago')
CREATE TABLE FormasPago (
    CPago nvarchar(50),
    Clase int,
    Descripcion nvarchar(4000),
    Dias nvarchar(255),
    Tipo int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Grupos')
CREATE TABLE Grupos (
    NFamilia nvarchar(50),
    NGrupo nvarchar(50),
    NSubfamilia nvarchar(50),
    AplicarMargen bit,
    CodExterno int,
    Margen float,
    Nombre nvarchar(255),
    ObligarNumSerie bit,
    Observaciones nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'GruposDescuentos')
CREATE TABLE GruposDescuentos (
    NGrupo nvarchar(50),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'GruposDescuentosManoObra')
CREATE TABLE GruposDescuentosManoObra (
    NGrupo nvarchar(50),
    Nombre nvarchar(50),
    Observaciones nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'GruposMenu')
CREATE TABLE GruposMenu (
    IDGrupo int,
    IDImagen int,
    Orden int,
    Texto nvarchar(100)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'GruposOperarios')
CREATE TABLE GruposOperarios (
    Codigo nvarchar(50),
    Dieta float,
    Dom1 bit,
    domprecio1 float,
    Guardia float,
    Km float,
    Lab1 bit,
    Lab2 bit,
    Lab3 bit,
    LabDe1 float,
    LabDe2 float,
    labde3 float,
    labhasta1 float,
    labhasta2 float,
    labhasta3 float,
    labprecio1 float,
    labprecio2 float,
    labprecio3 float,
    Nocturnidad float,
    Nombre nvarchar(255),
    Observaciones nvarchar(4000),
    Pernocta float,
    PernoctaInter float,
    Sab1 bit,
    sabde1 float,
    sabhasta1 float,
    sabprecio1 float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'GruposPermisos')
CREATE TABLE GruposPermisos (
    NGrupoPermisos nvarchar(50),
    Nombre nvarchar(255),
    Permisos nvarchar(4000),
    Subpermisos nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Hileras')
CREATE TABLE Hileras (
    Hilera int,
    NAlmacen nvarchar(50),
    NPasillo int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'HorasOperarios')
CREATE TABLE HorasOperarios (
    Fecha datetime,
    NAlbaran nvarchar(50),
    Cantidad float,
    Neto float,
    NOperario nvarchar(50),
    NOrden nvarchar(50),
    Precio float,
    TipoHora int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'HorasXMes')
CREATE TABLE HorasXMes (
    NOperario nvarchar(50),
    Horas float,
    Mes int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ImagenesArt')
CREATE TABLE ImagenesArt (
    CodArticulo nvarchar(50),
    Imagen image
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'InicializacionBBDD')
CREATE TABLE InicializacionBBDD (
    Inicializado bit,
    VersionProducto nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'IvaFactura')
CREATE TABLE IvaFactura (
    NFactura nvarchar(50),
    TipoIva nvarchar(50),
    BaseImponible float,
    CuotaIva float,
    CuotaRecargo float,
    Total float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'IvaFacturaProveedor')
CREATE TABLE IvaFacturaProveedor (
    NFactura nvarchar(50),
    TipoIva nvarchar(50),
    BaseImponible float,
    CuotaIva float,
    CuotaRecargo float,
    Total float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'LogActualizaciones')
CREATE TABLE LogActualizaciones (
    Id int,
    Fecha datetime,
    Mensaje nvarchar(255),
    Ok bit,
    Tipo int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'LogContabilizaciones')
CREATE TABLE LogContabilizaciones (
    Facturas nvarchar(255),
    FechaHora datetime,
    FicheroContab nvarchar(255),
    FicheroCuentas nvarchar(255),
    NOperario nvarchar(50),
    Tipo int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'lstTerminales')
CREATE TABLE lstTerminales (
    Descripcion nvarchar(4000),
    NTerminal nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'MantenimientosClientes')
CREATE TABLE MantenimientosClientes (
    NCliente nvarchar(50),
    NMantenimiento nvarchar(50),
    Activo bit,
    Avisar bit,
    Compensables bit,
    CuotaFija bit,
    DiasAviso int,
    Facturacion int,
    FechaFin datetime,
    FechaInicioMantenimiento datetime,
    FechaUltimaFact datetime,
    Frecuencia int,
    FrecuenciaAviso int,
    Horas float,
    HorasAcumuladas float,
    Nombre nvarchar(255),
    PrecioHora float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Marcas')
CREATE TABLE Marcas (
    NMarca nvarchar(50),
    CodExterno int,
    Codigo nvarchar(50),
    Marca nvarchar(255),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'MensualidadesOperarios')
CREATE TABLE MensualidadesOperarios (
    Año int,
    Mes int,
    NOperario nvarchar(50),
    Mensualidad float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Menu')
CREATE TABLE Menu (
    ID int,
    Dialogo bit,
    Formulario nvarchar(100),
    IDGrupo int,
    IDPadre int,
    Orden int,
    ParametroFormulario nvarchar(100),
    Texto nvarchar(100)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ModelosEtiquetas')
CREATE TABLE ModelosEtiquetas (
    NModelo nvarchar(50),
    Nombre nvarchar(255),
    Ruta nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Movimientos')
CREATE TABLE Movimientos (
    Fila int IDENTITY(1,1) PRIMARY KEY,
    Caja nvarchar(255),
    Cobrado float,
    CodCajon nvarchar(50),
    CodTerminal nvarchar(50),
    CodVendedor nvarchar(50),
    Concepto nvarchar(255),
    Contabilizado bit,
    Estado nvarchar(255),
    Fecha datetime,
    Operacion int,
    Pago int,
    Pendiente float,
    Saldo float,
    tarjeta nvarchar(255),
    Ticket nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'NumerosSerie')
CREATE TABLE NumerosSerie (
    NArticulo nvarchar(50),
    NumSerie nvarchar(50),
    Comentario nvarchar(4000),
    MesesGarantia int,
    NAlbaranEntrada nvarchar(50),
    NAlbaranSalida nvarchar(50),
    NFacturaEntrada nvarchar(50),
    NFacturaSalida nvarchar(50),
    NTicket nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Operarios')
CREATE TABLE Operarios (
    NOperario nvarchar(50),
    Baja bit,
    Beneficio float,
    Beneficio1 float,
    Comercial bit,
    CPostal nvarchar(50),
    Direccion nvarchar(255),
    EMail nvarchar(50),
    FechaAlta datetime,
    FechaBaja datetime,
    ImprimirCuadrante bit,
    NGrupo nvarchar(50),
    NGrupoPermisos nvarchar(50),
    NIF nvarchar(50),
    Nombre nvarchar(255),
    NombreVenta nvarchar(255),
    NUsuario nvarchar(50),
    Observaciones nvarchar(4000),
    Pais nvarchar(50),
    PlusMensual float,
    Poblacion nvarchar(50),
    PorcentajeComercial float,
    PrecioNeto float,
    Provincia nvarchar(50),
    PVPVenta float,
    SerieAlbaran nvarchar(255),
    Telefono nvarchar(50),
    Telefono2 nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Ordenes')
CREATE TABLE Ordenes (
    NOrden nvarchar(255),
    Archivado bit,
    Asunto nvarchar(255),
    Cliente nvarchar(255),
    Descripcion nvarchar(4000),
    FechaEmision datetime,
    FechaFin datetime,
    FechaInicio datetime,
    Fin bit,
    NCliente nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'OrdenesMantenimiento')
CREATE TABLE OrdenesMantenimiento (
    NCliente nvarchar(50),
    IncluirAlbaranes bit,
    NMantenimiento nvarchar(50),
    NOrden nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Paises')
CREATE TABLE Paises (
    Codigo nvarchar(50),
    Nombre nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'PartidasPresupuesto')
CREATE TABLE PartidasPresupuesto (
    NPartida nvarchar(50),
    NPresupuesto nvarchar(50),
    Descripcion nvarchar(4000),
    NOrden nvarchar(50),
    Observaciones nvarchar(4000),
    Titulo nvarchar(255),
    Total float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Pasillos')
CREATE TABLE Pasillos (
    NPasillo int,
    NAlmacen nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Pedidos')
CREATE TABLE Pedidos (
    NPedido nvarchar(50),
    Archivado bit,
    BaseImponible float,
    Cliente nvarchar(50),
    Estado nvarchar(255),
    Fecha datetime,
    ImporteIVA float,
    ImprimirObservaciones bit,
    NCliente nvarchar(50),
    NOrden nvarchar(50),
    NPedidoCliente nvarchar(50),
    Observaciones nvarchar(4000),
    OcultarImporte bit,
    TipoIVA nvarchar(50),
    Total float,
    Validado bit,
    Valorado bit,
    ValoradoPVP int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'PedidosEntrada')
CREATE TABLE PedidosEntrada (
    NPedido nvarchar(50),
    Archivado bit,
    Atencion nvarchar(255),
    EMail nvarchar(50),
    Estado int,
    Fax nvarchar(50),
    Fecha datetime,
    FechaServicio datetime,
    NProveedor nvarchar(50),
    Observaciones nvarchar(4000),
    TipoEnvio int,
    Valorado bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'PermisosAplicacion')
CREATE TABLE PermisosAplicacion (
    Id int,
    Nombre nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'PermisosMenu')
CREATE TABLE PermisosMenu (
    IDMenu int,
    Permiso int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Poblaciones')
CREATE TABLE Poblaciones (
    Codigo nvarchar(50),
    CPostal nvarchar(50),
    Nombre nvarchar(255),
    NPais nvarchar(50),
    NProvincia nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Presupuestos')
CREATE TABLE Presupuestos (
    NPresupuesto nvarchar(50),
    Archivado bit,
    BaseImponible float,
    Cliente nvarchar(50),
    Descripcion nvarchar(4000),
    Estado nvarchar(255),
    Fecha datetime,
    FechaRespuesta datetime,
    FormaPago nvarchar(255),
    ImporteIVA float,
    ImprimirAlbaranesValorados bit,
    ImprimirObservaciones bit,
    IvaIncluido bit,
    NCliente nvarchar(50),
    NOrden nvarchar(50),
    Observaciones nvarchar(4000),
    TipoEnvio int,
    TipoIVA nvarchar(50),
    Titulo nvarchar(50),
    Total float,
    Valorado bit,
    ValoradoPVP bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Proveedores')
CREATE TABLE Proveedores (
    NProveedor nvarchar(50),
    Baja bit,
    CIF nvarchar(50),
    CodContable nvarchar(50),
    CPago nvarchar(50),
    CPostal nvarchar(50),
    CuentaBancaria nvarchar(50),
    DiaPago1 float,
    DiaPago2 float,
    DiaPago3 float,
    Direccion nvarchar(50),
    EMail nvarchar(50),
    Fax nvarchar(50),
    FechaAlta datetime,
    FechaBaja datetime,
    FPago int,
    MesNoPago int,
    MostrarObservacionesAlb bit,
    MostrarObservacionesFact bit,
    NGasto nvarchar(50),
    NIVA nvarchar(50),
    Nombre nvarchar(50),
    Observaciones nvarchar(4000),
    ObservacionesAlb nvarchar(4000),
    ObservacionesFact nvarchar(4000),
    Pais nvarchar(50),
    Poblacion nvarchar(50),
    Provincia nvarchar(50),
    Telefono nvarchar(50),
    Telefono2 nvarchar(50),
    Tipo int,
    Web nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Provincias')
CREATE TABLE Provincias (
    Codigo nvarchar(50),
    Nombre nvarchar(255),
    NPais nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'PubliVisor')
CREATE TABLE PubliVisor (
    Indice nvarchar(255),
    Linea1 nvarchar(255),
    Linea2 nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'PuertoImpresora')
CREATE TABLE PuertoImpresora (
    Puerto nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ReferenciasProveedores')
CREATE TABLE ReferenciasProveedores (
    NArticulo int,
    NProveedor nvarchar(50),
    Referencia nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'RegistroVersiones')
CREATE TABLE RegistroVersiones (
    Descripcion nvarchar(4000),
    Fecha datetime,
    Version nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Reparaciones')
CREATE TABLE Reparaciones (
    NReparacion nvarchar(50),
    Archivado bit,
    BaseImponible float,
    Cliente nvarchar(50),
    Confirmado bit,
    ContactoST nvarchar(255),
    Descripcion nvarchar(4000),
    descripcionST nvarchar(255),
    Estado nvarchar(255),
    FechaEnvioST datetime,
    FechaFin datetime,
    FechaInicio datetime,
    FechaRecepcionST datetime,
    ImporteIVA float,
    ImprimirObservaciones bit,
    NAlbaran nvarchar(50),
    NCliente nvarchar(50),
    NFactura nvarchar(50),
    NPresupuesto nvarchar(50),
    NProveedorST nvarchar(50),
    NTicket nvarchar(50),
    Observaciones nvarchar(4000),
    PedirConfirmacion bit,
    RMA nvarchar(50),
    TelefonoST nvarchar(50),
    TipoIVA nvarchar(50),
    Total float,
    Validado bit,
    Valorado bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SeguimientoClientes')
CREATE TABLE SeguimientoClientes (
    Indice int,
    NCliente int,
    Asunto nvarchar(255),
    Descripcion image,
    Fecha datetime
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SeguimientoProveedores')
CREATE TABLE SeguimientoProveedores (
    Indice int,
    NProveedor int,
    Asunto nvarchar(255),
    Descripcion image,
    Fecha datetime
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SeriesAlbaranes')
CREATE TABLE SeriesAlbaranes (
    Serie nvarchar(50),
    NClienteContado nvarchar(50),
    VentasContado int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SeriesAlbaranesEntrada')
CREATE TABLE SeriesAlbaranesEntrada (
    Serie nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SeriesFacturas')
CREATE TABLE SeriesFacturas (
    Serie nvarchar(50),
    proforma nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SeriesFacturasRecibidas')
CREATE TABLE SeriesFacturasRecibidas (
    Serie nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SeriesPedidos')
CREATE TABLE SeriesPedidos (
    Serie nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SeriesPedidosEntrada')
CREATE TABLE SeriesPedidosEntrada (
    Serie nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SeriesReparaciones')
CREATE TABLE SeriesReparaciones (
    Serie nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ServidoresPrecios')
CREATE TABLE ServidoresPrecios (
    Servidor nvarchar(255),
    Usuario nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'StockAlmacen')
CREATE TABLE StockAlmacen (
    ean nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'StockArticulos')
CREATE TABLE StockArticulos (
    NArticulo nvarchar(50),
    Color nvarchar(255),
    StockAct float,
    Talla nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'StockUbicacion')
CREATE TABLE StockUbicacion (
    altura int,
    hilera int,
    NAlmacen nvarchar(50),
    NArticulo nvarchar(50),
    nPasillo int,
    Cantidad float,
    Color nvarchar(255),
    EAN nvarchar(255),
    Talla nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Subcuentas')
CREATE TABLE Subcuentas (
    Cobro nvarchar(50),
    ComCliCobros nvarchar(50),
    ComCliEmitidas nvarchar(50),
    ComCliN19 nvarchar(50),
    ComCliN58 nvarchar(50),
    ComCobro nvarchar(50),
    ComDeudaNorma nvarchar(50),
    ComDevoluciones nvarchar(50),
    ComN19 nvarchar(50),
    ComN58 nvarchar(50),
    ComNorma nvarchar(50),
    ComPago nvarchar(50),
    Compras nvarchar(50),
    ComProGastos nvarchar(50),
    ComProPagos nvarchar(50),
    ComVentas nvarchar(255),
    Digitos nvarchar(50),
    DtoCompras nvarchar(50),
    DtoGastos nvarchar(50),
    DtoVentas nvarchar(50),
    GenerarCodigosArticulos bit,
    IncluirPartidaClienteTPV bit,
    NCuentaVentas nvarchar(50),
    NCuentaVentasTPV int,
    PrefijoCuenta nvarchar(50),
    SubCierres nvarchar(50),
    SubClienteTPV nvarchar(50),
    SubCobros nvarchar(50),
    SubDevoluciones nvarchar(50),
    SubEmitidas nvarchar(50),
    SubPagoContado nvarchar(50),
    SubTicketE nvarchar(50),
    SubTicketT nvarchar(50),
    SuplidoCompras nvarchar(50),
    SuplidoGastos nvarchar(50),
    TipoContabilidad nvarchar(50),
    TipoSufijo int,
    Ventas nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SubcuentasSeries')
CREATE TABLE SubcuentasSeries (
    Serie nvarchar(50),
    NCuenta int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SubcuentasVentas')
CREATE TABLE SubcuentasVentas (
    Codigo nvarchar(50),
    Comentario nvarchar(255),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000),
    Subcuenta nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM SubcuentasVentas)
INSERT INTO SubcuentasVentas (Codigo,Nombre,Subcuenta,Comentario) VALUES ('1','VENTAS','700000000','Fra.&F &C')
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Subfamilias')
CREATE TABLE Subfamilias (
    NFamilia nvarchar(50),
    NSubfamilia nvarchar(50),
    AplicarMargen bit,
    CodExterno int,
    Margen float,
    Nombre nvarchar(50),
    ObligarNumSerie bit,
    Observaciones nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Subordenes')
CREATE TABLE Subordenes (
    NSuborden nvarchar(50),
    Archivado bit,
    Asunto nvarchar(255),
    Descripcion nvarchar(4000),
    FechaEmision datetime,
    FechaFin datetime,
    FechaInicio datetime,
    Fin bit,
    NOrden nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SubpermisosPermisos')
CREATE TABLE SubpermisosPermisos (
    Id int,
    IdPermiso int,
    Nombre nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'SuplementosOperarioDia')
CREATE TABLE SuplementosOperarioDia (
    Fecha datetime,
    NOperario nvarchar(50),
    Cantidad float,
    NOrden nvarchar(50),
    Precio float,
    Tipo int
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Tasas')
CREATE TABLE Tasas (
    NTasa nvarchar(50),
    Nombre nvarchar(255),
    Precio float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TasasAlbaran')
CREATE TABLE TasasAlbaran (
    NAlbaran nvarchar(50),
    NConcepto int,
    NArticulo nvarchar(50),
    NTasa nvarchar(50),
    Precio float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TasasAlbaranEntrada')
CREATE TABLE TasasAlbaranEntrada (
    NAlbaran nvarchar(50),
    NConcepto int,
    NArticulo nvarchar(50),
    NTasa nvarchar(50),
    Precio float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TasasArticulos')
CREATE TABLE TasasArticulos (
    NArticulo int,
    NTasa nvarchar(50),
    Precio float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TasasFactura')
CREATE TABLE TasasFactura (
    NConcepto int,
    NFactura nvarchar(50),
    NArticulo nvarchar(50),
    NTasa nvarchar(50),
    Precio float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TasasFacturaEntrada')
CREATE TABLE TasasFacturaEntrada (
    NConcepto int,
    NFactura nvarchar(50),
    NArticulo nvarchar(50),
    NTasa nvarchar(50),
    Precio float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Terminal')
CREATE TABLE Terminal (
    Codigo nvarchar(50),
    Descripcion nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Tickets')
CREATE TABLE Tickets (
    Indice int,
    NTicket nvarchar(50),
    BaseImp float,
    Cantidad float,
    Cobrar bit,
    CodAlmacen nvarchar(50),
    CodArticulo nvarchar(50),
    CodPrecio nvarchar(50),
    Concepto nvarchar(255),
    CuotaIva float,
    Factura nvarchar(255),
    Fecha datetime,
    NUMERO int,
    PrecioOriginal float,
    PVP float,
    PVPDescuento float,
    SERIE nvarchar(50),
    ValorIva float,
    ValorRecargo float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Tickets2')
CREATE TABLE Tickets2 (
    Factura nvarchar(255),
    Fecha datetime,
    NUMERO int,
    SERIE nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TicketsAparc')
CREATE TABLE TicketsAparc (
    Indice int,
    NTicket nvarchar(50),
    Cantidad float,
    Cobrar bit,
    CodAlmacen nvarchar(50),
    CodArticulo nvarchar(50),
    CodPrecio nvarchar(50),
    Concepto nvarchar(255),
    Impuestos float,
    PrecioOriginal float,
    PVP float,
    RecargoVenta float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TiposAusencias')
CREATE TABLE TiposAusencias (
    Codigo nvarchar(50),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TiposClientes')
CREATE TABLE TiposClientes (
    Codigo nvarchar(50),
    Nombre nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TiposGastos')
CREATE TABLE TiposGastos (
    Codigo nvarchar(50),
    Comentario nvarchar(4000),
    ComentarioSuplido nvarchar(255),
    Nombre nvarchar(255),
    Subcuenta nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TiposIVA')
CREATE TABLE TiposIVA (
    NIVA nvarchar(50),
    Comentario nvarchar(50),
    ComentarioSop nvarchar(50),
    Defecto bit,
    Nombre nvarchar(255),
    Observaciones nvarchar(4000),
    Predefinido bit,
    Subcuenta nvarchar(50),
    SubCuentaIVASoportado nvarchar(50),
    SubcuentaRecargo nvarchar(50),
    Valor float,
    ValorRecargo float,
    Ventas bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'TiposRetencion')
CREATE TABLE TiposRetencion (
    NRetencion nvarchar(50),
    Comentario nvarchar(50),
    ComentarioRecib nvarchar(50),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000),
    Predefinido bit,
    Subcuenta nvarchar(50),
    SubcuentaSoportado nvarchar(50),
    Valor float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'UltimaRegularizacionStock')
CREATE TABLE UltimaRegularizacionStock (
    UltimaArticulos datetime
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Usuarios')
CREATE TABLE Usuarios (
    Codigo nvarchar(50),
    Nombre nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'UsuariosPermisos')
CREATE TABLE UsuariosPermisos (
    NGrupo nvarchar(50),
    NOperario nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'UsuariosSistema')
CREATE TABLE UsuariosSistema (
    NOperario nvarchar(50),
    Nombre nvarchar(255),
    Password nvarchar(50),
    Usuario nvarchar(50)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ValorDefecto')
CREATE TABLE ValorDefecto (
    Valor nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'VencimientosFacturas')
CREATE TABLE VencimientosFacturas (
    NFactura nvarchar(50),
    Numero int,
    BancoEmisor nvarchar(255),
    CantidadCobrada float,
    Clase int,
    Cobrado bit,
    Codigo nvarchar(50),
    Contabilizado bit,
    Documento nvarchar(255),
    Fecha datetime,
    FechaCobro datetime,
    FechaVtoPagare datetime,
    GastosPasados bit,
    NEntidad nvarchar(50),
    Norma nvarchar(50),
    NRemesa nvarchar(50),
    procedeDev bit,
    Total float,
    VtoDev nvarchar(255)
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'VencimientosFacturasGastos')
CREATE TABLE VencimientosFacturasGastos (
    Codigo nvarchar(50),
    Contabilizado bit
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'VencimientosFacturasProveedor')
CREATE TABLE VencimientosFacturasProveedor (
    NFactura nvarchar(50),
    Numero int,
    CantidadCobrada float,
    Clase int,
    Cobrado bit,
    Codigo nvarchar(50),
    Contabilizado bit,
    Documento nvarchar(255),
    Fecha datetime,
    FechaCobro datetime,
    NEntidad nvarchar(50),
    Total float
)
GO
IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'VersionNornelor')
CREATE TABLE VersionNornelor (
    Version nvarchar(50)
)
GO
