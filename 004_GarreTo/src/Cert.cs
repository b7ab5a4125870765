/*
 * Loads a PKCS#12 file with BouncyCastle and keeps the private key and certificate chain of the
 * first alias that holds a private key; signing code reads them through Akp and Chain. The
 * constructor opens the file, decodes it with the password and walks the aliases. If none has a
 * private key, it raises an error through Util.LanzaExcepcion.
 */
using System;
using System.IO;
using Org.BouncyCastle.Crypto;
using Org.BouncyCastle.Pkcs;

namespace GarreTo
{
    /// <summary>
    /// Certificado PKCS#12 (.pfx/.p12) cargado para firmar un PDF: la clave privada y su cadena.
    /// </summary>
    internal class Cert
    {
        private AsymmetricKeyParameter m_akp;
        private Org.BouncyCastle.X509.X509Certificate[] m_chain;

        public Cert(string ruta, string password)
        {
            using (FileStream fs = File.OpenRead(ruta))
            {
                Pkcs12Store almacen = new Pkcs12StoreBuilder().Build();
                // password must not be null, because ToCharArray is called on it directly.
                almacen.Load(fs, password.ToCharArray());
                foreach (string alias in almacen.Aliases)
                {
                    // Key entries whose key is not private are skipped.
                    if (almacen.IsKeyEntry(alias) && almacen.GetKey(alias).Key.IsPrivate)
                    {
                        m_akp = almacen.GetKey(alias).Key;
                        X509CertificateEntry[] cadena = almacen.GetCertificateChain(alias);
                        m_chain = new Org.BouncyCastle.X509.X509Certificate[cadena.Length];
                        for (int i = 0; i < cadena.Length; i++)
                            m_chain[i] = cadena[i].Certificate;
                        // The break keeps the first match, and later aliases are never read.
                        break;
                    }
                }
            }
            if (m_akp == null)
                Util.LanzaExcepcion("El certificado no contiene ninguna clave privada");
        }

        public AsymmetricKeyParameter Akp
        {
            get { return m_akp; }
        }

        public Org.BouncyCastle.X509.X509Certificate[] Chain
        {
            get { return m_chain; }
        }
    }
}
