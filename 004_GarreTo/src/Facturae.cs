using System;
using System.Collections.Generic;
using System.Xml;
using System.Xml.Schema;
using System.Xml.Serialization;
using GarreTo.XML;
using System.Security.Cryptography.X509Certificates;
using System.Runtime.InteropServices;
using GarreTo.XML.Facturae30;
using GarreTo.XML.Facturae31;
using GarreTo.XML.Facturae32;
using GarreTo;

using System.IO;
using System.Security.Cryptography.Xml;
using System.Security.Cryptography.Xml.Xades;
using SignedXml = System.Security.Cryptography.Xml.Xades.SignedXml;
using DataObject = System.Security.Cryptography.Xml.Xades.DataObject;
using Reference = System.Security.Cryptography.Xml.Reference;
using System.Security.Cryptography;

namespace GarreTo
{
    /// <summary>
    /// Clase principal que contiene las facturas y proporciona la utilidad para firmar y exportar los datos
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class Facturae : ICalculate
    {
        private X509Certificate2 cert;

        #region Miembros
              
        private GTCollectionList<Factura> m_facturas; 
        private InvoiceIssuerTypeType m_tipoemisor;
        private CurrencyCodeType m_tipomoneda = CurrencyCodeType.EUR;
        private Double? n_valorcambiomoneda = null;
        private IEntidad m_terceraparte;
        private Factoring m_cesionariofactoring;
        private IInterlocutor m_vendedor;
        private IInterlocutor m_comprador;
        private XmlElement[] m_extension;

        private double n_totalpagar;
        private double n_totalejecutar;
        private double n_totalfactura;

        private OcspValidator m_ocsp;

        private SignedXml signedXml;
        private XmlDocument xmlFactura;

        #endregion

        #region public funciones

        /// <summary>
        /// Establece en nulo la propiedad ValorCambioMoneda
        /// </summary>
        public void SetValorCambioNull()
        {
            n_valorcambiomoneda = null;
        }

        /// <summary>
        /// Determina si la propiedad ValorCambio es nula
        /// </summary>
        /// <returns> Si la propiedad ValorCambio es nula</returns>
        public bool IsValorCambioNull()
        {
            return n_valorcambiomoneda.HasValue == false;
        }


        [System.Runtime.InteropServices.ComVisible(false)]
        public override string ToString()
        {
            return base.ToString();
        }

        [System.Runtime.InteropServices.ComVisible(false)]
        public override bool Equals(object obj)
        {
            return base.Equals(obj);
        }

        [System.Runtime.InteropServices.ComVisible(false)]
        public override int GetHashCode()
        {
            return base.GetHashCode();
        }
        #endregion
        
        /// <summary>
        /// Instancia del objeto OcspValidator
        /// </summary>
        private OcspValidator OcspValidador
        {
            get
            {
                if (m_ocsp == null) { 
                    m_ocsp = new OcspValidator();
                    m_ocsp.Debug = true;
                }
                return m_ocsp;
            }
        }
        
        /// <summary>
        /// Añade un certificado raiz de confianza
        /// </summary>
        /// <param name="ruta">Ruta del certificado raiz</param>
        public void AddCertificadoConfianza(string ruta)
        {
            OcspValidador.AddCertificadoConfianza(ruta);
        }

        /// <summary>
        /// Colección de certificados de la firma electrónica
        /// </summary>
        public X509Certificate2Collection Certificados
        {
            get
            {
                X509Certificate2Collection bag = new X509Certificate2Collection();
                if (this.SignedXML != null && this.SignedXML.KeyInfo != null)
                {
                    foreach (KeyInfoClause keyInfo in this.SignedXML.KeyInfo)
                    {
                        KeyInfoX509Data keyInfoData = keyInfo as KeyInfoX509Data;
                        if (keyInfoData != null)
                        {
                            bag.AddRange(Utils.BuildBagOfCerts(keyInfoData, CertUsageType.Verification));
                        }
                    }
                }
                return bag;
            }
        }
                

        /// <summary>
        /// Representa la firma contenido en el documento XML
        /// </summary>
        internal SignedXml SignedXML
        {
            set { signedXml = value; }
            get { return signedXml; }
        }
        
        /// <summary>
        /// Representa el documento XML
        /// </summary>
        internal XmlDocument DocXML
        {
            set
            {
                xmlFactura = value;
                if (xmlFactura != null)
                {
                    xmlFactura.PreserveWhitespace = true;
                    signedXml = new SignedXml(xmlFactura);
                    XmlNodeList list = xmlFactura.GetElementsByTagName("ds:Signature");
                    if (list.Count == 1)
                    {
                        signedXml.LoadXml((XmlElement)(list[0]));
                    
                    }
                }else{
                    signedXml = null;
                }
            }
            get { return xmlFactura; }
        }
        
        /// <summary>
        /// Devuelve una colección (GTCollectionList) de los Detalles del documento
        /// </summary>
        public IGTCollection Facturas
        {
            get { return m_facturas; }
        }

        /// <summary>
        /// Inicializa una nueva instancia del objeto Facturae
        /// </summary>

        public Facturae()
        {
            m_facturas = new GTCollectionList<Factura>();
        }

        /// <summary>
        /// Realiza la comprobación del estado del certificado digital mediante el protocolo Ocsp
        /// </summary>
        /// <param name="urlServidor">Dirección URI del servidor Ocsp</param>
        /// <returns>Estado del certificado digital</returns>
        public OcspValidator.CodigoError ValidarOCSP(string urlServidor)
        {
            OcspValidator.CodigoError codigoError = OcspValidator.CodigoError.SIN_REALIZAR_VALIDACION;
            OcspValidador.URLOcsp = urlServidor;
            OcspValidador.Debug = true;

            foreach (object keyinfo in this.signedXml.KeyInfo)
            {
                if (keyinfo is KeyInfoX509Data)
                {
                    foreach (X509Certificate2 certificates in ((KeyInfoX509Data)keyinfo).Certificates)
                    {
                        Org.BouncyCastle.X509.X509CertificateParser parser = new Org.BouncyCastle.X509.X509CertificateParser();
                        Org.BouncyCastle.X509.X509Certificate X509Cert = parser.ReadCertificate(certificates.RawData);
                        parser = null;
                        codigoError = OcspValidador.validarOCSP(X509Cert);
                        // The first certificate that does not validate decides the result; a later one does not hide it.
                        if (codigoError != OcspValidator.CodigoError.OK_CERTIFICADO_VALIDADO) return codigoError;
                    }
                }
            }
            return codigoError;
        }

        /// <summary>
        /// Obtiene el tipo de persona
        /// </summary>
        /// <param name="entidad">Entidad</param>
        /// <returns>Tipo de persona</returns>
        internal static PersonTypeCodeType getTipoPersona(IEntidad entidad)
        {
            PersonTypeCodeType person = PersonTypeCodeType.Fisica;
            if (entidad is PersonaFisica)
            {
                person = PersonTypeCodeType.Fisica;
            }
            else if (entidad is PersonaJuridica)
            {
                person = PersonTypeCodeType.Juridica;
            }
            else
            {
                Util.LanzaExcepcion("El tipo de persona debe ser jurídica o física, ref- 1.4.1.1.");
            }
            return person;
        }

        /// <summary>
        /// Obtiene el tipo de residencia
        /// </summary>
        /// <param name="entidad">Entidad</param>
        /// <returns>Tipo de residencia</returns>
        internal static ResidenceTypeCodeType getTipoResidencia(IEntidad entidad)
        {
            ResidenceTypeCodeType resident = ResidenceTypeCodeType.Residente;
            switch (entidad.TipoResidencia)
            {
                case ResidenceTypeCodeType.Residente:
                    resident = ResidenceTypeCodeType.Residente;
                    break;
                case ResidenceTypeCodeType.Extranjero:
                    resident = ResidenceTypeCodeType.Extranjero;
                    break;
                case ResidenceTypeCodeType.Union_Europea:
                    resident = ResidenceTypeCodeType.Union_Europea;
                    break;
            }
            return resident;
        }
        
        /// <summary>
        /// Añade una nueva factura a el objeto Facturae
        /// </summary>
        /// <param name="factura">Factura que se añade al documento</param>
        public void AddFactura(Factura factura)
        {
            if (factura != null)
            {
                factura.Facturae = this;
                m_facturas.Add(factura);
            }
        }

        /// <summary>
        /// Carga el certificado para realizar la firma del documento
        /// </summary>
        /// <param name="ruta">Ruta donde se encuentra el certificado</param>
        /// <param name="password">Contraseña del certificado</param>
        public void LoadCertificado(string ruta, string password)
        {
            cert = new X509Certificate2(ruta, password);
        }
        /// <summary>
        /// Valida el documento en base a la versión 3.1 de la especificación técnica
        /// </summary>
        public void Validar()
        {
            this.Calculate();
            GarreTo.XML.Facturae31.Facturae fac = XML.Facturae31.Facturae.ParseToFacturae(this);
            fac.Validate();
            fac = null;
        }

        /// <summary>
        /// Obtiene el documento sin exportarlo
        /// </summary>
        /// <param name="añadirfirma">    ¿Se desea firmar el documento?   </param>
        /// <param name="version">     Versión del esquema XML   </param>
        /// <returns>Memorystream que contiene los datos del documento</returns>
        public MemoryStream ConseguirDatos(bool añadirfirma, SchemaVersionType version)
        {
            MemoryStream stream = null;
            Calculate();
            switch (version)
            {
                case SchemaVersionType.Version30:
                    XML.Facturae30.Facturae fac30 = XML.Facturae30.Facturae.ParseToFacturae(this);
                    fac30.Validate();
                    stream = fac30.GetStream();
                    break;

                case SchemaVersionType.Version31:
                    XML.Facturae31.Facturae fac31 = XML.Facturae31.Facturae.ParseToFacturae(this);
                    fac31.Validate();
                    stream = fac31.GetStream();
                    break;
                case SchemaVersionType.Version32:
                    XML.Facturae32.Facturae fac32 = XML.Facturae32.Facturae.ParseToFacturae(this);
                    fac32.Validate();
                    stream = fac32.GetStream();
                    break;
            }

            if (añadirfirma)
            {
                FirmaXADES(stream);
            }

            return stream;
        }  

        /// <summary>
        /// Almacena el Facturae en la ruta especificada utilizando el esquema 3.2
        /// </summary>
        /// <param name="ruta">     Nombre del archivo que se creará     </param>
        /// <param name="añadirfirma">    ¿Se necesita añadir la firma en el archivo?   </param>
        public void Guardar(string ruta, bool añadirfirma)
        {
            Guardar(ruta, añadirfirma, GarreTo.SchemaVersionType.Version32);
        }

        /// <summary>
        /// Almacena el Facturae en la ruta especificada
        /// </summary>
        /// <param name="ruta">     Nombre del archivo que se creará     </param>
        /// <param name="añadirfirma">    ¿Se necesita añadir la firma en el archivo?   </param>
        /// <param name="version">    Versión del documento de Facturae  </param>
        public void Guardar(string ruta, bool añadirfirma, SchemaVersionType version)
        {
            Util.SaveStreamToFile(ConseguirDatos(añadirfirma, version), ruta);
        }

        /// <summary>
        /// Averigua la versión del esquema utilizado para crear el documento
        /// </summary>
        /// <param name="ruta">Ruta del documento</param>
        /// <returns>Valor de SchemaVersionType</returns>
        public static SchemaVersionType GetVersion(String ruta)
        {
            SchemaVersionType version = SchemaVersionType.Desconocido;
            if (File.Exists(ruta))
            {
                XmlDocument doc = new XmlDocument();
                doc.PreserveWhitespace = true;
                doc.Load(ruta);
                version = GetVersion(doc);
                doc = null;
            }
            return version;
        }
        /// <summary>
        /// Averigua la versión del esquema del XMLDocument
        /// </summary>
        /// <param name="doc">XmlDocument del documento</param>
        /// <returns>Versión del documento</returns>
        internal static SchemaVersionType GetVersion(XmlDocument doc)
        {
            XmlNode node = doc.FirstChild;
            bool seguir = node != null && node.NamespaceURI.Length == 0;
            while (seguir)
            {
                node = node.NextSibling;
                seguir = node != null && node.NamespaceURI.Length == 0;

            }
            String strNamespace = node != null ? node.NamespaceURI : String.Empty;
            node = null;
            SchemaVersionType version = SchemaVersionType.Desconocido;
            switch (strNamespace)
            {
                case "http://www.facturae.es/Facturae/2007/v3.0/Facturae":
                    version = SchemaVersionType.Version30;
                    break;
                case "http://www.facturae.es/Facturae/2007/v3.1/Facturae":
                    version = SchemaVersionType.Version31;
                    break;
                case "http://www.facturae.es/Facturae/2009/v3.2/Facturae":
                    version = SchemaVersionType.Version32;
                    break;
            }
            return version;
        }

        /// <summary>
        /// Carga un documento en base a un stream de datos
        /// </summary>
        /// <param name="ms">Memory stream con el documento</param>
        public void CargaFactura(MemoryStream ms)
        {
            XmlDocument doc = new XmlDocument();
            doc.PreserveWhitespace = true;
            doc.LoadXml(Util.GetStringFromMemoryStream(ms));
            Facturae fac = CargaFactura(doc);
            Copy(fac);
            fac = null;
            doc = null;
        }

        private void Copy(Facturae fac)
        {
            this.Comprador = fac.Comprador;
            this.Extension = fac.Extension;
            this.Factoring = fac.Factoring;
            this.TerceraParte = fac.TerceraParte;
            this.TipodeEmisor = fac.TipodeEmisor;
            this.TipoMoneda = fac.TipoMoneda;
            this.SignedXML = fac.SignedXML;
            this.DocXML = fac.DocXML;
            if (fac.TipoMoneda != GarreTo.CurrencyCodeType.EUR)
            {
                this.ValorCambioMoneda = fac.ValorCambioMoneda;
            }
            this.Vendedor = fac.Vendedor;
            foreach (Factura factu in fac.Facturas)
            {
                this.AddFactura(factu);
            }
        }

        private static Facturae CargaFactura(XmlDocument xmlDoc)
        {
            Facturae fac = null;
            XmlDocument doc2 = (XmlDocument)xmlDoc.Clone();
            XmlNodeList listanodofirma = xmlDoc.GetElementsByTagName("ds:Signature");
            if (listanodofirma.Count == 1)
            {
                listanodofirma[0].ParentNode.RemoveChild(listanodofirma[0]);
            }
            XmlSerializer xmlSerializer = null;
            XmlReader reader = new XmlTextReader(new StringReader(xmlDoc.OuterXml));
            SchemaVersionType type = GetVersion(xmlDoc);
            try
            {
                switch (type)
                {
                    case SchemaVersionType.Version30:
                        xmlSerializer = new XmlSerializer(typeof(GarreTo.XML.Facturae30.Facturae));
                        GarreTo.XML.Facturae30.Facturae fac30  = (GarreTo.XML.Facturae30.Facturae)xmlSerializer.Deserialize(reader);
                        fac30.Validate();
                        fac = fac30.ParseToFacturae();
                        fac30 = null;
                        break;
                    case SchemaVersionType.Version31:
                        xmlSerializer = new XmlSerializer(typeof(GarreTo.XML.Facturae31.Facturae));
                        GarreTo.XML.Facturae31.Facturae fac31  = (GarreTo.XML.Facturae31.Facturae)xmlSerializer.Deserialize(reader);
                        fac31.Validate();
                        fac = fac31.ParseToFacturae();
                        fac31 = null;
                        break;
                    case SchemaVersionType.Version32:
                        xmlSerializer = new XmlSerializer(typeof(GarreTo.XML.Facturae32.Facturae));
                        GarreTo.XML.Facturae32.Facturae fac32  = (GarreTo.XML.Facturae32.Facturae)xmlSerializer.Deserialize(reader);
                        fac32.Validate();
                        fac = fac32.ParseToFacturae();      
                        fac32 = null;
                        break;
                }

                fac.DocXML = doc2;
            }
            catch (Exception ex)
            {
                for (Exception e = ex; e.InnerException != null; e = e.InnerException)
                {
                    Console.WriteLine(e.StackTrace);
                }
            }
            finally
            {
                xmlSerializer = null;
                reader.Close();

            }

            return fac;
        }

        /// <summary>
        /// Carga un documento y lo interpreta
        /// </summary>
        /// <param name="ruta">Nombre del documento que se carga</param>
        public void CargaFactura(string ruta)
        {
            MemoryStream ms = new MemoryStream();
            Util.SaveFileToStream(ms, ruta);
            this.CargaFactura(ms);
            ms = null;
        }

        /// <summary>
        /// Fimar un archivo y añadir la firma al XML
        /// </summary>
        /// <param name="ruta">Nombre del archivo que se firmará</param>
        public void Firmar(string ruta)
        {
            MemoryStream ms = new MemoryStream();
            Util.SaveFileToStream(ms, ruta);
            ms.Seek(0, SeekOrigin.Begin);
            FirmaXADES(ms);
            File.Delete(ruta);
            Util.SaveStreamToFile(ms, ruta);
            ms = null;
        }

        /// <summary>
        /// Añade una firma a un Stream conteniendo un XML
        /// </summary>
        /// <param name="stream">Stream que se firmará</param>
        private void FirmaXADES(Stream stream)
        {
            XmlDocument doc = new XmlDocument();
            doc.PreserveWhitespace = true;
            doc.Load(stream);

            // Creamos una instancia de SignedXml
            SignedXml xad = new SignedXml(doc);

            // Creamos el Id de la firma
            xad.Signature.Id = "Signature";
            xad.SignedInfo.Id = "Signature-SignedInfo";

            Xades xades = new Xades();
            xades.SigningTime = DateTime.Now;
            xades.X509IssuerName = cert.IssuerName.Name.Replace(" E=", " EMAILADDRESS=");

            BigInt serial = new BigInt();
            serial.FromHexadecimal(cert.SerialNumber);
            xades.X509SerialNumber = serial.ToDecimal();
            serial = null;

            xades.Certificado = cert;

            //Añadimos el objeto a la firma
            DataObject obj = new DataObject();
            obj.Data = xades.GetXml(doc).ChildNodes;
            obj.XadesObject = xades;
            obj.Id = "ObjectData";

            xad.AddObject(obj);

            // Asignamos la clave privada al objeto de firma
            xad.SigningKey = cert.PrivateKey;

            // Referencias a los nodos para generar la firma
            Reference referenciaFactura = new Reference();

            referenciaFactura.Uri = "";

            xad.AddReference(referenciaFactura);

            Reference referenciaCertificado = new Reference();
            referenciaCertificado.Uri = "#Certificate1";

            xad.AddReference(referenciaCertificado);

            Reference referenciaPropiedades = new Reference();
            referenciaPropiedades.Type = "http://uri.etsi.org/01903/v1.3.2#SignedProperties";

            referenciaPropiedades.Uri = "#Signature-SignedPropertiesXades";

            xad.AddReference(referenciaPropiedades);

            // Creamos la transformación
            referenciaFactura.AddTransform(new XmlDsigEnvelopedSignatureTransform());

            KeyInfo keyInfo = new KeyInfo();
            keyInfo.Id = "Certificate1";

            keyInfo.AddClause(new KeyInfoX509Data(cert, X509IncludeOption.EndCertOnly));
            keyInfo.AddClause(new RSAKeyValue((RSA)cert.PrivateKey));
            xad.KeyInfo = keyInfo;
            
            // Calculamos la firma
            xad.ComputeSignature();
          

            doc.DocumentElement.AppendChild(doc.ImportNode(xad.GetXml(), true));
            stream.Seek(0, SeekOrigin.Begin);
            doc.Save(stream);
            doc = null;
        }

        /// <summary>
        /// Verifica la firma de la factura
        /// </summary>
        /// <param name="ruta">Ruta de la factura</param>
        /// <returns>La firma es válida</returns>
        public static Boolean VerificarFirma(string ruta)
        {
          
            bool ok = false;
            
            XmlDocument doc = new XmlDocument();
            doc.PreserveWhitespace = true;
            doc.Load(ruta);
            SignedXml signedXml = new SignedXml(doc);

            // Find the "Signature" node and create a new
            // XmlNodeList object.
            XmlNodeList nodeList = doc.GetElementsByTagName("ds:Signature");
            // Load the signature node.

            signedXml.LoadXml((XmlElement)(nodeList[0]));

            if(signedXml.SignedInfo.References.Count > 0){
                bool referenciafactura = false;
                bool referenciapropiedades = false;
                bool referenciacertificado = false;
                string idkeyinfo = signedXml.KeyInfo.Id;
                XmlNodeList list = ((XmlElement)(nodeList[0])).GetElementsByTagName("SignedProperties", "http://uri.etsi.org/01903/v1.3.2#");

                string idpropiedadesfirma = ((XmlElement)(list[0])).GetAttribute("Id");
                
                foreach (Reference refes in signedXml.SignedInfo.References)
                {
                    if (refes.Uri.Equals(string.Empty))
                    {
                        referenciafactura = true;
                    }
                    else if (refes.Uri.Equals("#" + idkeyinfo))
                    {
                        referenciacertificado = true;
                    }else if(refes.Uri.Equals("#" + idpropiedadesfirma)){
                        referenciapropiedades = true;
                    }
                }
                if (!referenciafactura || !referenciacertificado || !referenciapropiedades)
                {
                    if (!referenciafactura)
                    {
                        Util.LanzaExcepcion("La firma debe contener una referencia a -> Todos los elementos de la factura");
                    }
                    else if(!referenciacertificado)
                    {
                        Util.LanzaExcepcion("La firma debe contener una referencia a -> El certificado digital con el que se ha firmado incluido en el elemento “KeyInfo”");
                    }
                    else if (!referenciapropiedades)
                    {
                        Util.LanzaExcepcion("La firma debe contener una referencia a -> Los elementos de firma ubicados en el contenedor “SignedProperties”");
                    }
                }

            }
            else
            {
                Util.LanzaExcepcion("No se encuentran referencias en la firma");
            }
            XmlNodeList nodofirmatime = ((XmlElement)(nodeList[0])).GetElementsByTagName("SigningTime", "http://uri.etsi.org/01903/v1.3.2#");

            DateTime firmatime = DateTime.Parse(((XmlElement)(nodofirmatime[0])).InnerText);
            if(firmatime > DateTime.Now){
                Util.LanzaExcepcion("La fecha de firma es posterior a hoy");
            }
            int politica = -1;
            XmlNodeList listaNododepoliticaFirma = ((XmlElement)(nodeList[0])).GetElementsByTagName("Identifier", "http://uri.etsi.org/01903/v1.3.2#");
            foreach(XmlNode node in listaNododepoliticaFirma){
                if(node.ParentNode.LocalName.Equals("SigPolicyId")){
                    politica = node.InnerText.Equals("http://www.facturae.es/politica_de_firma_formato_facturae/politica_de_firma_formato_facturae_v3_0.pdf") ? 0 : politica;
                    politica = node.InnerText.Equals("http://www.facturae.es/politica_de_firma_formato_facturae/politica_de_firma_formato_facturae_v3_1.pdf") ? 1 : politica;
                }
            }
            if (politica == -1)
            {
                Util.LanzaExcepcion("El elemento SigPolicyId - Identifier  no hace referencia al documento http://www.facturae.es/politica_de_firma_formato_facturae/politica_de_firma_formato_facturae_v3_1.pdf");
            }
            XmlNodeList listaNodosPoliticaFirmaHash = ((XmlElement)(nodeList[0])).GetElementsByTagName("SigPolicyHash", "http://uri.etsi.org/01903/v1.3.2#");
            string politicaoid = string.Empty;
            string politicahash = string.Empty;
            foreach(XmlNode node in listaNodosPoliticaFirmaHash[0].ChildNodes){
                if(node.LocalName.Equals("DigestMethod")){
                    politicaoid = node.Attributes["Algorithm"].Value;
                }else if(node.LocalName.Equals("DigestValue")){
                    politicahash = node.InnerText;
                }
            }

            string hashpolitica = BitConverter.ToString(Convert.FromBase64String(politicahash)).Replace("-", "").ToUpper();          
            
            if(politica == 0){
                if (!hashpolitica.Equals(Properties.Resources.FACTURAE_30_MD5.ToUpper()) && !hashpolitica.Equals(Properties.Resources.FACTURAE_30_SHA1.ToUpper()) && !hashpolitica.Equals(Properties.Resources.FACTURAE_30_SHA2.ToUpper()))
                {
                    Util.LanzaExcepcion("El hash del archivo de politica de firma no coincide");
                }
            }
            else if(politica == 1){
                if (!hashpolitica.Equals(Properties.Resources.FACTURAE_31_MD5.ToUpper()) && !hashpolitica.Equals(Properties.Resources.FACTURAE_31_SHA1.ToUpper()) && !hashpolitica.Equals(Properties.Resources.FACTURAE_31_SHA2.ToUpper()))
                {
                    Util.LanzaExcepcion("El hash del archivo de politica de firma no coincide");
                }
            }
     

            // Check the signature and return the result.
            ok = signedXml.CheckSignature();

            return ok;
        }

        /// <summary>
        /// Comprueba la firma del documento
        /// </summary>
        /// <param name="ruta">Ruta del documento</param>
        /// <returns>La firma es válida</returns>
        public Boolean VerificarFirmaCOM(string ruta)
        {
            return VerificarFirma(ruta);
        }

        #region propiedades
        /// <summary>
        /// Total a ejecutar por el cliente
        /// </summary>
        public Double TotalAEjecutar
        {
            get { return n_totalejecutar; }
            internal set { n_totalejecutar = value; }
        }

        /// <summary>
        /// Total a pagar por el cliente
        /// </summary>
        public Double TotalAPagar
        {
            get { return n_totalpagar; }
            internal set { n_totalpagar = value; }
        }
        /// <summary>
        /// Total de la factura
        /// </summary>
        public Double TotalFactura
        {
            get { return n_totalfactura; }
            internal set { n_totalfactura = value; }
        }

        /// <summary>
        /// Devuelve el identificador de xml
        /// </summary>
        internal String BatchIdentifier
        {
            get { 
                return Vendedor.IdentificacionFiscal+((Factura)Facturas[0]).NumeroFactura+((Factura)Facturas[0]).NumeroSerie; 
            }
        }


        /// <summary>
        /// Obtiene o establece el valor del cambio de moneda para utilizar otra distinta del EURO
        /// </summary>
        public Double ValorCambioMoneda
        {
            get { return n_valorcambiomoneda.Value; }
            set { n_valorcambiomoneda = value; }
        }

        /// <summary>
        /// Código que indica el tipo de emisor de la factura
        /// </summary>
        public InvoiceIssuerTypeType TipodeEmisor
        {
            get { return m_tipoemisor; }
            set { m_tipoemisor = value; }
        }


        /// <summary>
        /// Código que indica el tipo de moneda, por defecto el tipo será EURO está contemplada la opción
        /// de ofrecer más opciones de cambio de moneda
        /// </summary>
        public CurrencyCodeType TipoMoneda
        {
            get { return m_tipomoneda; }
            set { m_tipomoneda = value; }
        }

        /// <summary>
        /// Obtiene el objeto que representa a la entidad del Factoring (Cesionario)
        /// </summary>
        public Factoring Factoring
        {
            get { return m_cesionariofactoring; }
            set { m_cesionariofactoring = value; }
        }
        /// <summary>
        /// Obtiene el objeto que representa a la entidad del tercero
        /// </summary>
        public IEntidad TerceraParte
        {
            get { return m_terceraparte; }
            set { m_terceraparte = value; }
        }

        /// <summary>
        /// Obtiene o establece el interlocutor que vende los productos (Vendedor)
        /// </summary>
        public IInterlocutor Vendedor
        {
            get { return m_vendedor; }
            set { m_vendedor = value; }
        }

        /// <summary>
        /// Obtiene o establece el interlocutor que compra los productos (Comprador)
        /// </summary>
        public IInterlocutor Comprador
        {
            get { return m_comprador; }
            set { m_comprador = value; }
        }

        /// <summary>
        /// Obtiene o establece la extensión para elementos de los interlocutores
        /// </summary>
        public XmlElement[] Extension
        {
            get { return m_extension; }
            set { m_extension = value; }
        }
        #endregion

        /// <summary>
        /// Calcula los totales de las facturas en base a las líneas
        /// </summary>
        public virtual void Calculate()
        {
            TotalAEjecutar = 0;
            TotalAPagar = 0;
            TotalFactura = 0;
            foreach (Factura factura in Facturas)
            {
                factura.Calculate();
                TotalAEjecutar += factura.TotalAEjecutar;
                TotalAPagar += factura.TotalAPagar;
                TotalFactura += factura.TotalFactura;
            }
        }

    }
}
