using System;
using System.Globalization;
using System.Numerics;

namespace System.Security.Cryptography.Xml.Xades
{
    /// <summary>
    /// Entero sin signo de tamaño arbitrario: el número de serie del certificado pasa de
    /// hexadecimal (X509Certificate2.SerialNumber) a decimal (X509SerialNumber de XAdES).
    /// </summary>
    internal class BigInt
    {
        private BigInteger m_valor;

        public void FromHexadecimal(string hex)
        {
            m_valor = BigInteger.Parse("0" + hex, NumberStyles.AllowHexSpecifier);
        }

        public string ToDecimal()
        {
            return m_valor.ToString(CultureInfo.InvariantCulture);
        }
    }
}
