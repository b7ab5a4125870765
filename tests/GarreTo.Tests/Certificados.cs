/*
 * Builds throwaway RSA certificates for the signing tests with BouncyCastle. Nuevo makes a
 * 2048-bit key pair and a certificate for it: with no issuer the certificate signs itself,
 * otherwise the issuer's private key signs it and the issuer's subject becomes its issuer name.
 * GuardaCer and GuardaPfx then write the certificate from the same instance into a given folder
 * under a random name, returning the path, so Nuevo must run before either of them.
 */
using System;
using System.IO;
using Org.BouncyCastle.Asn1.X509;
using Org.BouncyCastle.Crypto;
using Org.BouncyCastle.Crypto.Generators;
using Org.BouncyCastle.Crypto.Operators;
using Org.BouncyCastle.Math;
using Org.BouncyCastle.Pkcs;
using Org.BouncyCastle.Security;
using Org.BouncyCastle.X509;

namespace GarreTo.Tests
{
    /// <summary>
    /// Certificados de prueba hechos con BouncyCastle: una autoridad autofirmada y certificados
    /// firmados por ella, guardados como .cer (DER) y .pfx (PKCS#12).
    /// </summary>
    internal class Certificados
    {
        /// <summary>
        /// Password for every PFX written by GuardaPfx; callers pass the same constant to
        /// LoadCertificado to open it.
        /// </summary>
        internal const string Clave = "clave";
        /// <summary>
        /// One shared random source feeds both key generation and the PKCS#12 encryption in
        /// GuardaPfx.
        /// </summary>
        private static readonly SecureRandom Azar = new SecureRandom();
        internal AsymmetricCipherKeyPair Claves;
        internal X509Certificate Certificado;

        internal static Certificados Nuevo(string nombre, Certificados emisor)
        {
            RsaKeyPairGenerator generador = new RsaKeyPairGenerator();
            generador.Init(new KeyGenerationParameters(Azar, 2048));
            Certificados c = new Certificados();
            c.Claves = generador.GenerateKeyPair();
            X509V3CertificateGenerator gen = new X509V3CertificateGenerator();
            // The serial comes from the local clock's tick count.
            gen.SetSerialNumber(BigInteger.ValueOf(DateTime.Now.Ticks));
            gen.SetSubjectDN(new X509Name("CN=" + nombre + ", O=Pruebas"));
            // Issuer name equal to the subject name is what marks the certificate as self-signed;
            // otherwise the issuer's subject ties it to that authority.
            gen.SetIssuerDN(emisor == null ? new X509Name("CN=" + nombre + ", O=Pruebas") : emisor.Certificado.SubjectDN);
            // Validity starts a day back, so a verifying clock that runs a few hours behind still
            // accepts the certificate.
            gen.SetNotBefore(DateTime.UtcNow.AddDays(-1));
            gen.SetNotAfter(DateTime.UtcNow.AddYears(1));
            gen.SetPublicKey(c.Claves.Public);
            // Must match the issuer name chosen above: own key when self-signed, the issuer's key
            // otherwise.
            AsymmetricKeyParameter firmante = emisor == null ? c.Claves.Private : emisor.Claves.Private;
            c.Certificado = gen.Generate(new Asn1SignatureFactory("SHA256WITHRSA", firmante));
            return c;
        }

        internal string GuardaCer(string carpeta)
        {
            // A GUID file name lets several certificates share one folder without overwriting each
            // other.
            string ruta = Path.Combine(carpeta, Guid.NewGuid().ToString("N") + ".cer");
            File.WriteAllBytes(ruta, Certificado.GetEncoded());
            return ruta;
        }

        internal string GuardaPfx(string carpeta)
        {
            string ruta = Path.Combine(carpeta, Guid.NewGuid().ToString("N") + ".pfx");
            Pkcs12Store almacen = new Pkcs12StoreBuilder().Build();
            // The chain holds only this certificate, not its issuer, under the alias "firma".
            almacen.SetKeyEntry("firma", new AsymmetricKeyEntry(Claves.Private), new[] { new X509CertificateEntry(Certificado) });
            using (FileStream fs = File.Create(ruta))
                almacen.Save(fs, Clave.ToCharArray(), Azar);
            return ruta;
        }
    }
}
