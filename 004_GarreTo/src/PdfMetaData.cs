/*
 * Carries the metadata and signature details used when a PDF is signed. Title, author, subject and
 * keywords feed the PDF Info dictionary through getMetaData. They also feed an XMP packet through
 * getStreamedMetaData, which builds on getMetaData so the two always match. The three Firma fields
 * hold the reason, contact and location of the signature.
 */
using System;
using System.IO;
using System.Runtime.InteropServices;
using System.util;
using iTextSharp.text.xml.xmp;

namespace GarreTo
{
    /// <summary>
    /// Metadatos que PdfUtil.FirmaPdf escribe en el documento (diccionario Info y XMP) y datos de
    /// la firma (razón, contacto y lugar).
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class PdfMetaData
    {
        private string s_titulo;
        private string s_autor;
        private string s_asunto;
        private string s_palabrasclave;
        /// <summary>
        /// The Firma fields are not part of getMetaData, so they never reach the Info dictionary or
        /// the XMP packet.
        /// </summary>
        private string s_firmarazon;
        private string s_firmacontacto;
        private string s_firmalocalizacion;

        public string Titulo
        {
            get { return s_titulo; }
            set { s_titulo = value; }
        }

        public string Autor
        {
            get { return s_autor; }
            set { s_autor = value; }
        }

        public string Asunto
        {
            get { return s_asunto; }
            set { s_asunto = value; }
        }

        public string PalabrasClave
        {
            get { return s_palabrasclave; }
            set { s_palabrasclave = value; }
        }

        public string FirmaRazon
        {
            get { return s_firmarazon; }
            set { s_firmarazon = value; }
        }

        public string FirmaContacto
        {
            get { return s_firmacontacto; }
            set { s_firmacontacto = value; }
        }

        public string FirmaLocalizacion
        {
            get { return s_firmalocalizacion; }
            set { s_firmalocalizacion = value; }
        }

        /// <summary>
        /// Entradas del diccionario Info del PDF; las vacías no se escriben.
        /// </summary>
        internal INullValueDictionary<string, string> getMetaData()
        {
            // Null or empty fields are left out. For example, an object with only Titulo set
            // yields a dictionary with just the Title entry, and one with nothing set yields an
            // empty dictionary.
            NullValueDictionary<string, string> info = new NullValueDictionary<string, string>();
            if (!string.IsNullOrEmpty(s_titulo)) info["Title"] = s_titulo;
            if (!string.IsNullOrEmpty(s_autor)) info["Author"] = s_autor;
            if (!string.IsNullOrEmpty(s_asunto)) info["Subject"] = s_asunto;
            if (!string.IsNullOrEmpty(s_palabrasclave)) info["Keywords"] = s_palabrasclave;
            return info;
        }

        /// <summary>
        /// Los mismos metadatos como paquete XMP.
        /// </summary>
        internal byte[] getStreamedMetaData()
        {
            MemoryStream ms = new MemoryStream();
            // XmpWriter writes into the memory stream. Close finishes the packet before ToArray
            // copies the bytes out.
            XmpWriter xmp = new XmpWriter(ms, getMetaData());
            xmp.Close();
            return ms.ToArray();
        }
    }
}
