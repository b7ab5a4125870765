-- BDNornelor.sql: the tables of the GestServicios database and the rows of the main menu.
-- The installer (BBDDNORNELOR.Installer) runs it in the new database as one batch, the separator lines taken out,
-- and then inserts its own starting rows (series, tax types, subaccounts).
CREATE TABLE AdjuntosSeguimientoClientes (
    IndiceSeguimiento int,
    NCliente int,
    Documento image,
    Indice int,
    Nombre nvarchar(255)
)
GO
CREATE TABLE AdjuntosSeguimientoProveedores (
    IndiceSeguimiento int,
    NProveedor int,
    Documento image,
    Indice int,
    Nombre nvarchar(255)
)
GO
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
CREATE TABLE AlbaranesInternos (
    NAlbaran nvarchar(50),
    Archivado bit,
    Fecha datetime,
    NOperario nvarchar(50),
    Observaciones nvarchar(4000),
    Valorado bit
)
GO
CREATE TABLE Almacenes (
    NAlmacen nvarchar(50),
    Nombre nvarchar(255)
)
GO
CREATE TABLE Alturas (
    Altura int,
    Hilera int,
    NAlmacen nvarchar(50),
    NPasillo int,
    Activo bit,
    EAN nvarchar(255)
)
GO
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
CREATE TABLE BloqueoActu (
    Bloqueo bit,
    IP nvarchar(255),
    NomEquipo nvarchar(50),
    NOperario nvarchar(50)
)
GO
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
CREATE TABLE CalculoMargenes (
    PVP bit
)
GO
CREATE TABLE ClausulasPredefinidas (
    Clausula nvarchar(4000)
)
GO
CREATE TABLE ClausulasPresupuesto (
    Indice int,
    NPresupuesto nvarchar(50),
    Clausula nvarchar(4000)
)
GO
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
CREATE TABLE CodigosBarras (
    CodigoBarras nvarchar(50),
    NArticulo int,
    CodArticulo nvarchar(50)
)
GO
CREATE TABLE ConceptosMantenimientos (
    NCliente nvarchar(50),
    NConcepto int,
    Cantidad float,
    Concepto nvarchar(255),
    NMantenimiento nvarchar(50),
    Precio float
)
GO
CREATE TABLE ConfigContabilidad (
    autoArchivado bit,
    IdEmpresaA3 nvarchar(50),
    TipoContabVentas int,
    TipoTraspaso int
)
GO
CREATE TABLE ConfiguracionGeneral (
    NumsSerieEnConcepto bit,
    NumsSerieEnConceptoAlbaran bit,
    NumsSerieEnConceptoAlbaranEntrada bit,
    NumsSerieEnConceptoFacturaEntrada bit,
    NumsSerieEnConceptoTicket bit
)
GO
CREATE TABLE ConfiguracionHoras (
    HorasAlbaranes bit
)
GO
CREATE TABLE ConfiguracionIva (
    GastoXLinea bit,
    IvaXLineaCompras bit,
    IvaXLineaVentas bit
)
GO
CREATE TABLE ConfiguracionReparaciones (
    Clausulas nvarchar(4000),
    SerieAlbaranes nvarchar(255)
)
GO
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
CREATE TABLE DescuentosArticulos (
    NArticulo int
)
GO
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
CREATE TABLE DescuentosClientesManoObra (
    Codigo nvarchar(50),
    NCliente nvarchar(50),
    Aumento float,
    Descuento float,
    Neto float,
    PVP int
)
GO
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
CREATE TABLE DetalleAlbaranSuplementos (
    Indice int,
    NAlbaran nvarchar(50),
    Cantidad float,
    NOperario nvarchar(50),
    Precio float,
    Tipo int
)
GO
CREATE TABLE DetalleBajasOperario (
    NOperario nvarchar(50),
    Desde datetime,
    Hasta datetime,
    Horas float,
    NAusencia nvarchar(50)
)
GO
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
CREATE TABLE DetalleFestivosOperario (
    NOperario nvarchar(50),
    Desde datetime,
    Hasta datetime,
    Horas float
)
GO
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
CREATE TABLE DetalleGrupoDescuentoManoObra (
    Codigo nvarchar(50),
    NGrupo nvarchar(50),
    Aumento float,
    Descuento float,
    Neto float,
    PVP float
)
GO
CREATE TABLE DetalleLogActualizaciones (
    Codigo nvarchar(50),
    CodigoBarras nvarchar(50),
    ElementoMod int,
    Id int,
    IdLog int,
    TipoMod int
)
GO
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
CREATE TABLE DocumentosPresupuesto (
    Indice int,
    NPresupuesto nvarchar(50),
    Concepto nvarchar(255),
    Documento image,
    Nombre nvarchar(255)
)
GO
CREATE TABLE Empresas (
    NEmpresa nvarchar(50),
    Cif nvarchar(50),
    Empresa nvarchar(255),
    Ruta nvarchar(255)
)
GO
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
CREATE TABLE FacturasGastos (
    Codigo nvarchar(50),
    Contabilizada bit,
    NFactura nvarchar(50),
    NProveedor nvarchar(50)
)
GO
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
CREATE TABLE FechasImportaciones (
    FechaDiario datetime,
    FechaTotal datetime
)
GO
CREATE TABLE FicherosPrecios (
    ColPrecio nvarchar(255),
    ColReferencia nvarchar(255),
    ColStock nvarchar(255),
    Hoja nvarchar(255),
    Proveedor nvarchar(255),
    Ruta nvarchar(255)
)
GO
CREATE TABLE FormasPago (
    CPago nvarchar(50),
    Clase int,
    Descripcion nvarchar(4000),
    Dias nvarchar(255),
    Tipo int
)
GO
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
CREATE TABLE GruposDescuentos (
    NGrupo nvarchar(50),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000)
)
GO
CREATE TABLE GruposDescuentosManoObra (
    NGrupo nvarchar(50),
    Nombre nvarchar(50),
    Observaciones nvarchar(4000)
)
GO
CREATE TABLE GruposMenu (
    IDGrupo int,
    IDImagen int,
    Orden int,
    Texto nvarchar(100)
)
GO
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
CREATE TABLE GruposPermisos (
    NGrupoPermisos nvarchar(50),
    Nombre nvarchar(255),
    Permisos nvarchar(4000),
    Subpermisos nvarchar(4000)
)
GO
CREATE TABLE Hileras (
    Hilera int,
    NAlmacen nvarchar(50),
    NPasillo int
)
GO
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
CREATE TABLE HorasXMes (
    NOperario nvarchar(50),
    Horas float,
    Mes int
)
GO
CREATE TABLE ImagenesArt (
    CodArticulo nvarchar(50),
    Imagen image
)
GO
CREATE TABLE InicializacionBBDD (
    Inicializado bit,
    VersionProducto nvarchar(50)
)
GO
CREATE TABLE IvaFactura (
    NFactura nvarchar(50),
    TipoIva nvarchar(50),
    BaseImponible float,
    CuotaIva float,
    CuotaRecargo float,
    Total float
)
GO
CREATE TABLE IvaFacturaProveedor (
    NFactura nvarchar(50),
    TipoIva nvarchar(50),
    BaseImponible float,
    CuotaIva float,
    CuotaRecargo float,
    Total float
)
GO
CREATE TABLE LogActualizaciones (
    Id int,
    Fecha datetime,
    Mensaje nvarchar(255),
    Ok bit,
    Tipo int
)
GO
CREATE TABLE LogContabilizaciones (
    Facturas nvarchar(255),
    FechaHora datetime,
    FicheroContab nvarchar(255),
    FicheroCuentas nvarchar(255),
    NOperario nvarchar(50),
    Tipo int
)
GO
CREATE TABLE lstTerminales (
    Descripcion nvarchar(4000),
    NTerminal nvarchar(50)
)
GO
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
CREATE TABLE Marcas (
    NMarca nvarchar(50),
    CodExterno int,
    Codigo nvarchar(50),
    Marca nvarchar(255),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000)
)
GO
CREATE TABLE MensualidadesOperarios (
    Año int,
    Mes int,
    NOperario nvarchar(50),
    Mensualidad float
)
GO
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
CREATE TABLE ModelosEtiquetas (
    NModelo nvarchar(50),
    Nombre nvarchar(255),
    Ruta nvarchar(255)
)
GO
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
CREATE TABLE OrdenesMantenimiento (
    NCliente nvarchar(50),
    IncluirAlbaranes bit,
    NMantenimiento nvarchar(50),
    NOrden nvarchar(50)
)
GO
CREATE TABLE Paises (
    Codigo nvarchar(50),
    Nombre nvarchar(255)
)
GO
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
CREATE TABLE Pasillos (
    NPasillo int,
    NAlmacen nvarchar(50)
)
GO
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
CREATE TABLE PermisosAplicacion (
    Id int,
    Nombre nvarchar(255)
)
GO
CREATE TABLE PermisosMenu (
    IDMenu int,
    Permiso int
)
GO
CREATE TABLE Poblaciones (
    Codigo nvarchar(50),
    CPostal nvarchar(50),
    Nombre nvarchar(255),
    NPais nvarchar(50),
    NProvincia nvarchar(50)
)
GO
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
CREATE TABLE Provincias (
    Codigo nvarchar(50),
    Nombre nvarchar(255),
    NPais nvarchar(50)
)
GO
CREATE TABLE PubliVisor (
    Indice nvarchar(255),
    Linea1 nvarchar(255),
    Linea2 nvarchar(255)
)
GO
CREATE TABLE PuertoImpresora (
    Puerto nvarchar(255)
)
GO
CREATE TABLE ReferenciasProveedores (
    NArticulo int,
    NProveedor nvarchar(50),
    Referencia nvarchar(255)
)
GO
CREATE TABLE RegistroVersiones (
    Descripcion nvarchar(4000),
    Fecha datetime,
    Version nvarchar(255)
)
GO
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
CREATE TABLE SeguimientoClientes (
    Indice int,
    NCliente int,
    Asunto nvarchar(255),
    Descripcion image,
    Fecha datetime
)
GO
CREATE TABLE SeguimientoProveedores (
    Indice int,
    NProveedor int,
    Asunto nvarchar(255),
    Descripcion image,
    Fecha datetime
)
GO
CREATE TABLE SeriesAlbaranes (
    Serie nvarchar(50),
    NClienteContado nvarchar(50),
    VentasContado int
)
GO
CREATE TABLE SeriesAlbaranesEntrada (
    Serie nvarchar(50)
)
GO
CREATE TABLE SeriesFacturas (
    Serie nvarchar(50),
    proforma nvarchar(255)
)
GO
CREATE TABLE SeriesFacturasRecibidas (
    Serie nvarchar(50)
)
GO
CREATE TABLE SeriesPedidos (
    Serie nvarchar(50)
)
GO
CREATE TABLE SeriesPedidosEntrada (
    Serie nvarchar(50)
)
GO
CREATE TABLE SeriesReparaciones (
    Serie nvarchar(50)
)
GO
CREATE TABLE ServidoresPrecios (
    Servidor nvarchar(255),
    Usuario nvarchar(255)
)
GO
CREATE TABLE StockAlmacen (
    ean nvarchar(255)
)
GO
CREATE TABLE StockArticulos (
    NArticulo nvarchar(50),
    Color nvarchar(255),
    StockAct float,
    Talla nvarchar(255)
)
GO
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
CREATE TABLE SubcuentasSeries (
    Serie nvarchar(50),
    NCuenta int
)
GO
CREATE TABLE SubcuentasVentas (
    Codigo nvarchar(50),
    Comentario nvarchar(255),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000),
    Subcuenta nvarchar(255)
)
GO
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
CREATE TABLE SubpermisosPermisos (
    Id int,
    IdPermiso int,
    Nombre nvarchar(255)
)
GO
CREATE TABLE SuplementosOperarioDia (
    Fecha datetime,
    NOperario nvarchar(50),
    Cantidad float,
    NOrden nvarchar(50),
    Precio float,
    Tipo int
)
GO
CREATE TABLE Tasas (
    NTasa nvarchar(50),
    Nombre nvarchar(255),
    Precio float
)
GO
CREATE TABLE TasasAlbaran (
    NAlbaran nvarchar(50),
    NConcepto int,
    NArticulo nvarchar(50),
    NTasa nvarchar(50),
    Precio float
)
GO
CREATE TABLE TasasAlbaranEntrada (
    NAlbaran nvarchar(50),
    NConcepto int,
    NArticulo nvarchar(50),
    NTasa nvarchar(50),
    Precio float
)
GO
CREATE TABLE TasasArticulos (
    NArticulo int,
    NTasa nvarchar(50),
    Precio float
)
GO
CREATE TABLE TasasFactura (
    NConcepto int,
    NFactura nvarchar(50),
    NArticulo nvarchar(50),
    NTasa nvarchar(50),
    Precio float
)
GO
CREATE TABLE TasasFacturaEntrada (
    NConcepto int,
    NFactura nvarchar(50),
    NArticulo nvarchar(50),
    NTasa nvarchar(50),
    Precio float
)
GO
CREATE TABLE Terminal (
    Codigo nvarchar(50),
    Descripcion nvarchar(255)
)
GO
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
CREATE TABLE Tickets2 (
    Factura nvarchar(255),
    Fecha datetime,
    NUMERO int,
    SERIE nvarchar(50)
)
GO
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
CREATE TABLE TiposAusencias (
    Codigo nvarchar(50),
    Nombre nvarchar(255),
    Observaciones nvarchar(4000)
)
GO
CREATE TABLE TiposClientes (
    Codigo nvarchar(50),
    Nombre nvarchar(255)
)
GO
CREATE TABLE TiposGastos (
    Codigo nvarchar(50),
    Comentario nvarchar(4000),
    ComentarioSuplido nvarchar(255),
    Nombre nvarchar(255),
    Subcuenta nvarchar(255)
)
GO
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
CREATE TABLE UltimaRegularizacionStock (
    UltimaArticulos datetime
)
GO
CREATE TABLE Usuarios (
    Codigo nvarchar(50),
    Nombre nvarchar(255)
)
GO
CREATE TABLE UsuariosPermisos (
    NGrupo nvarchar(50),
    NOperario nvarchar(50)
)
GO
CREATE TABLE UsuariosSistema (
    NOperario nvarchar(50),
    Nombre nvarchar(255),
    Password nvarchar(50),
    Usuario nvarchar(50)
)
GO
CREATE TABLE ValorDefecto (
    Valor nvarchar(255)
)
GO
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
CREATE TABLE VencimientosFacturasGastos (
    Codigo nvarchar(50),
    Contabilizado bit
)
GO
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
CREATE TABLE VersionNornelor (
    Version nvarchar(50)
)
GO
INSERT INTO GruposMenu (IDGrupo, Texto, Orden, IDImagen) VALUES (1, 'Datos Generales', 1, 12)
GO
INSERT INTO GruposMenu (IDGrupo, Texto, Orden, IDImagen) VALUES (2, N'Artículos', 2, 6)
GO
INSERT INTO GruposMenu (IDGrupo, Texto, Orden, IDImagen) VALUES (3, N'Almacén', 3, 7)
GO
INSERT INTO GruposMenu (IDGrupo, Texto, Orden, IDImagen) VALUES (4, 'Ventas', 4, 9)
GO
INSERT INTO GruposMenu (IDGrupo, Texto, Orden, IDImagen) VALUES (5, 'Compras', 5, 8)
GO
INSERT INTO GruposMenu (IDGrupo, Texto, Orden, IDImagen) VALUES (6, 'Servicios', 6, 13)
GO
INSERT INTO GruposMenu (IDGrupo, Texto, Orden, IDImagen) VALUES (7, 'TPV', 7, 19)
GO
INSERT INTO GruposMenu (IDGrupo, Texto, Orden, IDImagen) VALUES (8, 'Contabilidad', 8, 16)
GO
INSERT INTO GruposMenu (IDGrupo, Texto, Orden, IDImagen) VALUES (9, 'Informes', 9, 11)
GO
INSERT INTO GruposMenu (IDGrupo, Texto, Orden, IDImagen) VALUES (10, N'Configuración', 10, 10)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (101, 1, NULL, 1, 'Clientes', 'frmClientes', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (102, 1, NULL, 2, 'Proveedores', 'frmProveedores', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (103, 1, NULL, 3, 'Operarios', 'frmOperarios', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (104, 1, NULL, 4, 'Grupos de Usuarios', 'dlgOperariosPermisos', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (105, 1, NULL, 5, 'Tipos de Ausencias', 'dlgTiposAusencias', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (201, 2, NULL, 1, N'Artículos', 'frmArticulos', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (202, 2, NULL, 2, N'Artículos Internos', 'frmArticulosInt', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (203, 2, NULL, 3, N'Listado de Artículos', 'dlgListadoArticulos', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (204, 2, NULL, 4, 'Numeros de Serie', 'dlgBuscadorNumsSerie', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (205, 2, NULL, 5, N'Márgenes y Actualización de Precios', 'dlgFamiliasActPrecios', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (206, 2, NULL, 6, N'Márgenes de Familias', 'dlgConfiguracionMargenesFamilias', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (207, 2, NULL, 7, N'Cálculo de Margen', 'dlgCalculoMargen', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (208, 2, NULL, 8, 'Precios de Referencia', 'dlgPreciosReferencia', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (209, 2, NULL, 9, N'Importación ICECAT', 'dlgImportacionArticulos', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (210, 2, NULL, 10, N'Importación de Artículos', 'frmImportacionICCAT', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (301, 3, NULL, 1, 'Almacenes', 'frmAlmacenes', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (302, 3, NULL, 2, 'Control de Stock', 'frmStock', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (401, 4, NULL, 1, 'Presupuestos', 'frmPresupuestos', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (402, 4, NULL, 2, 'Pedidos de Clientes', 'frmPedidos', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (403, 4, NULL, 3, 'Albaranes', 'frmAlbaranes', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (404, 4, NULL, 4, 'Facturas', 'frmFacturas', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (501, 5, NULL, 1, 'Pedidos a Proveedores', 'frmPedidosEntrada', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (502, 5, NULL, 2, 'Albaranes de Entrada', 'frmAlbaranesEntrada', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (503, 5, NULL, 3, 'Albaranes Internos', 'frmAlbaranesInternos', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (504, 5, NULL, 4, 'Facturas de Compras', 'frmFacturasProveedor', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (601, 6, NULL, 1, 'Avisos', 'frmAvisos', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (602, 6, NULL, 2, 'Reparaciones', 'frmReparaciones', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (603, 6, NULL, 3, N'Configuración Reparaciones', 'dlgConfigReparaciones', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (604, 6, NULL, 4, 'Series de Reparaciones', 'dlgSeriesReparaciones', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (605, 6, NULL, 5, 'Mantenimientos', 'frmMantenimientos', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (606, 6, NULL, 6, 'Cuadrante de Horas', 'frmCuadranteHoras', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (701, 7, NULL, 1, 'TPV', 'frmTPV', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (702, 7, NULL, 2, 'Control de Tickets y Cierres', 'frmTicketsControl', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (801, 8, NULL, 1, 'Traspaso a Contabilidad', 'frmContabilidad', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (802, 8, NULL, 2, N'Configuración Contabilidad', 'dlgConfigContabilidad2', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (803, 8, NULL, 3, N'Configuración de Subcuentas', 'dlgSubCuentas', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (901, 9, NULL, 1, N'Estadísticas', 'dlgEstadisticas', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (902, 9, NULL, 2, N'Diseñador de Informes', N'frmDiseñadorInfomes', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1001, 10, NULL, 1, N'Selección de Empresa', 'dlgEmpresas', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1002, 10, NULL, 2, 'Datos de la Empresa', 'dlgDatosEmpresa', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1003, 10, NULL, 3, 'Tipos de IVA', 'dlgTiposIVA', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1004, 10, NULL, 4, N'Tipos de Retención', 'dlgTiposRetencion', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1005, 10, NULL, 5, 'Series de Albaranes', 'dlgSeriesAlbaranes', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1006, 10, NULL, 6, 'Series de Albaranes de Entrada', 'dlgSeriesAlbaranesEntrada', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1007, 10, NULL, 7, 'Configuracion de Impresoras', 'dlgConfigFax', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1008, 10, NULL, 8, N'Configuracion Escáner Cod. Barras', 'dlgConfiguracionEscaner', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1009, 10, NULL, 9, 'Ruta de Documentos de Presupuestos', 'dlgConfigRutaPresupuestos', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1010, 10, NULL, 10, N'Tipos de IVA y Gastos por Línea', 'dlgConfiguracionIvaGastoXLinea', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1011, 10, NULL, 11, N'Conexión SQL Server', 'dlgConfigSQL', 1, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1012, 10, NULL, 12, 'ConfiguracionTPV', NULL, 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1013, 10, 1012, 1, N'Configuración del TPV', 'frmConfiguracion', 0, NULL)
GO
INSERT INTO Menu (ID, IDGrupo, IDPadre, Orden, Texto, Formulario, Dialogo, ParametroFormulario) VALUES (1014, 10, 1012, 2, N'Identificación del Terminal', 'dlgConfigTerminal', 1, NULL)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (101, 3)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (102, 4)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (103, 1)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (103, 26)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (104, 26)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (105, 26)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (201, 2)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (202, 2)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (203, 2)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (204, 2)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (205, 2)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (206, 2)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (207, 2)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (208, 2)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (209, 18)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (210, 18)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (301, 8)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (302, 5)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (401, 7)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (402, 9)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (403, 11)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (404, 13)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (501, 10)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (502, 12)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (503, 12)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (504, 14)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (601, 31)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (602, 29)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (603, 29)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (604, 29)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (605, 30)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (606, 25)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (701, 22)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (702, 28)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (801, 19)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (802, 19)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (803, 19)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (901, 32)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (902, 21)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1001, 15)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1002, 16)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1003, 16)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1004, 16)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1005, 16)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1006, 16)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1007, 20)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1008, 20)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1009, 20)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1010, 20)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1011, 20)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1012, 22)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1013, 22)
GO
INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (1014, 22)
GO
