using System;
using System.Collections;
using System.IO;
using System.Xml;

namespace System.Security.Cryptography.Xml.Xades
{
    /// <summary>
    /// SignedXml de la firma XAdES de Facturae: escribe la firma con el prefijo "ds" y resuelve las
    /// referencias a elementos de la propia firma (KeyInfo "#Certificate1" y las SignedProperties
    /// del objeto XAdES), que el SignedXml del sistema no encuentra mientras la firma no está en el
    /// documento. La verificación es la del sistema (CheckSignature).
    /// </summary>
    internal class SignedXml : System.Security.Cryptography.Xml.SignedXml
    {
        private const string Prefijo = "ds";
        private XmlDocument m_documento;
        private XmlElement m_firma;

        public SignedXml(XmlDocument document)
            : base(document)
        {
            m_documento = document;
        }

        /// <summary>
        /// Calcula los resúmenes de las referencias y el valor de la firma sobre el SignedInfo tal
        /// como quedará en el documento (como último hijo de su elemento raíz).
        /// </summary>
        public new void ComputeSignature()
        {
            foreach (object objeto in Signature.ObjectList)
            {
                DataObject xades = objeto as DataObject;
                if (xades != null && xades.XadesObject != null)
                {
                    xades.XadesObject.SignedXml = this;
                    xades.Data = xades.XadesObject.GetXml(m_documento).ChildNodes;
                }
            }
            if (SignedInfo.SignatureMethod == null)
            {
                SignedInfo.SignatureMethod = XmlDsigRSASHA1Url;
            }

            // La referencia al documento entero se calcula sin la firma (la quita la transformación enveloped).
            ArrayList alDocumento = new ArrayList();
            ArrayList alFirma = new ArrayList();
            foreach (System.Security.Cryptography.Xml.Reference referencia in SignedInfo.References)
            {
                (String.IsNullOrEmpty(referencia.Uri) ? alDocumento : alFirma).Add(referencia);
            }
            CalculaResumenes(alDocumento);

            m_firma = m_documento.CreateElement(Prefijo, "Signature", XmlDsigNamespaceUrl);
            if (Signature.Id != null)
                m_firma.SetAttribute("Id", Signature.Id);
            if (KeyInfo != null)
                m_firma.AppendChild(ConPrefijo(KeyInfo.GetXml()));
            foreach (System.Security.Cryptography.Xml.DataObject objeto in Signature.ObjectList)
                m_firma.AppendChild(ConPrefijo(objeto.GetXml()));
            m_documento.DocumentElement.AppendChild(m_firma);
            try
            {
                CalculaResumenes(alFirma);

                XmlElement signedInfo = ConPrefijo(SignedInfo.GetXml());
                m_firma.PrependChild(signedInfo);
                Transform c14n = (Transform)CryptoConfig.CreateFromName(SignedInfo.CanonicalizationMethod);
                SignatureDescription descripcion = (SignatureDescription)CryptoConfig.CreateFromName(SignedInfo.SignatureMethod);
                HashAlgorithm hash = descripcion.CreateDigest();
                hash.ComputeHash(Canonico(signedInfo, c14n));
                byte[] valor = descripcion.CreateFormatter(SigningKey).CreateSignature(hash);

                XmlElement signatureValue = m_documento.CreateElement(Prefijo, "SignatureValue", XmlDsigNamespaceUrl);
                signatureValue.InnerText = Convert.ToBase64String(valor);
                m_firma.InsertAfter(signatureValue, signedInfo);
            }
            finally
            {
                m_documento.DocumentElement.RemoveChild(m_firma);
            }
        }

        /// <summary>
        /// La firma calculada por ComputeSignature; sin ella, la del sistema.
        /// </summary>
        public new XmlElement GetXml()
        {
            return m_firma ?? base.GetXml();
        }

        // Los resúmenes los calcula el SignedXml del sistema sobre el documento en su estado actual.
        private void CalculaResumenes(ArrayList referencias)
        {
            if (referencias.Count == 0)
                return;
            System.Security.Cryptography.Xml.SignedXml calculo = new System.Security.Cryptography.Xml.SignedXml(m_documento);
            calculo.SigningKey = SigningKey;
            calculo.SignedInfo.SignatureMethod = SignedInfo.SignatureMethod;
            foreach (System.Security.Cryptography.Xml.Reference referencia in referencias)
                calculo.AddReference(referencia);
            calculo.ComputeSignature();
        }

        // Copia el elemento en el documento con el prefijo "ds" en los elementos de XMLDSig.
        private XmlElement ConPrefijo(XmlElement origen)
        {
            XmlElement destino = origen.NamespaceURI == XmlDsigNamespaceUrl
                ? m_documento.CreateElement(Prefijo, origen.LocalName, XmlDsigNamespaceUrl)
                : m_documento.CreateElement(origen.Prefix, origen.LocalName, origen.NamespaceURI);
            foreach (XmlAttribute atributo in origen.Attributes)
            {
                if (atributo.Name == "xmlns" || (atributo.Prefix == "xmlns" && atributo.Value == XmlDsigNamespaceUrl))
                    continue;
                destino.SetAttributeNode((XmlAttribute)m_documento.ImportNode(atributo, true));
            }
            foreach (XmlNode hijo in origen.ChildNodes)
            {
                if (hijo is XmlElement)
                    destino.AppendChild(ConPrefijo((XmlElement)hijo));
                else
                    destino.AppendChild(m_documento.ImportNode(hijo, true));
            }
            return destino;
        }

        // Forma canónica del elemento con los espacios de nombres que tiene en el documento.
        private static byte[] Canonico(XmlElement elemento, Transform c14n)
        {
            XmlDocument aparte = new XmlDocument();
            aparte.PreserveWhitespace = true;
            aparte.LoadXml(elemento.OuterXml);
            foreach (XmlNode ns in elemento.SelectNodes("namespace::*"))
            {
                if (ns.LocalName != "xml" && !aparte.DocumentElement.HasAttribute(ns.Name))
                    aparte.DocumentElement.SetAttribute(ns.Name, ns.Value);
            }
            c14n.LoadInput(aparte);
            MemoryStream salida = new MemoryStream();
            ((Stream)c14n.GetOutput(typeof(Stream))).CopyTo(salida);
            return salida.ToArray();
        }
    }
}
