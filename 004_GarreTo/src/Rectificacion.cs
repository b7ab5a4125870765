/*
 * Holds the reference to the invoice being corrected: its number and series, the reason code and
 * description, the tax period, the correction method and its description, and extra free text. It
 * only holds data; no property checks its own value or compares it with the others.
 */
using System;
using System.Runtime.InteropServices;
using GarreTo.XML;

namespace GarreTo
{
    /// <summary>
    /// Datos de la factura que se rectifica (Corrective), obligatorios en las facturas de clase
    /// rectificativa.
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class Rectificacion
    {
        private string s_numerofactura;
        private string s_numeroserie;
        /// <summary>
        /// The enum fields start at their type's zero value, so an unset reason or method still
        /// reads as a value rather than as missing.
        /// </summary>
        private ReasonCodeType m_codigorazon;
        private ReasonDescriptionType m_descripcionrazon;
        /// <summary>
        /// PeriodoImpositivo is null until assigned.
        /// </summary>
        private Periodo m_periodoimpositivo;
        private CorrectionMethodType m_metodo;
        private CorrectionMethodDescriptionType m_descripcionmetodo;
        private string s_informacionadicional;

        /// <summary>
        /// The invoice number and the series are separate strings, and both are null until set.
        /// </summary>
        public string NumeroFactura
        {
            get { return s_numerofactura; }
            set { s_numerofactura = value; }
        }

        public string NumeroSerie
        {
            get { return s_numeroserie; }
            set { s_numeroserie = value; }
        }

        public ReasonCodeType CodigoRazon
        {
            get { return m_codigorazon; }
            set { m_codigorazon = value; }
        }

        public ReasonDescriptionType DescripcionRazon
        {
            get { return m_descripcionrazon; }
            set { m_descripcionrazon = value; }
        }

        public Periodo PeriodoImpositivo
        {
            get { return m_periodoimpositivo; }
            set { m_periodoimpositivo = value; }
        }

        public CorrectionMethodType MetodoCorreccion
        {
            get { return m_metodo; }
            set { m_metodo = value; }
        }

        public CorrectionMethodDescriptionType DescripcionMetodoCorreccion
        {
            get { return m_descripcionmetodo; }
            set { m_descripcionmetodo = value; }
        }

        public string InformacionAdicional
        {
            get { return s_informacionadicional; }
            set { s_informacionadicional = value; }
        }
    }
}
