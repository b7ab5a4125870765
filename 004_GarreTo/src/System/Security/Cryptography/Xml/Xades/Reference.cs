/*
 * Digests a binary stream, such as the signing certificate, instead of an XML node.
 * UpdateHashValue rewinds the stream, hashes all of it with the algorithm named by DigestMethod
 * and stores the result in DigestValue. GetXml then copies the reference element into the given
 * document.
 */
using System;
using System.IO;
using System.Xml;

namespace System.Security.Cryptography.Xml.Xades
{
    /// <summary>
    /// Referencia a unos datos binarios (el certificado firmante) para el CertDigest de XAdES.
    /// </summary>
    internal class Reference : System.Security.Cryptography.Xml.Reference
    {
        private Stream m_datos;
        private SignedXml m_signedXml;

        public Reference(Stream datos)
            : base(datos)
        {
            m_datos = datos;
        }

        public SignedXml SignedXml
        {
            get { return m_signedXml; }
            set { m_signedXml = value; }
        }

        public void UpdateHashValue(XmlDocument document, object refList)
        {
            HashAlgorithm hash = (HashAlgorithm)CryptoConfig.CreateFromName(DigestMethod);
            // Rewinding lets the digest be computed again after the stream has already been read.
            m_datos.Seek(0, SeekOrigin.Begin);
            DigestValue = hash.ComputeHash(m_datos);
        }

        public XmlElement GetXml(XmlDocument document)
        {
            return (XmlElement)document.ImportNode(GetXml(), true);
        }
    }
}
