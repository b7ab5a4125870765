using System;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Dirección postal de una entidad, de un centro o de la sucursal de una cuenta bancaria.
    /// Una dirección de España se escribe como AddressInSpain y las demás como OverseasAddress.
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [Serializable]
    public class Direccion
    {
        private string s_direccionlugar;
        private string s_codpostal;
        private string s_poblacion;
        private string s_provincia;
        private CountryType m_pais = CountryType.SPAIN;

        public string DireccionLugar
        {
            get { return s_direccionlugar; }
            set { s_direccionlugar = value; }
        }

        public string CodPostal
        {
            get { return s_codpostal; }
            set { s_codpostal = value; }
        }

        public string Poblacion
        {
            get { return s_poblacion; }
            set { s_poblacion = value; }
        }

        public string Provincia
        {
            get { return s_provincia; }
            set { s_provincia = value; }
        }

        public CountryType Pais
        {
            get { return m_pais; }
            set { m_pais = value; }
        }

        /// <summary>
        /// Indica si la dirección es nacional (AddressType) o extranjera (OverseasAddressType).
        /// </summary>
        internal bool IsAddressType
        {
            get { return m_pais == CountryType.SPAIN; }
        }
    }
}
