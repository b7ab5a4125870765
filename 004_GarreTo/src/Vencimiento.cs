/*
 * Holds one payment due entry: a nullable due date and amount, a payment means, optional credit
 * and debit accounts, a payment reference, extra text, a statistical code and a client reference.
 * Values are stored as assigned, with no checks or calculation. The nullable date and amount come
 * with Is...Null and Set...Null pairs, and their typed getters throw InvalidOperationException
 * while unset. The class is exposed to COM with IVencimientoCOM as its default interface.
 */
using System;
using System.Xml.XPath;
using System.Xml.Xsl;
using System.Xml.Serialization;
using System.Runtime.InteropServices;
using GarreTo.COM;

namespace GarreTo
{
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComVisible(true)]
    [ComDefaultInterface(typeof(IVencimientoCOM))]
    public class Vencimiento : SubDocumento,
                               IVencimientoCOM
    {
        /// <summary>
        /// Null until FechaPago is set, and cleared again by SetFechaPagoNull.
        /// </summary>
        private DateTime? f_fechapago = null;

        /// <summary>
        /// Null by default, so Importe throws when read before a value is assigned.
        /// </summary>
        private double? n_importe = null;

        private PaymentMeansType m_formapago;

        /// <summary>
        /// Both accounts start null and either may stay unset, so callers check for null before
        /// use.
        /// </summary>
        private CuentaBancaria m_cuentacredito = null;

        private CuentaBancaria m_cuentadebito = null;

        private string s_referenciapago;

        private string s_informacionadicional;

        private string s_codigoestad;

        private string s_refcliente;

        //
        // Información adicional
        //		

        public string CodigoEstadistico
        {
            get { return s_codigoestad; }
            set { s_codigoestad = value; }
        }

        public string ReferenciaCliente
        {
            get { return s_refcliente; }
            set { s_refcliente = value; }
        }

        //
        // COMPROBACION DE VALORES NULOS
        //
        public bool IsFechaPagoNull()
        {
            // True means reading FechaPago now would throw.
            return !f_fechapago.HasValue;
        }

        public void SetFechaPagoNull()
        {
            f_fechapago = null;
        }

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
        //	Propiedades públicas del objeto
        //

        public DateTime FechaPago
        {
            get { return f_fechapago.Value; }
            set { f_fechapago = value; }
        }

        public double Importe
        {
            // Guard reads with IsImporteNull, because an unset amount throws
            // InvalidOperationException here.
            get { return n_importe.Value; }
            set { n_importe = value; }
        }

        public PaymentMeansType FormaPago
        {
            get { return m_formapago; }
            set { m_formapago = value; }
        }

        public CuentaBancaria CuentaCredito
        {
            get { return m_cuentacredito; }
            set { m_cuentacredito = value; }
        }

        public CuentaBancaria CuentaDebito
        {
            get { return m_cuentadebito; }
            set { m_cuentadebito = value; }
        }

        public string ReferenciaPago
        {
            get { return s_referenciapago; }
            set { s_referenciapago = value; }
        }

        public string InformacionAdicional
        {
            get { return s_informacionadicional; }
            set { s_informacionadicional = value; }
        }

        /// <summary>
        /// ComVisible(false) keeps this override, and the Equals and GetHashCode overrides, off the
        /// COM interface. All three only call the base versions.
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
