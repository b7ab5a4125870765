using System;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Cuenta bancaria de cargo o de abono de un vencimiento. Con IBAN se escribe el IBAN; sin él,
    /// el número de cuenta.
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class CuentaBancaria
    {
        private string s_iban;
        private string s_codigocuenta;
        private string s_codigoentidad;
        private string s_codigooficina;
        private string s_bic;
        private Direccion m_direccion;

        public string IBAN
        {
            get { return s_iban; }
            set { s_iban = value; }
        }

        public string CodigoCuenta
        {
            get { return s_codigocuenta; }
            set { s_codigocuenta = value; }
        }

        public string CodigoEntidad
        {
            get { return s_codigoentidad; }
            set { s_codigoentidad = value; }
        }

        public string CodigoOficina
        {
            get { return s_codigooficina; }
            set { s_codigooficina = value; }
        }

        public string BIC
        {
            get { return s_bic; }
            set { s_bic = value; }
        }

        /// <summary>
        /// Dirección de la sucursal (opcional).
        /// </summary>
        public Direccion Direccion
        {
            get { return m_direccion; }
            set { m_direccion = value; }
        }
    }
}
