using System;
using System.Collections;
using System.Runtime.InteropServices;
using iTextSharp.text;
using iTextSharp.text.pdf;
using Org.BouncyCastle.Crypto;
using System.Collections.ObjectModel;
using System.Security.Cryptography.X509Certificates;
using System.IO;
using System.Xml;


namespace GarreTo
{
    /// <summary>
    /// Clase utilizada para el manejo de documentos Facturae en formato PDF
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class PdfUtil
    {
        /// <summary>
        /// Stays null until LoadPdfFile runs or PdfStream is set. Every method that builds a
        /// PdfReader reads it.
        /// </summary>
        private MemoryStream ms_pdf;
        private PdfAttachStreamCollection lst_attach;
        
        /// <summary>
        /// Constructor por defecto del objeto PdfUtil
        /// </summary>
        /// <returns>PdfUtil</returns>
        public PdfUtil()
        {
            // The attachment list is created here and never reassigned, so Attachments is never
            // null.
            lst_attach = new PdfAttachStreamCollection();
        }

        /// <summary>
        /// Stream que contiene el Documento PDF cargado
        /// </summary>
        /// <value></value>
        /// <returns>Memory Stream</returns>
        public MemoryStream PdfStream
        {
            get { return ms_pdf; }
            set { ms_pdf = value; }
        }

        private void GetAttachments()
        {
            iTextSharp.text.pdf.PdfReader pdfreader = new iTextSharp.text.pdf.PdfReader(this.ms_pdf.GetBuffer());
            
            PdfObject dataObj;
            // Walks the object numbers of the cross-reference table, from 0 up to XrefSize - 2.
            for (int k = 0; k < (pdfreader.XrefSize - 1); k++)
            {
                dataObj = pdfreader.GetPdfObject(k);
                
                // Embedded files are recognised by whether the object's text form contains the
                // EmbeddedFile name. Null entries and non-stream objects are skipped.
                if (dataObj != null && dataObj.IsStream() && dataObj.ToString().Contains(iTextSharp.text.pdf.PdfName.Embeddedfile.ToString()))
                {
                    
                    
                    PdfStream stream = (PdfStream)(dataObj);
                    // GetStreamBytes returns the stream after its filters are decoded, so the
                    // attachment holds the file content rather than the compressed data.
                    byte[] b = PdfReader.GetStreamBytes((PrStream)(stream));
                    MemoryStream mem = new MemoryStream();
                    mem.Write(b, 0, b.Length);
                    mem.Seek(0, SeekOrigin.Begin);
                    mem.Flush();
                    // Extracted attachments get no name or description. They are appended to
                    // lst_attach marked as already in the document, so ProcesarAdjuntos does not
                    // embed them again and the next load drops them.
                    this.AddAttachFile(mem, null, null);
                    lst_attach[lst_attach.Count - 1].b_incrustado = true;
                    mem = null;
				    
                    stream = null;
                    dataObj = null;
                }
            }
            
            pdfreader.Close();
            pdfreader = null;
        }

        /// <summary>
        /// Firma Electrónicamente el documento PDF
        /// </summary>
        /// <param name="rutacertificado">Ruta del Certificado PKCS12</param>
        /// <param name="password">Password del Certificado</param>
        /// <param name="metadatos">Metadatos utilizados en la firma</param>
        /// <returns>void</returns>
        public void FirmaPdf(string rutacertificado, string password, PdfMetaData metadatos)
        {

            Cert certificado = null;

            // The path is checked before loading so that a missing file is reported with its own
            // message.
            if (!File.Exists(rutacertificado))
            {
                Util.LanzaExcepcion("No existe el certificado" + rutacertificado);
            }

            try
            {
                certificado = new Cert(rutacertificado, password);
            }
            catch (Exception ex)
            {

                Util.LanzaExcepcion("Error cargando certificado." + ex.Message.ToString());
            }


            PdfReader pdfreader = new PdfReader(this.ms_pdf.ToArray());
            MemoryStream baos = new MemoryStream();
            // Append mode is off, so the stamper rewrites the whole file instead of adding an
            // incremental update. Any signature already in the document will not cover the new
            // bytes.
            PdfStamper stamper = PdfStamper.CreateSignature(pdfreader, baos, '\0', null, false);
            // The writer must leave baos open when the stamper closes, because the signed bytes
            // are read from it afterwards.
            stamper.Writer.CloseStream = false;

            //Grabamos los Metadatos
            if (metadatos != null)
            {
                // The Info dictionary and XMP stream are written when the stamper closes, so they
                // must be set before Close.
                stamper.MoreInfo = metadatos.getMetaData();
                stamper.XmpMetadata = metadatos.getStreamedMetaData();
            }
            
            PdfSignatureAppearance signatureappearance = stamper.SignatureAppearance;
            // The private key and chain come from the certificate file loaded above.
            signatureappearance.SetCrypto(certificado.Akp, certificado.Chain, null, PdfSignatureAppearance.WincerSigned);
            
            // Reason, contact and location are stored in the signature dictionary and are read
            // back by GetFirmas as Razon and Localizacion.
            if (metadatos != null){
                signatureappearance.Reason = metadatos.FirmaRazon;
                signatureappearance.Contact = metadatos.FirmaContacto;
                signatureappearance.Location = metadatos.FirmaLocalizacion;
            }
            
            // The visible signature is drawn on page 1 in PDF points measured from the lower-left
            // corner. The box is 250-100 = 150 wide and 150-100 = 50 high. A null field name lets
            // the library choose the field name.
            signatureappearance.SetVisibleSignature(new Rectangle(100, 100, 250, 150), 1, null);
            // Close is where the signature is computed and embedded, so the metadata, crypto and
            // appearance settings above must all be set before this call.
            stamper.Close();

            // The signed document replaces the loaded one. Later calls such as GetFirmas read
            // these bytes.
            this.ms_pdf = new MemoryStream();
            byte[] b = baos.GetBuffer();
            this.ms_pdf.Write(b, 0, b.Length);
        }

        /// <summary>
        /// Incrustamos los documentos Adjuntos a la matriz de adjuntos del documento PDF.
        /// Método utilizado para cuando modificamos los objetos adjuntos del documento PDF.
        /// </summary>
        public void ProcesarAdjuntos()
        {
            MemoryStream baos = new MemoryStream();
            PdfReader rd = new PdfReader(this.ms_pdf.ToArray());
            // PdfStamper works on a copy in baos. ms_pdf is only replaced once the stamper is
            // closed.
            PdfStamper pst = new PdfStamper(rd, baos);
            PdfWriter pdfw = pst.Writer;
            // Keeps baos open after pst.Close so its contents can be copied into ms_pdf.
            pdfw.CloseStream = false;

            if (lst_attach != null)
            {
                // Only the items not yet in the document are written; the stamper keeps the ones
                // GetAttachments extracted when the file was loaded and the ones embedded before.
                foreach (PdfAttachmentStream fil in this.lst_attach)
                {
                    if (!fil.b_incrustado) pdfw.AddFileAttachment(fil.Descripcion, fil.ToArray(), "", fil.Nombre);
                }
            }
            pst.Close();
            foreach (PdfAttachmentStream fil in this.lst_attach) fil.b_incrustado = true;
            pdfw = null;
            // The loaded document is replaced by the stamped one. The attachment list keeps its
            // items, all now marked as in the document.
            this.ms_pdf = new MemoryStream();
            byte[] b = baos.ToArray();
            this.ms_pdf.Write(b, 0, b.Length);

        }

        /// <summary>
        /// Permite guardar en un fichero el Documento PDF en memoria
        /// </summary>
        /// <param name="ruta">Ruta del fichero donde se guardará el PDF</param>
        /// <returns>void</returns>
        public void SaveToFile(string ruta)
        {
            // Does nothing when no document has been loaded.
            if (ms_pdf != null)
            {
                // Any existing file at the path is removed before the stream is written.
                if (File.Exists(ruta))
                {
                    File.Delete(ruta);
                }
                
                Util.SaveStreamToFile(ms_pdf, ruta);
            }
        }

        /// <summary>
        /// Añade un objeto MemoryStream como objeto adjunto a la matriz del Documento PDF
        /// </summary>
        /// <param name="stream">Objeto MemoryStream a Añadir</param>
        /// <param name="nombrearchivo">Nombre del Archivo Adjunto</param>
        /// <param name="descripcion">Descripción del Archivo Adjunto</param>
        /// <returns>void</returns
        public void AddAttachFile(MemoryStream stream, string nombrearchivo, string descripcion)
        {
            PdfAttachmentStream newstream = new PdfAttachmentStream(stream);
            newstream.Nombre = nombrearchivo;
            newstream.Descripcion = descripcion;
            lst_attach.Add(newstream);
        }

        /// <summary>
        /// Añade un Archivo como objeto adjunto a la matriz del Documento PDF
        /// </summary>
        /// <param name="ruta">Ruta del Archivo a Añadir</param>
        /// <param name="nombrearchivo">Nombre del Archivo Adjunto</param>
        /// <param name="descripcion">Descripción del Archivo Adjunto</param>
        /// <returns>void</returns
        public void AddAttachFile(string ruta, string nombrearchivo, string descripcion)
        {
            // A missing file is ignored and nothing is added.
            if (File.Exists(ruta))
            {
                PdfAttachmentStream newstream = new PdfAttachmentStream();
                newstream.Nombre = nombrearchivo;
                newstream.Descripcion = descripcion;
                Util.SaveFileToStream(newstream, ruta);
                lst_attach.Add(newstream);
            }
        }

        /// <summary>
        /// Permite Cargar un Archivo PDF
        /// </summary>
        /// <param name="ruta">Ruta del Archivo PDF</param>
        /// <returns>void</returns
        public void LoadPdfFile(string ruta)
        {
            // A missing file is ignored, and any previously loaded document stays in place.
            if (File.Exists(ruta))
            {
                this.ms_pdf = new MemoryStream();
                Util.SaveFileToStream(this.ms_pdf, ruta);
                // The attachments of the document loaded before are dropped; added ones not yet
                // embedded stay.
                for (int k = lst_attach.Count - 1; k >= 0; k--) { if (lst_attach[k].b_incrustado) lst_attach.RemoveAt(k); }
                GetAttachments();
            }
        }

        /// <summary>
        /// Matriz con los objetos en Memoria de los Documentos adjuntos al Documento PDF
        /// </summary>
        /// <value></value>
        /// <returns>PdfAttachStreamCollection</returns>
        public PdfAttachStreamCollection Attachments
        {
            get { return lst_attach;}
        }

        /// <summary>
        /// Obtenemos las Firmas del Documento Facturae
        /// </summary>
        /// <param ></param>
        /// <returns>PdfSignatureCollection</returns
        public PdfSignatureCollection GetFirmas()
        {
            // Requires a loaded document. With ms_pdf null this throws NullReferenceException.
            PdfReader reader = new PdfReader(ms_pdf.ToArray());
            AcroFields af = reader.AcroFields;
            PdfSignatureCollection mSig = new PdfSignatureCollection();
            
            System.Collections.Generic.IList<string> names = af.GetSignatureNames();
            
            // When the document has no signatures, an empty collection is returned.
            for (int k = 0; k < names.Count; ++k)
            {
                string name = names[k];
                Console.WriteLine("Signature name: " + name);
                Console.WriteLine("Signature covers whole document: "
                + af.SignatureCoversWholeDocument(name));
                Console.WriteLine("Document revision: " + af.GetRevision(name)
                + " of " + af.TotalRevisions);
                
                // The stored validity comes from pk.Verify, which checks the signed bytes against
                // the signature. Trust in the signer's certificate chain is not evaluated in this
                // method.
                PdfPkcs7 pk = af.VerifySignature(name);
                Console.WriteLine("Fecha firma : " + pk.SignDate.ToString("dd/MM/yyyy mm:hh"));
                Console.WriteLine("Verificar : " + pk.Verify().ToString());
                Console.WriteLine("Subject: "
                + PdfPkcs7.GetSubjectFields(pk.SigningCertificate));
                
                PdfSignature mpdfsignature = new PdfSignature();
                mpdfsignature.Nombre = name;
                mpdfsignature.IncluyeTodoDoc = af.SignatureCoversWholeDocument(name);
                mpdfsignature.Revision = af.GetRevision(name);
                mpdfsignature.Revisiones = af.TotalRevisions;
                mpdfsignature.Fecha = pk.SignDate;
                mpdfsignature.Razon = pk.Reason;
                mpdfsignature.Localizacion = pk.Location;
                mpdfsignature.EsValida = pk.Verify();
                
                // Properties holds the signer's subject fields as returned by GetFields.
                mpdfsignature.setProperties(new Hashtable((IDictionary)PdfPkcs7.GetSubjectFields(pk.SigningCertificate).GetFields()));
                // Converts the BouncyCastle certificate to a .NET X509Certificate2 through its DER
                // encoding.
                mpdfsignature.Certificado = new X509Certificate2(pk.SigningCertificate.GetEncoded());

                pk = null;
                mSig.Add(mpdfsignature);
                mpdfsignature = null;
            }
            return mSig;
        }

        /// <summary>
        /// Hidden from COM so the AutoDual interface exposes only the PDF operations.
        /// </summary>
        [ComVisible(false)]
        public override string ToString()
        {
            return base.ToString();
        }

        [ComVisible(false)]
        public override bool Equals(object obj)
        {
            return base.Equals(obj);
        }

        [ComVisible(false)]
        public override int GetHashCode()
        {
            return base.GetHashCode();
        }
    }

    /// <summary>
    /// Representación de clase de los valores de un certificado digital.
    /// </summary>
    public class PdfSignature
    {
        #region Propiedades Privadas
        private Hashtable m_props;
        private X509Certificate2 c_cert;
        private string s_namefirma;
        private DateTime d_fecha;
        private bool b_alldocument;
        private int n_numrevision;
        private int n_revisions;
        private bool b_isvalid;
        private string s_razon;
        private string s_localizacion;
        #endregion
        /// <summary>
        /// Nombre de la firma Electrónica
        /// </summary>
        /// <value></value>
        /// <returns>string</returns
        public string Nombre
        {
            get { return this.s_namefirma; }
            set { this.s_namefirma = value; }
        }

        /// <summary>
        /// Fecha de la firma Electrónica
        /// </summary>
        /// <value></value>
        /// <returns>DateTime</returns
        public DateTime Fecha
        {
            get { return d_fecha; }
            set { d_fecha = value; }
        }

        /// <summary>
        /// Indica si la firma Electrónica es de todo el documento
        /// </summary>
        /// <value></value>
        /// <returns>bool</returns
        public bool IncluyeTodoDoc
        {
            get { return b_alldocument; }
            set { b_alldocument = value; }
        }

        /// <summary>
        /// Indica si la Firma validad el certificado contenido dentro de la misma.
        /// </summary>
        /// <value></value>
        /// <returns>bool</returns
        public bool EsValida
        {
            get { return b_isvalid; }
            set { b_isvalid = value; }
        }

        /// <summary>
        /// Número de revisión del Documento
        /// </summary>
        /// <value></value>
        /// <returns>int</returns
        public int Revision
        {
            get { return n_numrevision; }
            set { n_numrevision = value; }
        }

        /// <summary>
        /// Número de revisiones del Documento
        /// </summary>
        /// <value></value>
        /// <returns>int</returns
        public int Revisiones
        {
            get { return n_revisions; }
            set { n_revisions = value; }
        }

        /// <summary>
        /// Localización Geográfica de la firma Electrónica
        /// </summary>
        /// <value></value>
        /// <returns>string</returns
        public string Localizacion
        {
            get { return s_localizacion; }
            set { s_localizacion = value; }
        }

        /// <summary>
        /// Motivación de la firma Electrónica
        /// </summary>
        /// <value></value>
        /// <returns>string</returns
        public string Razon
        {
            get { return s_razon; }
            set { s_razon = value; }
        }

        /// <summary>
        /// Certificado utilizado en la firma Electrónica
        /// </summary>
        /// <value></value>
        /// <returns>X509Certificate2</returns
        public X509Certificate2 Certificado
        {
            get { return c_cert; }
            set { c_cert = value; }
        }

        internal void setProperties(Hashtable mHash)
        {
            m_props = mHash;
        }

        /// <summary>
        /// Campos del certificado digital.
        /// </summary>
        /// <value></value>
        /// <returns>Hastable</returns
        public Hashtable Properties
        {
            get { return m_props; }

        }
    }

    /// <summary>
    /// Clase de manejo de objetos en Memoria como memorystream de documento adjunto
    /// </summary>
    public class PdfAttachmentStream : MemoryStream
    {
        private string s_descripcion;
        private string s_nombre;
        // True once the attachment is in the document of its PdfUtil (read on load or embedded).
        internal bool b_incrustado;

        /// <summary>
        /// Constructor por Defecto de la clase
        /// </summary>
        /// <returns>void</returns
        public PdfAttachmentStream()
            : base()
        {
        }

        /// <summary>
        /// Constructor de la clase con un objeto MemoryStream especificado
        /// </summary>
        /// <returns>void</returns
        public PdfAttachmentStream(MemoryStream mem)
            : base()
        {
            // Copies the source's Length bytes, whatever the source's position.
            // The caller's stream is not kept, and this stream is left positioned at its end.
            this.SetLength(mem.Length);
            this.Write(mem.ToArray(), 0, (int)mem.Length);
        }

        /// <summary>
        /// Descripción del Archivo Adjunto
        /// </summary>
        /// <value></value>
        /// <returns>string</returns
        public string Descripcion
        {
            get { return this.s_descripcion; }
            set { this.s_descripcion = value; }
        }

        /// <summary>
        /// Nombre del Archivo Adjunto
        /// </summary>
        /// <value></value>
        /// <returns>string</returns
        public string Nombre
        {
            get { return this.s_nombre; }
            set { this.s_nombre = value; }
        }

        /// <summary>
        /// Gets Facturae version from stream.
        /// </summary>
        /// <returns>SchemaVersionType</returns
        public SchemaVersionType GetVersion()
        {
            SchemaVersionType retval = SchemaVersionType.Desconocido;
            
            XmlDocument mdoc = new XmlDocument();
            // With no resolver, DTDs and external entities referenced by the attachment are not
            // fetched.
            mdoc.XmlResolver = null;
            // Parses the text produced by ToString, so the attachment must be a complete XML
            // document.
            mdoc.LoadXml(this.ToString());
            retval = Facturae.GetVersion(mdoc);
            
            mdoc = null;
            
            return retval;
        }

        /// <summary>
        /// Evalua si la stream es de tipo Facturae (true / false)
        /// </summary>
        /// <returns>bool</returns
        public bool IsFacturae()
        {
            XmlDocument mdoc = new XmlDocument();
            mdoc.XmlResolver = null;
            mdoc.LoadXml(this.ToString());                        
            XmlElement mrootelement = mdoc.DocumentElement;
            // The check expects FileHeader as the root's first child and SchemaVersion as
            // FileHeader's first child. Insignificant whitespace is dropped when loading, so
            // indentation does not shift FirstChild.
            if (mrootelement.HasChildNodes && mrootelement.FirstChild.Name.Equals("FileHeader"))
            {
                XmlNode mfilerootelement = mrootelement.FirstChild;
                if (mfilerootelement.HasChildNodes && mfilerootelement.FirstChild.Name.Equals("SchemaVersion"))
                {
                    if (mfilerootelement.FirstChild.InnerText != null)
                    {
                        // A version lookup is done only when that header structure is present.
                        if (Facturae.GetVersion(mdoc) == SchemaVersionType.Desconocido)
                        {
                            Util.LanzaExcepcion("No se reconoce la versión de facturae"+mfilerootelement.FirstChild.InnerText);
                        }
                    }
                }
                mfilerootelement = null;
            }
            mrootelement = null;
            mdoc = null;
            // Every path that completes returns true. The structure checks only decide whether the
            // version is examined.
            return true;
        }

        /// <summary>
        /// Stream en formato de String
        /// </summary>
        /// <value></value>
        /// <returns>string</returns
        public override string ToString()
        {
            return Util.GetStringFromMemoryStream(this);
        }
    }

    /// <summary>
    /// Representación de una matriz de Streams adjuntos al documento Facturae.
    /// </summary>
    public class PdfAttachStreamCollection : Collection<PdfAttachmentStream>
    {
    }

    /// <summary>
    /// Representación de una matriz de firmas electrónicas del documento Facturae.
    /// </summary>
    public class PdfSignatureCollection : Collection<PdfSignature>
    {
        
    }

}
