/*
 * Holds the tax identification of the supplier or customer of an expense paid on a client's
 * behalf, with its person type and residence type.
 */
using System;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Identificación fiscal del proveedor o del cliente de un suplido.
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class SuplidoParte
    {
        private string s_identificacionfiscal;
        /// <summary>
        /// With these defaults, an unset party counts as a resident legal person; change them for
        /// individuals or non-residents.
        /// </summary>
        private PersonTypeCodeType m_tipopersona = PersonTypeCodeType.Juridica;
        private ResidenceTypeCodeType m_tiporesidencia = ResidenceTypeCodeType.Residente;

        public string IdentificacionFiscal
        {
            get { return s_identificacionfiscal; }
            set { s_identificacionfiscal = value; }
        }

        public PersonTypeCodeType TipoPersona
        {
            get { return m_tipopersona; }
            set { m_tipopersona = value; }
        }

        public ResidenceTypeCodeType TipoResidencia
        {
            get { return m_tiporesidencia; }
            set { m_tiporesidencia = value; }
        }
    }
}
