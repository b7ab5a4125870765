/*
 * Builds the XAdES QualifyingProperties block for an XML signature as a detached element tree that
 * the caller inserts elsewhere. Callers fill SigningTime, X509IssuerName, X509SerialNumber,
 * Certificado and optionally SignedXml, then call GetXml. GetXml stores the target document in a
 * field that both CreateNode helpers use, so each element belongs to that document. The
 * certificate digest is written only when a SignedXml is attached; the policy and role entries are
 * fixed literals.
 */
using System;
using System.IO;
using System.Xml.Serialization;


namespace System.Security.Cryptography.Xml.Xades
{

    internal class Xades
    {

        public const string XmlXadesNamespaceUrl = "http://uri.etsi.org/01903/v1.3.2#";

        /// <summary>
        /// Set at the start of GetXml and read by both CreateNode overloads. The helpers must not
        /// run before that assignment.
        /// </summary>
        private System.Xml.XmlDocument documento;
        /// <summary>
        /// Written as yyyy-MM-ddTHH:mm:ss plus an offset such as +01:00. DateTimeOffset takes that
        /// offset from the value's Kind: UTC gives +00:00, while Local or Unspecified gives the
        /// machine's local offset.
        /// </summary>
        private DateTime t_signingTime;
        private SignedXml m_signedXml;
        private string s_X509IssuerName = string.Empty;
        private string s_X509SerialNumber = string.Empty;
        public System.Security.Cryptography.X509Certificates.X509Certificate m_certificado;

        public DateTime SigningTime
        {
            get { return t_signingTime; }
            set { t_signingTime = value; }
        }

        public string X509IssuerName
        {
            get { return s_X509IssuerName; }
            set { s_X509IssuerName = value; }
        }

        public string X509SerialNumber
        {
            get { return s_X509SerialNumber; }
            set { s_X509SerialNumber = value; }

        }

        public System.Security.Cryptography.X509Certificates.X509Certificate Certificado
        {
            get { return m_certificado; }
            set { m_certificado = value; }
        }

        internal SignedXml SignedXml
        {
            get { return m_signedXml; }
            set { m_signedXml = value; }
        }


        public System.Xml.XmlElement GetXml(System.Xml.XmlDocument doc)
        {

            documento = doc;

            // Create XAdES node - XadesObject in document

            System.Xml.XmlElement root = doc.CreateElement("ds", "XadesNode", XmlXadesNamespaceUrl);
            // The root uses the ds prefix bound to the XAdES namespace; every child uses the xades
            // prefix. The Target and Id values are fixed strings and are not taken from the
            // SignedXml.
            System.Xml.XmlElement qualifyingProps = CreateNode("QualifyingProperties", root);
            
            qualifyingProps.SetAttribute("Target", "#Signature");
            System.Xml.XmlElement signedProps = CreateNode("SignedProperties", qualifyingProps);
            signedProps.SetAttribute("Id", "Signature-SignedPropertiesXades");
            System.Xml.XmlElement signedSignatureProps = CreateNode("SignedSignatureProperties", signedProps);
            
            //signed signature properties - signing time
            System.Xml.XmlElement signingTime = CreateNode("SigningTime", signedSignatureProps, new DateTimeOffset(t_signingTime).ToString("yyyy'-'MM'-'dd'T'HH':'mm':'sszzz", System.Globalization.CultureInfo.InvariantCulture));
            
            //signed signature properties - signing certificate
            System.Xml.XmlElement signingCertificate = CreateNode("SigningCertificate", signedSignatureProps);
            System.Xml.XmlElement cert = CreateNode("Cert", signingCertificate);

            // When a SignedXml is present, m_certificado must also be set; otherwise
            // GetRawCertData is called on null.
            if (m_signedXml != null)
            {
                // create a Memory Stream to hold the certificate
                MemoryStream ms = new MemoryStream();

                // create a byte-array to hold the raw data
                byte[] certArray;
                
                // get the raw data from the certificate
                certArray = m_certificado.GetRawCertData();

                // write the raw data to the MemoryStream
                ms.Write(certArray, 0, certArray.Length);
                
                // reset the position of the Stream to the beginning
                ms.Seek(0, SeekOrigin.Begin);

                // The Reference hashes its stream from the current position, so the Seek to the
                // start is required; without it the digest would cover no bytes. The digest
                // therefore covers the certificate's raw DER bytes. Only the children of the
                // generated Reference element are copied into CertDigest, such as DigestMethod and
                // DigestValue.
                Reference refI = new Reference(ms);
                refI.SignedXml = m_signedXml;
                refI.UpdateHashValue(null, null);                
                System.Xml.XmlElement certDigest = CreateNode("CertDigest", cert);
                certDigest.InnerXml = refI.GetXml(doc).InnerXml;

            }

            // IssuerSerial is emitted even when CertDigest was skipped, and it follows CertDigest
            // inside Cert.
            System.Xml.XmlElement issuerSerial = CreateNode("IssuerSerial", cert);
            // These two elements are built directly in the XML-DSig namespace because CreateNode
            // always applies the xades prefix and namespace.
            System.Xml.XmlElement issuerName = documento.CreateElement("ds", "X509IssuerName", "http://www.w3.org/2000/09/xmldsig#");
            System.Xml.XmlElement serialNumber = documento.CreateElement("ds", "X509SerialNumber", "http://www.w3.org/2000/09/xmldsig#");
            
            // InnerXml parses the value as markup, so an issuer name containing an unescaped < or
            // & throws an XmlException here.
            issuerName.InnerXml = s_X509IssuerName;
            serialNumber.InnerXml = s_X509SerialNumber;

            issuerSerial.AppendChild(issuerName);
            issuerSerial.AppendChild(serialNumber);

            // signed signature properties - signature policy identifier
            System.Xml.XmlElement signaturePolicyIdentifier = CreateNode("SignaturePolicyIdentifier", signedSignatureProps);
            // The policy identifier, description and hash are constants. Changing the Identifier
            // without the matching SigPolicyHash makes them disagree.
            System.Xml.XmlElement signaturePolicyId = CreateNode("SignaturePolicyId", signaturePolicyIdentifier);
            System.Xml.XmlElement sigPolicyId = CreateNode("SigPolicyId", signaturePolicyId);
            CreateNode("Identifier", sigPolicyId, "http://www.facturae.es/politica_de_firma_formato_facturae/politica_de_firma_formato_facturae_v3_1.pdf");
            CreateNode("Description", sigPolicyId, "Política de firma electrónica para facturación electrónica con formato Facturae");
            System.Xml.XmlElement sigPolicyHash = CreateNode("SigPolicyHash", signaturePolicyId);
            // Each element in this fragment declares xmlns:ds itself so that InnerXml can parse it
            // without an enclosing declaration.
            sigPolicyHash.InnerXml = "<ds:DigestMethod Algorithm=\"http://www.w3.org/2000/09/xmldsig#sha1\" xmlns:ds=\"http://www.w3.org/2000/09/xmldsig#\" /><ds:DigestValue  xmlns:ds=\"http://www.w3.org/2000/09/xmldsig#\" >Ohixl6upD6av8N7pEvDABhEL6hM=</ds:DigestValue>";

            //Signed Properties - signer role
            System.Xml.XmlElement signerRole = CreateNode("SignerRole", signedSignatureProps);
            System.Xml.XmlElement claimedRoles = CreateNode("ClaimedRoles", signerRole);
            CreateNode("ClaimedRole", claimedRoles, "emisor");

            return root;

        }

        // Create a node
        private System.Xml.XmlElement CreateNode(string Name, System.Xml.XmlElement parent)
        {
            // Creates an empty xades-prefixed element in the XAdES namespace and appends it as the
            // last child of parent.
            System.Xml.XmlElement elem = documento.CreateElement("xades", Name, XmlXadesNamespaceUrl);
            parent.AppendChild(elem);

            return elem;
        }

        // Create a node and set its value
        private System.Xml.XmlElement CreateNode(string Name, System.Xml.XmlElement parent, string value)
        {
            // The name has no prefix, so the prefix is set afterwards to match the other overload.
            // InnerText escapes the value instead of parsing it as markup.
            System.Xml.XmlElement elem = (System.Xml.XmlElement)documento.CreateNode(System.Xml.XmlNodeType.Element, Name, XmlXadesNamespaceUrl);
            elem.Prefix = "xades";
            elem.InnerText = value;
            parent.AppendChild(elem);
            return elem;
        }

        public void WriteXml(System.Xml.XmlWriter writer)
        {

        }

        public void ReadXml(System.Xml.XmlReader reader)
        {

        }

        public System.Xml.Schema.XmlSchema GetSchema()
        {
            return null;
        }

    }

}
