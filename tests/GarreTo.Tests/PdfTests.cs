using System;
using System.Drawing;
using System.IO;
using GarreTo;
using iTextSharp.text;
using iTextSharp.text.pdf;
using Xunit;

namespace GarreTo.Tests
{
    public class PdfTests
    {
        private static string Pdf(string carpeta)
        {
            string ruta = Path.Combine(carpeta, "factura.pdf");
            using (FileStream fs = File.Create(ruta))
            {
                Document documento = new Document();
                PdfWriter.GetInstance(documento, fs);
                documento.Open();
                documento.Add(new Paragraph("Factura A0001"));
                documento.Close();
            }
            return ruta;
        }

        // Un PDF guardado acaba en %%EOF y, si acaso, un salto de línea: sin ceros de relleno detrás.
        private static bool TerminaEnEof(byte[] pdf)
        {
            return System.Text.Encoding.ASCII.GetString(pdf).TrimEnd('\r', '\n').EndsWith("%%EOF");
        }

        [Fact]
        public void AdjuntaLaFacturaAlPdfYLoFirma()
        {
            string carpeta = Datos.Carpeta();
            string xml = Path.Combine(carpeta, "A0001.xml");
            Datos.Factura().Guardar(xml, false);

            PdfUtil pdf = new PdfUtil();
            pdf.LoadPdfFile(Pdf(carpeta));
            pdf.AddAttachFile(xml, "A0001.xml", "Factura electrónica");
            pdf.ProcesarAdjuntos();
            Assert.True(TerminaEnEof(pdf.PdfStream.ToArray()));
            PdfMetaData metadatos = new PdfMetaData();
            metadatos.Titulo = "Factura A0001";
            metadatos.FirmaRazon = "Emisión";
            pdf.FirmaPdf(Certificados.Nuevo("Firmante", null).GuardaPfx(carpeta), Certificados.Clave, metadatos);
            string salida = Path.Combine(carpeta, "firmada.pdf");
            pdf.SaveToFile(salida);

            PdfUtil leido = new PdfUtil();
            leido.LoadPdfFile(salida);
            Assert.Single(leido.Attachments);
            Assert.True(leido.Attachments[0].IsFacturae());
            Assert.Equal(SchemaVersionType.Version32, leido.Attachments[0].GetVersion());
            PdfSignatureCollection firmas = leido.GetFirmas();
            Assert.Single(firmas);
            Assert.True(firmas[0].EsValida);
            Assert.Equal("Emisión", firmas[0].Razon);

            // Un adjunto corto se incrusta con sus bytes, sin el relleno del búfer que lo guarda.
            File.WriteAllText(Path.Combine(carpeta, "nota.txt"), "Nota");
            pdf = new PdfUtil();
            pdf.LoadPdfFile(Pdf(carpeta));
            pdf.AddAttachFile(Path.Combine(carpeta, "nota.txt"), "nota.txt", "Nota");
            pdf.ProcesarAdjuntos();
            pdf.SaveToFile(salida);
            leido = new PdfUtil();
            leido.LoadPdfFile(salida);
            Assert.Equal("Nota", leido.Attachments[0].ToString());

            // El documento y el adjunto también pueden darse en un MemoryStream hecho sobre un array.
            pdf = new PdfUtil();
            pdf.PdfStream = new MemoryStream(File.ReadAllBytes(salida));
            pdf.AddAttachFile(new MemoryStream(File.ReadAllBytes(xml)), "A0001.xml", "Factura electrónica");
            pdf.ProcesarAdjuntos();
            Assert.True(TerminaEnEof(pdf.PdfStream.ToArray()));

            // Un PDF cargado con su adjunto guarda ese y los que se le añaden, cada uno una vez, aunque se
            // procese tras cada añadido; y otro PDF cargado después en el mismo objeto trae solo los suyos.
            pdf = new PdfUtil();
            pdf.LoadPdfFile(salida);
            pdf.AddAttachFile(xml, "A0001.xml", "Factura electrónica");
            pdf.ProcesarAdjuntos();
            pdf.AddAttachFile(Path.Combine(carpeta, "nota.txt"), "otra.txt", "Otra nota");
            pdf.ProcesarAdjuntos();
            string conTres = Path.Combine(carpeta, "contres.pdf");
            pdf.SaveToFile(conTres);
            leido = new PdfUtil();
            leido.LoadPdfFile(conTres);
            Assert.Equal(3, leido.Attachments.Count);
            leido.LoadPdfFile(salida);
            Assert.Single(leido.Attachments);
        }

        [Fact]
        public void HaceElCodigoPdf417DeLaFactura()
        {
            string xml = Path.Combine(Datos.Carpeta(), "A0001.xml");
            Datos.Factura().Guardar(xml, false);
            Bitmap codigo = Util.CreateBarCodeFromFile(xml);
            Assert.True(codigo.Width > 100 && codigo.Height > 10);
            stdole.IPicture imagen = new Util().CreateBarCodeFromStreamCOM(new MemoryStream(File.ReadAllBytes(xml)));
            Assert.True(imagen.Width > 0);
        }
    }
}
