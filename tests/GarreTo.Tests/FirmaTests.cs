/*
 * Tests XAdES signing end to end with self-signed certificates from Certificados. FacturaFirmada
 * creates a PFX in a new folder, loads it and saves the sample invoice signed, returning the
 * folder so a test can add more files beside it. The tests check that the signature is present and
 * verifies, that its signing time falls within the last five minutes, that an already-saved file
 * can be signed afterwards, and that editing a total after signing makes verification fail.
 */
using System;
using System.IO;
using System.Text.RegularExpressions;
using GarreTo;
using Xunit;

namespace GarreTo.Tests
{
    public class FirmaTests
    {
        private static string FacturaFirmada(out string carpeta)
        {
            carpeta = Datos.Carpeta();
            string pfx = Certificados.Nuevo("Firmante", null).GuardaPfx(carpeta);
            string ruta = Path.Combine(carpeta, "A0001.xml");
            Facturae facturae = Datos.Factura();
            facturae.LoadCertificado(pfx, Certificados.Clave);
            // The true argument asks for a signed save; the test below expects a ds:Signature
            // element in the file.
            facturae.Guardar(ruta, true);
            return ruta;
        }

        [Fact]
        public void FirmaConXadesYVerificaLaFirma()
        {
            string carpeta;
            string ruta = FacturaFirmada(out carpeta);
            Assert.Contains("<ds:Signature", File.ReadAllText(ruta));
            Assert.True(Facturae.VerificarFirma(ruta));
            // La hora de la firma lleva la zona de la máquina, no una fija.
            string hora = Regex.Match(File.ReadAllText(ruta), "SigningTime>([^<]+)<").Groups[1].Value;
            // The time is parsed with its own offset and converted to UTC, so any machine zone
            // passes as long as the instant lies within the last five minutes.
            Assert.InRange(DateTimeOffset.Parse(hora).UtcDateTime, DateTime.UtcNow.AddMinutes(-5), DateTime.UtcNow);

            // Firmar un fichero ya guardado añade la firma igual.
            string otra = Path.Combine(carpeta, "A0002.xml");
            Facturae facturae = Datos.Factura();
            facturae.Guardar(otra, false);
            facturae.LoadCertificado(Certificados.Nuevo("Otro", null).GuardaPfx(carpeta), Certificados.Clave);
            // Signs a file that was first saved unsigned, using a second, unrelated self-signed
            // certificate.
            facturae.Firmar(otra);
            Assert.True(facturae.VerificarFirmaCOM(otra));
        }

        [Fact]
        public void LaFirmaNoValeSiCambiaLaFactura()
        {
            string carpeta;
            string ruta = FacturaFirmada(out carpeta);
            // A one-cent change to the signed total must be enough to break verification.
            File.WriteAllText(ruta, File.ReadAllText(ruta).Replace("<InvoiceTotal>46.80<", "<InvoiceTotal>46.90<"));
            Assert.False(Facturae.VerificarFirma(ruta));
        }
    }
}
