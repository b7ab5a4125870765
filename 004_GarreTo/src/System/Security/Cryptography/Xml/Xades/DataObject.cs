using System;

namespace System.Security.Cryptography.Xml.Xades
{
    /// <summary>
    /// Objeto de la firma que lleva las propiedades XAdES; SignedXml.ComputeSignature vuelve a
    /// generar su contenido con el resumen del certificado (CertDigest).
    /// </summary>
    internal class DataObject : System.Security.Cryptography.Xml.DataObject
    {
        private Xades m_xades;

        public Xades XadesObject
        {
            get { return m_xades; }
            set { m_xades = value; }
        }
    }
}
