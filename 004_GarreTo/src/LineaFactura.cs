/*
 * Models one invoice line: descriptive data and references, a nullable quantity, price and dates
 * with Is...Null and Set...Null pairs, and five collections for delivery notes, discounts,
 * charges, retained taxes and charged taxes. Calculate derives the totals in a fixed order: cost
 * from quantity and price, discounts and charges on that cost, the gross total, both tax groups on
 * the gross total, and finally ImporteBruto. setFactura links the line and its children to an
 * invoice and copies the line's taxes into the invoice's own lists. Once the line is linked,
 * AddImpuestoRepercutido and AddImpuestoRetenido also forward to the invoice.
 */
using System;
using System.Xml;
using System.Xml.XPath;
using System.Xml.Serialization;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// AutoDual gives COM clients a class interface built from the public members. Members marked
    /// ComVisible(false) below stay off it.
    /// </summary>
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComVisible(true)]
    public class LineaFactura : ICalculate
    {
        private string s_referenciacontratoemisor;

        private string s_referenciaoperacionemisor;

        private string s_referenciacontratorecepctor;

        private string s_referenciaoperacionreceptor;

        /// <summary>
        /// Backs NumeroSecuencia and is the value tested by IsNumeroPedidoNull and cleared by
        /// SetNumeroPedidoNull.
        /// </summary>
        private double? n_referencianumpedido = null;

        private string s_descripcionarticulo;

        private double? n_cantidad = null;

        private UnitOfMeasureType m_unidadmedida;

        private double? n_preciounitariosinimpuesto = null;

        private DateTime? f_fechatransaccion = null;

        private string s_informacionadicional;

        private Periodo m_periodo;

        /// <summary>
        /// Stored as given; this class neither reads nor copies the elements.
        /// </summary>
        private XmlElement[] m_extension;

        /// <summary>
        /// Backs FechaExpediente, which pairs with ReferenciaExpediente held in s_file.
        /// </summary>
        private DateTime? f_file = null;

        private DateTime? f_emicontrato = null;

        private DateTime? f_emioperacion = null;

        private DateTime? f_recontrato = null;

        private DateTime? f_reoperacion = null;

        private string s_file;

        /// <summary>
        /// Not touched by Calculate or setFactura; it only collects what AddAlbaran accepts.
        /// </summary>
        private GTCollectionList<Albaran> m_albaranes;

        /// <summary>
        /// Null means no discount produced an amount in the last Calculate, which is different from
        /// a zero total.
        /// </summary>
        private double? n_totaldescuento = null;

        private GTCollectionList<Descuento> m_descuentos;

        private double? n_totalcargos = null;

        private GTCollectionList<Cargo> m_cargos;

        /// <summary>
        /// Null until Calculate runs, and stays null when the line has no charged taxes.
        /// </summary>
        private double? n_totalrepercutidos = null;

        /// <summary>
        /// Null until Calculate sums at least one retained tax.
        /// </summary>
        private double? n_totalretenidos = null;

        private GTCollectionList<ImpuestoRetenido> m_listaretenidos;

        private GTCollectionList<ImpuestoRepercutido> m_listarepercutidos;

        private SpecialTaxableEventCodeType m_specialtax;

        private string s_specialrazon;

        private string s_codigoarticulo;

        /// <summary>
        /// Set only through setFactura. While it is null, added taxes stay on the line alone.
        /// </summary>
        private Factura m_factura = null;

        /// <summary>
        /// Holds the count of the invoice's lines at the moment setFactura ran, and is used to find
        /// the line again.
        /// </summary>
        private int n_linea;

        /// <summary>
        /// Cost plus charges minus discounts, written by Calculate.
        /// </summary>
        private double n_totalbruto;

        /// <summary>
        /// Quantity times unit price, or 0 when either is null. Written by Calculate.
        /// </summary>
        private double n_totalcoste;

        /// <summary>
        /// Gross total minus retained taxes plus charged taxes, written by Calculate.
        /// </summary>
        private double n_importebruto;

        //
        // Comprobación de valores nulos
        //
        public bool IsFechaOperacionReceptorNull()
        {
            // Each Is...Null method reports whether its backing value is unset. The matching
            // property getter throws InvalidOperationException in that case.
            return !f_reoperacion.HasValue;
        }

        public void SetFechaOperacionReceptorNull()
        {
            // After clearing, FechaOperacionReceptor throws until a new date is set.
            f_reoperacion = null;
        }

        //
        // Comprobación de valores nulos
        //
        public bool IsFechaContratoReceptorNull()
        {
            return !f_recontrato.HasValue;
        }

        public void SetFechaContratoReceptorNull()
        {
            f_recontrato = null;
        }

        //
        // Comprobación de valores nulos
        //
        public bool IsFechaContratoEmisorNull()
        {
            return !f_emicontrato.HasValue;
        }

        public void SetFechaContratoEmisorNull()
        {
            f_emicontrato = null;
        }

        //
        // Comprobación de valores nulos
        //
        public bool IsFechaOperacionEmisorNull()
        {
            return !f_emioperacion.HasValue;
        }

        public void SetFechaOperacionEmisorNull()
        {
            f_emioperacion = null;
        }

        //
        // Comprobación de valores nulos
        //
        public bool IsFechaExpedienteNull()
        {
            return !f_file.HasValue;
        }

        public void SetFechaExpedienteNull()
        {
            f_file = null;
        }

        //
        // Comprobación de valores nulos
        //
        public bool IsNumeroPedidoNull()
        {
            // Checks the field behind NumeroSecuencia.
            return !n_referencianumpedido.HasValue;
        }

        public void SetNumeroPedidoNull()
        {
            n_referencianumpedido = null;
        }

        //
        // Comprobación de valores nulos
        //
        public bool IsCantidadNull()
        {
            return !n_cantidad.HasValue;
        }

        public void SetCantidadNull()
        {
            n_cantidad = null;
        }

        //
        // Comprobación de valores nulos
        //
        public bool IsPrecioUnitarioSinImpuestoNull()
        {
            return !n_preciounitariosinimpuesto.HasValue;
        }

        public void SetPrecioUnitarioSinImpuestoNull()
        {
            n_preciounitariosinimpuesto = null;
        }

        //
        // Comprobación de valores nulos
        //
        public bool IsFechaTransaccionNull()
        {
            return !f_fechatransaccion.HasValue;
        }

        public void SetFechaTransaccionNull()
        {
            f_fechatransaccion = null;
        }

        /// <summary>
        /// ComVisible(false) keeps these three overrides, which only defer to the base
        /// implementation, off the COM class interface.
        /// </summary>
        [global::System.Runtime.InteropServices.ComVisible(false)]
        public override string ToString()
        {
            return base.ToString();
        }

        [global::System.Runtime.InteropServices.ComVisible(false)]
        public override bool Equals(object obj)
        {
            return base.Equals(obj);
        }

        [global::System.Runtime.InteropServices.ComVisible(false)]
        public override int GetHashCode()
        {
            return base.GetHashCode();
        }


        #region SUBGRUPOS DE LÍNEAS DE FACTURA

        /// <summary>
        /// Each of these getters returns the live collection that Calculate and setFactura iterate,
        /// not a copy.
        /// </summary>
        public IGTCollection Albaranes
        {
            get { return m_albaranes; }
        }

        public IGTCollection Descuentos
        {
            get { return m_descuentos; }
        }

        public IGTCollection Cargos
        {
            get { return m_cargos; }
        }

        public IGTCollection ImpuestosRetenidos
        {
            get { return m_listaretenidos; }
        }

        public IGTCollection ImpuestosRepercutidos
        {
            get { return m_listarepercutidos; }
        }

        #endregion

        #region IMPORTES CALCULADOS DE DESCUENTOS, CARGOS, IMPUESTOS...

        public double? TotalRepercutidos
        {
            get { return n_totalrepercutidos; }
            internal set { n_totalrepercutidos = value; }
        }

        public double? TotalRetenidos
        {
            get { return n_totalretenidos; }
            internal set { n_totalretenidos = value; }
        }

        public double TotalBruto
        {
            get { return n_totalbruto; }
            internal set { n_totalbruto = value; }
        }

        public double TotalCoste
        {
            get { return n_totalcoste; }
            internal set { n_totalcoste = value; }
        }

        public double ImporteBruto
        {
            get { return n_importebruto; }
            internal set { n_importebruto = value; }
        }

        public double? TotalDescuentos
        {
            get { return n_totaldescuento; }
            internal set { n_totaldescuento = value; }
        }

        public double? TotalCargos
        {
            get { return n_totalcargos; }
            internal set { n_totalcargos = value; }
        }

        #endregion

        //
        // FORMA PARTE DE LA FACTURA
        //
        public Factura Factura
        {
            get { return m_factura; }
        }

        /// <summary>
        /// Requires a non-null factura, because m_factura.LineasFactura is read unconditionally and
        /// the tax loops call into it.
        /// </summary>
        internal void setFactura(Factura factura)
        {
            // Assigned first because the tax loops below add through m_factura.
            m_factura = factura;

            // Every tax on the line is added to the invoice on each call, so the line is meant to
            // be attached once per invoice.
            foreach (ImpuestoRetenido retenido in m_listaretenidos)
            {
                retenido.SetFactura(factura);
                m_factura.AddImpuestoRetenido(retenido);
            }

            foreach (ImpuestoRepercutido repercutido in m_listarepercutidos)
            {
                repercutido.SetFactura(factura);
                m_factura.AddImpuestoRepercutido(repercutido);
            }

            // Para poder localizar fácilmente la línea
            n_linea = m_factura.LineasFactura.Count;

            // Discounts and charges only get the invoice link; unlike taxes, they are not added to
            // any invoice list.
            foreach (Descuento descuento in m_descuentos)
            {
                descuento.SetFactura(factura);
            }

            foreach (Cargo cargo in m_cargos)
            {
                cargo.SetFactura(factura);
            }
        }

        /// <summary>
        /// All five collections are created here, so Calculate, setFactura and the Add methods can
        /// iterate or add without null checks.
        /// </summary>
        public LineaFactura()
        {
            m_albaranes = new GTCollectionList<Albaran>();

            m_descuentos = new GTCollectionList<Descuento>();

            m_cargos = new GTCollectionList<Cargo>();

            m_listaretenidos = new GTCollectionList<ImpuestoRetenido>();

            m_listarepercutidos = new GTCollectionList<ImpuestoRepercutido>();
        }

        #region PUBLIC PROPERTIES

        public DateTime FechaContratoEmisor
        {
            // Throws InvalidOperationException when unset, so check IsFechaContratoEmisorNull
            // first. The same holds for the other DateTime and double getters over nullable fields
            // in this region.
            get { return f_emicontrato.Value; }
            set { f_emicontrato = value; }
        }

        public DateTime FechaOperacionEmisor
        {
            get { return f_emioperacion.Value; }
            set { f_emioperacion = value; }
        }

        public DateTime FechaContratoReceptor
        {
            get { return f_recontrato.Value; }
            set { f_recontrato = value; }
        }

        public DateTime FechaOperacionReceptor
        {
            get { return f_reoperacion.Value; }
            set { f_reoperacion = value; }
        }

        public string ReferenciaExpediente
        {
            get { return s_file; }
            set { s_file = value; }
        }

        public DateTime FechaExpediente
        {
            get { return f_file.Value; }
            set { f_file = value; }
        }

        public string CodigoArticulo
        {
            get { return s_codigoarticulo; }
            set { s_codigoarticulo = value; }
        }

        public SpecialTaxableEventCodeType TipoTasaEspecial
        {
            get { return m_specialtax; }
            set { m_specialtax = value; }
        }

        public string RazonTasaEspecial
        {
            get { return s_specialrazon; }
            set { s_specialrazon = value; }
        }

        public string ReferenciaContratoEmisor
        {
            get { return s_referenciacontratoemisor; }
            set { s_referenciacontratoemisor = value; }
        }

        public string ReferenciaOperacionEmisor
        {
            get { return s_referenciaoperacionemisor; }
            set { s_referenciaoperacionemisor = value; }
        }

        public string ReferenciaContratoRecepctor
        {
            get { return s_referenciacontratorecepctor; }
            set { s_referenciacontratorecepctor = value; }
        }

        public string ReferenciaOperacionRecepctor
        {
            get { return s_referenciaoperacionreceptor; }
            set { s_referenciaoperacionreceptor = value; }
        }

        public double NumeroSecuencia
        {
            // Reads n_referencianumpedido, so its null check is IsNumeroPedidoNull.
            get { return n_referencianumpedido.Value; }
            set { n_referencianumpedido = value; }
        }

        public string DescripcionArticulo
        {
            get { return s_descripcionarticulo; }
            set { s_descripcionarticulo = value; }
        }

        public double Cantidad
        {
            get { return n_cantidad.Value; }
            set { n_cantidad = value; }
        }

        public UnitOfMeasureType UnidadMedida
        {
            get { return m_unidadmedida; }
            set { m_unidadmedida = value; }
        }

        public double PrecioUnitarioSinImpuesto
        {
            get { return n_preciounitariosinimpuesto.Value; }
            set { n_preciounitariosinimpuesto = value; }
        }

        public Periodo Periodo
        {
            get { return m_periodo; }
            set { m_periodo = value; }
        }

        public DateTime FechaTransaccion
        {
            get { return f_fechatransaccion.Value; }
            set { f_fechatransaccion = value; }
        }

        public string InformacionAdicional
        {
            get { return s_informacionadicional; }
            set { s_informacionadicional = value; }
        }

        public XmlElement[] Extension
        {
            get { return m_extension; }
            set { m_extension = value; }
        }
        

        #endregion

        #region ADD DESCUENTOS, CARGOS, ALBARANES...

        public void AddAlbaran(Albaran albaran)
        {
            // A null argument is ignored rather than added; the other Add methods do the same.
            if (albaran != null)
            {
                m_albaranes.Add(albaran);
            }
        }

        public void AddDescuento(Descuento descuento)
        {
            if (descuento != null)
            {
                // SetLinea gives the discount its link to this line. AddAlbaran sets no such link
                // for delivery notes.
                descuento.SetLinea(this);
                m_descuentos.Add(descuento);
            }
        }

        public void AddCargo(Cargo cargo)
        {
            if (cargo != null)
            {
                cargo.SetLinea(this);
                m_cargos.Add(cargo);
            }
        }

        public void AddImpuestoRepercutido(ImpuestoRepercutido impuesto)
        {
            if (impuesto != null)
            {
                // Once the line is attached, the tax also goes straight into the invoice's list.
                // Before that, setFactura copies it over later.
                if (m_factura != null)
                {
                    m_factura.AddImpuestoRepercutido(impuesto);
                }

                impuesto.SetLinea(this);
                m_listarepercutidos.Add(impuesto);
            }
        }

        public void AddImpuestoRetenido(ImpuestoRetenido impuesto)
        {
            if (impuesto != null)
            {
                if (m_factura != null)
                {
                    m_factura.AddImpuestoRetenido(impuesto);
                }

                impuesto.SetLinea(this);
                m_listaretenidos.Add(impuesto);
            }
        }

        #endregion

        public virtual void Calculate()
        {
            // Reset first so a stale cost from a previous run does not survive when quantity or
            // price has been cleared.
            TotalCoste = 0.0;

            // Both values must be set. Otherwise TotalCoste stays 0 and every discount and charge
            // is computed on 0.
            if (!IsCantidadNull() && !IsPrecioUnitarioSinImpuestoNull())
            {
                // Example: Cantidad 4 and PrecioUnitarioSinImpuesto 25 give TotalCoste 100.
                TotalCoste = Cantidad * PrecioUnitarioSinImpuesto;
            }
            
            //
            // Total descuentos
            //
            double? total;
            // total stays null until some item contributes, which keeps "no amounts" apart from a
            // zero sum.
            total = null;
            foreach (Descuento descuento in m_descuentos)
            {
                // Discounts are computed on the plain cost, before charges or taxes.
                descuento.BaseImponible = TotalCoste;
                descuento.Calculate();

                // A discount whose Importe is null is skipped rather than counted as 0.
                if (descuento.Importe.HasValue)
                {
                    total = (total ?? 0.0) + descuento.Importe;
                }
            }
            TotalDescuentos = total;

            //
            // Total cargos
            //
            total = null;
            foreach (Cargo cargo in m_cargos)
            {
                // Charges use the same base as discounts, so they do not compound with each other.
                cargo.BaseImponible = TotalCoste;
                cargo.Calculate();

                if (cargo.Importe.HasValue)
                {
                    total = (total ?? 0.0) + cargo.Importe;
                }
            }
            // Example for the next step: cost 100, charges 5 and discounts 10 give TotalBruto 100
            // + 5 - 10 = 95. Null totals count as 0.
            TotalCargos = total;

            //
            // Calculamos el total bruto
            //
            TotalBruto = TotalCoste + (TotalCargos ?? 0.0) - (TotalDescuentos ?? 0.0);

            //
            // Calculamos los repercutidos
            //
            total = null;
            // Both tax groups use TotalBruto as their base, so discounts and charges must be
            // totalled before this loop.
            foreach (ImpuestoRepercutido repercutido in m_listarepercutidos)
            {
                repercutido.BaseImponible = TotalBruto;
                repercutido.Calculate();

                // Charged taxes contribute ImporteTotal, while retained taxes below contribute
                // Importe.
                total = (total ?? 0.0) + repercutido.ImporteTotal;
            }
            TotalRepercutidos = total;

            total = null;
            //
            // Calculamos los retenidos
            //
            foreach (ImpuestoRetenido retenido in m_listaretenidos)
            {
                retenido.BaseImponible = TotalBruto;
                retenido.Calculate();

                total = (total ?? 0.0) + retenido.Importe;
            }
            // Example for the final step: TotalBruto 95, retained 14.25 and charged 19.95 give
            // ImporteBruto 95 - 14.25 + 19.95 = 100.70.
            TotalRetenidos = total;
            
            //
            // Calculamos el importe bruto
            //
            ImporteBruto = TotalBruto - (TotalRetenidos ?? 0.0) + (TotalRepercutidos ?? 0.0);
        }
    }
}
