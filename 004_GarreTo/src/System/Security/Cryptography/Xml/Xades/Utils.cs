using System;
using System.Security.Cryptography.X509Certificates;

namespace System.Security.Cryptography.Xml.Xades
{
    internal static class Utils
    {
        /// <summary>
        /// Certificados que trae el KeyInfoX509Data de la firma; para descifrar solo valen los que
        /// tienen clave privada.
        /// </summary>
        internal static X509Certificate2Collection BuildBagOfCerts(KeyInfoX509Data keyInfoX509Data, CertUsageType certUsageType)
        {
            X509Certificate2Collection bolsa = new X509Certificate2Collection();
            if (keyInfoX509Data.Certificates != null)
            {
                foreach (X509Certificate certificado in keyInfoX509Data.Certificates)
                {
                    X509Certificate2 cert2 = certificado as X509Certificate2 ?? new X509Certificate2(certificado);
                    if (certUsageType == CertUsageType.Verification || cert2.HasPrivateKey)
                        bolsa.Add(cert2);
                }
            }
            return bolsa;
        }
    }
}
