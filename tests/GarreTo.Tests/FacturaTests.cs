/*
 * xUnit tests of the invoice model: totals from Calculate, a save-and-load round trip for each
 * schema version, validation of mandatory data and correction codes, and refusal to load a file
 * whose stored total disagrees with its lines. Every test starts from Datos.Factura, so the
 * expected figures follow from that sample: 44.10 taxable, plus 9.45 VAT, less 6.75 withheld,
 * gives 46.80.
 */
using System;
using System.IO;
using System.Xml;
using GarreTo;
using Xunit;

namespace GarreTo.Tests
{
    public class FacturaTests
    {
        [Fact]
        public void CalculaLosTotalesDeLaFactura()
        {
            Facturae facturae = Datos.Factura();
            facturae.Calculate();
            Factura factura = (Factura)facturae.Facturas[0];
            // 10 x 5 = 50, -10 % = 45 bruto; -2 % pronto pago = 44.10; IVA 21 % de 45 = 9.45; IRPF 15 % de 45 = 6.75
            Assert.Equal(45, factura.TotalBruto, 6);
            Assert.Equal(44.1, factura.TotalBrutoAntesdeTasas, 6);
            Assert.Equal(9.45, factura.TotalImpuestoRepercutidos.Value, 6);
            Assert.Equal(6.75, factura.TotalImpuestoRetenidos, 6);
            // 44.10 + 9.45 − 6.75 = 46.80; with a single invoice the amount to execute equals that
            // total.
            Assert.Equal(46.8, factura.TotalFactura, 6);
            Assert.Equal(46.8, facturae.TotalAEjecutar, 6);
        }

        /// <summary>
        /// Runs once per schema version, pairing it with the root namespace the saved file must
        /// carry.
        /// </summary>
        [Theory]
        [InlineData(SchemaVersionType.Version30, "http://www.facturae.es/Facturae/2007/v3.0/Facturae")]
        [InlineData(SchemaVersionType.Version31, "http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
        [InlineData(SchemaVersionType.V_3_2, "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
        public void GuardaYCargaCadaVersion(SchemaVersionType version, string espacio)
        {
            string ruta = Path.Combine(Datos.Carpeta(), "A0001.xml");
            Datos.Factura().Guardar(ruta, false, version);

            XmlDocument doc = new XmlDocument();
            doc.Load(ruta);
            Assert.Equal(espacio, doc.DocumentElement.NamespaceURI);
            // GetVersion must recover, from the file alone, the version the file was saved with.
            Assert.Equal(version, Facturae.GetVersion(ruta));

            Facturae cargada = new Facturae();
            cargada.CargaFactura(ruta);
            cargada.Calculate();
            Factura factura = (Factura)cargada.Facturas[0];
            Assert.Equal("A0001", factura.NumeroFactura);
            Assert.Equal("Cliente Ejemplo SA", ((InterlocutorJuridico)cargada.Comprador).RazonSocial);
            // The country was set as CountryType.ES; after loading it must compare equal to
            // CountryType.SPAIN.
            Assert.Equal(CountryType.SPAIN, ((InterlocutorJuridico)cargada.Comprador).Direccion.Pais);
            Assert.Equal(46.8, factura.TotalFactura, 6);
            Assert.Equal("ES7620770024003102575766", ((Vencimiento)factura.Vencimientos[0]).CuentaCredito.IBAN);

            // La tasa del descuento general y los gastos financieros son opcionales: sin ellos carga igual.
            File.WriteAllText(ruta, File.ReadAllText(ruta).Replace("<DiscountRate>2.0000</DiscountRate>", "").Replace("<TotalFinancialExpenses>0.00</TotalFinancialExpenses>", ""));
            // A fresh instance, so the second load cannot reuse data from the first.
            cargada = new Facturae();
            cargada.CargaFactura(ruta);
            Assert.Equal("A0001", ((Factura)cargada.Facturas[0]).NumeroFactura);

            // En una carpeta que no existe no se escribe nada, y quien guarda se entera.
            string sinCarpeta = Path.Combine(Datos.Carpeta(), "NoExiste", "A0001.xml");
            Assert.ThrowsAny<Exception>(() => Datos.Factura().Guardar(sinCarpeta, false, version));
            Assert.False(File.Exists(sinCarpeta));
        }
    
        [Fact]
        public void ValidaLaFacturaYExigeLosDatosObligatorios()
        {
            Facturae facturae = Datos.Factura();
            // Passes with complete data; Validar reports problems by throwing.
            facturae.Validar();

            ((InterlocutorJuridico)facturae.Comprador).RazonSocial = null;
            Exception error = Assert.ThrowsAny<Exception>(() => facturae.Validar());
            // The message must name both the missing XML element and its reference label.
            Assert.Contains("CorporateName", error.Message);
            Assert.Contains("ref- 2.2.", error.Message);

            // Una rectificativa vale con el criterio (01 a 04) y su descripción, en cada versión; si no casan, no.
            facturae = Datos.Factura();
            Factura factura = (Factura)facturae.Facturas[0];
            factura.ClaseFactura = InvoiceClassType.Rectificativa;
            factura.Rectificacion = new Rectificacion();
            factura.Rectificacion.MetodoCorreccion = CorrectionMethodType.Rectificacion_por_diferencias;
            factura.Rectificacion.DescripcionMetodoCorreccion = GarreTo.XML.CorrectionMethodDescriptionType.Rectificaciónpordiferencias;
            // A matching method and description must let ConseguirDatos build the data without
            // throwing in all three versions.
            foreach (SchemaVersionType version in new[] { SchemaVersionType.Version30, SchemaVersionType.Version31, SchemaVersionType.Version32 })
                facturae.ConseguirDatos(false, version);
            // The method now says integral while the description still says differences, so the
            // pair no longer matches.
            factura.Rectificacion.MetodoCorreccion = CorrectionMethodType.Rectificacion_integra;
            Assert.Contains("ref- 3.1.1.5.4.", Assert.ThrowsAny<Exception>(() => facturae.Validar()).Message);
        }

        [Fact]
        public void NoCargaUnaFacturaConLosTotalesDescuadrados()
        {
            string ruta = Path.Combine(Datos.Carpeta(), "A0001.xml");
            // Saves unsigned, with the default schema version.
            Datos.Factura().Guardar(ruta, false);
            // The trailing "<" limits the replacement to the element's exact text, so only the
            // stored total changes, not the lines it is computed from.
            File.WriteAllText(ruta, File.ReadAllText(ruta).Replace("<InvoiceTotal>46.80<", "<InvoiceTotal>50.00<"));
            Assert.ThrowsAny<Exception>(() => new Facturae().CargaFactura(ruta));
        }
    }
}
