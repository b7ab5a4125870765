/*
 * Carries the details of one suplido entry: a client part, a provider part, series and invoice
 * number, an invoice date and an amount. The date and amount are nullable, each with an Is...Null
 * check and a Set...Null reset. Their typed getters throw InvalidOperationException while unset.
 * COM clients see the class through ISuplidoCOM as its default interface, with the three object
 * overrides hidden.
 */
using System;
using System.Xml.Serialization;
using System.Runtime.InteropServices;
using GarreTo.COM;

namespace GarreTo
{
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComVisible(true)]
    [ComDefaultInterface(typeof(ISuplidoCOM))]
    public class Suplido : SubDocumento,
                           ISuplidoCOM
    {
        public Suplido()
        { }

        private SuplidoParte m_cliente;

        private SuplidoParte m_proveedor;

        private string s_numeroserie;

        private string s_numerofactura;

        /// <summary>
        /// Null until FechaFactura is assigned, and null again after SetFechaFacturaNull.
        /// </summary>
        private DateTime? f_factura = null;

        /// <summary>
        /// Starts null, so reading Importe before assigning it throws.
        /// </summary>
        private double? n_importe = null;

        //
        // COMPROBACION DE VALORES NULOS
        //
        public bool IsImporteNull()
        {
            return !n_importe.HasValue;
        }

        public void SetImporteNull()
        {
            n_importe = null;
        }

        //
        // COMPROBACION DE VALORES NULOS
        //
        public bool IsFechaFacturaNull()
        {
            return !f_factura.HasValue;
        }

        public void SetFechaFacturaNull()
        {
            f_factura = null;
        }

        public SuplidoParte Cliente 
        { 
            get { return m_cliente; }
            set { m_cliente = value; }
        }

        public SuplidoParte Proveedor
        {
            get { return m_proveedor; }
            set { m_proveedor = value; }
        }

        public string NumeroSerie 
        { 
            get { return s_numeroserie; } 
            set { s_numeroserie = value; }
        }

        public string NumeroFactura 
        { 
            get { return s_numerofactura; }
            set { s_numerofactura = value; }
        }

        public DateTime FechaFactura 
        { 
            // Check IsFechaFacturaNull before reading, because an unset date throws here.
            get { return f_factura.Value; } 
            set { f_factura = value; }
        }

        public double Importe 
        { 
            get { return n_importe.Value; }
            set { n_importe = value; }
        }

        /// <summary>
        /// Hidden from COM. It only defers to the base implementation, as do Equals and GetHashCode
        /// below.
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
    }
}
