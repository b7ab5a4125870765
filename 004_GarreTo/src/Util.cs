using System;
using System.Text;
using System.IO;
using System.Xml.XPath;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Resources;
using stdole;
using GarreTo.XML;
using System.Runtime.InteropServices;
using System.Security.Cryptography;


namespace GarreTo
{
    /// <summary>
    /// Clase de código frecuentemente usado.
    /// </summary>
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComVisible(true)]
    public class Util
    {


        /// <summary>
        /// Comprueba si una fecha tiene valor nulo.
        /// </summary>
        /// <param name="dt"></param>
        /// <returns></returns>
        internal static bool IsXmlDateNull(DateTime dt)
        {
            // An unset XML date deserializes as DateTime's default, 1 January of year 1 at
            // midnight, so that value counts as null.
            return dt.Equals(DateTime.MinValue);
        }

        /// <summary>
        /// Crea un fichero fisico con un resource de tipo XSD.
        /// </summary>
        /// <param name="path"></param>
        /// <param name="resource"></param>
        internal static void CreateSchemaFile(String path, String resource)
        {
            StreamWriter writer = File.CreateText(path);
            writer.Write(resource);
            writer.Flush();
            writer.Close();
            writer = null;
        }

        /// <summary>
        /// Parea a string d con dos decimales para poder validar con el XSD.
        /// </summary>
        /// <param name="d"></param>
        /// <returns></returns>
        internal static string ParseTwoDecimals(double d)
        {
            string s;
            // Rounds to three decimals, then drops the last digit: 1.2345 gives "1.235", then
            // "1.23". The comma is replaced so the XSD sees a dot under comma-decimal cultures.
            s = d.ToString("0.000").Replace(",", ".");
            return s.Substring(0, s.Length - 1);

        }
        /// <summary>
        /// Parea a string d con cuatro decimales para poder validar con el XSD.
        /// </summary>
        /// <param name="d"></param>
        /// <returns></returns>
        internal static string ParseFourDecimals(double d)
        {
           string s;
            // Same scheme with five digits cut to four: 0.123456 gives "0.12346", then "0.1234".
            s = d.ToString("0.00000").Replace(",", ".");
            return s.Substring(0, s.Length - 1);
        }

        /// <summary>
        /// Parea a string d con seis decimales para poder validar con el XSD.
        /// </summary>
        /// <param name="d"></param>
        /// <returns></returns>
        internal static string ParseSixDecimals(double d)
        {
            string s;
            // Same scheme with seven digits cut to six.
            s = d.ToString("0.0000000").Replace(",", ".");
            return s.Substring(0, s.Length - 1);
        }

        /// <summary>
        /// Reducirá un valor nulable de tipo Double a dos decimales.
        /// </summary>
        /// <param name="d"></param>
        /// <returns></returns>
        internal static Nullable<Double> TwoDecimals(Nullable<Double> d)
        {
            Nullable<Double> result = null;
            if (d.HasValue)
            {
                string s;
                // Formatted and parsed in the current culture, so no separator swap is needed
                // here.
                s = d.Value.ToString("0.000");
                result = double.Parse(s.Substring(0, s.Length - 1));
            }
            return result;
        }

        /// <summary>
        /// Reducirá el valor que se le pasa a dos decimales.
        /// </summary>
        /// <param name="d"></param>
        /// <returns></returns>
        internal static Double TwoDecimals(Double d)
        {
            string s;
            s = d.ToString("0.000");
            return double.Parse(s.Substring(0, s.Length - 1));
        }

        /// <summary>
        /// Reducirá el valor que se le pasa a cuatro decimales.
        /// </summary>
        /// <param name="d"></param>
        /// <returns></returns>
        internal static Double FourDecimals(Double d)
        {
            string s;
            s = d.ToString("0.00000");
            return Double.Parse(s.Substring(0, s.Length - 1));
        }

        /// <summary>
        /// Reducirá el valor que se le pasa a seis decimales.
        /// </summary>
        /// <param name="d"></param>
        /// <returns></returns>
        internal static Double SixDecimals(Double d)
        {
            string s;
            s = d.ToString("0.0000000");
            return Double.Parse(s.Substring(0, s.Length - 1));
        }

        /// <summary>
        /// Parsea un string de un valor numerico del tipo inglés a un double.
        /// </summary>
        /// <param name="str"></param>
        /// <returns></returns>
        internal static double ParseToDouble(string str)
        {
            // Dots become commas before parsing, so this expects a culture whose decimal separator
            // is a comma.
            return Double.Parse(str.Replace(".", ","));
        }

        /// <summary>
        /// Compara dos valores doubles si superan una cifra es que no estan equilibrados.
        /// </summary>
        /// <param name="d1"></param>
        /// <param name="d2"></param>
        /// <returns></returns>
        internal static bool EsIgual(Double d1, Double d2)
        {
            // Both values are cut to two decimals first, then accepted within 0.02: 10.00 against
            // 10.019 gives 10.00 - 10.01 = -0.01, which counts as equal.
            double dif = Util.TwoDecimals(d1) - Util.TwoDecimals(d2);
            if ((-0.020 < dif) && (dif < 0.020))
                return true;
            return false;
        }


        /// <summary>
        /// Devuelve los namespace necesarios para crear el XML.
        /// </summary>
        internal static XmlSerializerNamespaces XmlNameSpaces
        {
            get
            {
                XmlSerializerNamespaces ns
                    = new XmlSerializerNamespaces();
                // Every call builds a new set that maps the "fe" prefix to the Facturae namespace.
                ns.Add("fe","http://www.facturae.es/Facturae/2009/v3.2/Facturae");
                return ns;
            }
        }


        internal static void SaveStreamToFile(MemoryStream ms, string FileName)
        {
            try
            {
                FileStream fs = File.OpenWrite(FileName);
                // OpenWrite does not truncate an existing file, so the length is set first to drop
                // any old tail.
                fs.SetLength(ms.Length);
                ms.Seek(0, SeekOrigin.Begin);
                // GetBuffer can be longer than the stream's data; only fs.Length bytes, the
                // stream's length, are written.
                fs.Write(ms.GetBuffer(), 0, (int)fs.Length);
                fs.Flush();
                fs.Close();
                fs = null;
            }
            catch (Exception ex)
            {
                // Write failures reach the caller, so a file that was not written is not taken as saved.
                LanzaExcepcion(ex.Message);
            }
        }

        internal static void SaveFileToStream(MemoryStream ms, string FileName)
        {
            byte[] buf = File.ReadAllBytes(FileName);
            // Bytes are written at the stream's current position, and the position is left at the
            // end.
            ms.SetLength(buf.Length);
            ms.Write(buf, 0, buf.Length);
            buf = null;
        }


        internal static void Logger(ExceptionType type, string message)
        {
          
        }



        internal static void LanzaExcepcion(string message)
        {
            throw new Exception(message);
        }


        internal static void CompruebaLicencia()
        {
        }


        public static System.Drawing.Bitmap CreateBarCodeFromFile(string ruta)
        {
            // The file text is Base64-encoded before encoding, so the barcode carries only ASCII.
            return CreateBarCode(Encode(File.ReadAllText(ruta)));           
        }

        public static System.Drawing.Bitmap CreateBarCodeFromStream(MemoryStream stream)
        {
            return CreateBarCode(Encode(Encoding.UTF8.GetString(stream.ToArray())));
        }

        private static System.Drawing.Bitmap CreateBarCode(string texto)
        {

            iTextSharp.text.pdf.BarcodePdf417 pdf417 = new iTextSharp.text.pdf.BarcodePdf417();
            // Macro PDF417 allows the text to be split into numbered segments.
            pdf417.Options = iTextSharp.text.pdf.BarcodePdf417.PDF417_USE_MACRO;
            pdf417.ErrorLevel = 5;
            string s = texto;
            // Segment count rounds up: 2500 characters give 2 plus 1, so 3 segments, the last of
            // 500.
            int cp = s.Length / 1000;
            if (s.Length % 1000 != 0)
                cp++;
            pdf417.MacroSegmentCount = cp;
            pdf417.MacroFileId = "00";
            for (int k = 0; k < cp; ++k)
            {
                pdf417.MacroSegmentId = k;
                int length = 1000;
                // The final segment takes whatever is left when under 1000 characters.
                if (s.Length - 1000 * k < 1000)
                    length = s.Length - 1000 * k;
                pdf417.SetText(s.Substring(
                    1000 * k, length));
            }
            return new System.Drawing.Bitmap(pdf417.CreateDrawingImage(System.Drawing.Color.Black, System.Drawing.Color.White).Encode(SkiaSharp.SKEncodedImageFormat.Png, 100).AsStream());

        }


        private static string ParseHexToDec(String Hex)
        {
            double Dec = 0.0;


            // Walks from the rightmost digit with a weight of 16^position: "1F" gives 15 + 1*16 =
            // 31. It accumulates in a double, so very long inputs lose precision.
            for (int loop = Hex.Length - 1; loop >= 0; loop--)
            {
                int CharDec = int.Parse(
                    Hex[loop].ToString(),
                    System.Globalization.NumberStyles.AllowHexSpecifier
                    );
                int CharPos = Hex.Length - (loop + 1);
                double CharComp = CharDec * Math.Pow(16, CharPos);
                Dec += CharComp;
            }

            return Dec.ToString("0");
        }


        private static void CompruebaHash()
        {

        }

        internal static string Encode(string str)
        {
            // UTF-8 keeps non-ASCII characters such as accents intact through the Base64 round
            // trip with Decode.
            return System.Convert.ToBase64String(Encoding.UTF8.GetBytes(str));
        }

        internal static string Decode(string str)
        {
            return Encoding.UTF8.GetString(System.Convert.FromBase64String(str));
        }

        public static string GetStringFromMemoryStream(MemoryStream m)
        {
            // Null or empty streams return null rather than an empty string.
            if (m == null || m.Length == 0)
                return null;
            m.Flush();
            // Rewinds so reading starts at the beginning whatever the caller left.
            m.Position = 0;
            StreamReader sr = new StreamReader(m);
            return sr.ReadToEnd();
        }

        public static MemoryStream GetMemoryStreamFromString(string s)
        {
            // Null or empty input returns null, not an empty stream.
            if (s == null || s.Length == 0)
                return null;
            MemoryStream m = new MemoryStream();
            // The writer is not disposed because that would close the returned stream.
            StreamWriter sw = new StreamWriter(m);
            sw.Write(s);
            sw.Flush();
            // Position is left at the end of the data; readers must rewind first.
            return m;
        }


        public IPicture CreateBarCodeFromFileCOM(string ruta)
        {
            // Converts the Bitmap to an OLE picture so VB6/COM clients can display it.
            return (IPicture)Microsoft.VisualBasic.Compatibility.VB6.Support.ImageToIPicture(CreateBarCodeFromFile(ruta));
        }

        public IPicture CreateBarCodeFromStreamCOM(MemoryStream stream)
        {
            return (IPicture)Microsoft.VisualBasic.Compatibility.VB6.Support.ImageToIPicture(CreateBarCodeFromStream(stream));
        }

        /// <summary>
        /// Kept out of the AutoDual COM interface.
        /// </summary>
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
}
