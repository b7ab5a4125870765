/*
 * Supplies the fixed sample invoice that every test saves, loads, validates or signs, and a fresh
 * temporary folder for each test's files. Factura returns a new object tree on each call, so a
 * test may change one copy without touching another. The line and discount figures set here are
 * the inputs that FacturaTests checks against: 10 units at 5, a 10 % line discount, 21 % VAT, 15 %
 * IRPF and a 2 % invoice-level discount.
 */
using System;
using System.IO;
using GarreTo;

namespace GarreTo.Tests
{
    /// <summary>
    /// Una factura como la que arma 003 (FacturaE.vb): vendedor y comprador jurídicos, una línea con
    /// IVA, recargo, descuento comercial e IRPF, descuento por pronto pago y un vencimiento por transferencia.
    /// </summary>
    internal static class Datos
    {
        /// <summary>
        /// Builds one Facturae holding a single Factura with one line and one payment.
        /// </summary>
        internal static Facturae Factura()
        {
            Facturae facturae = new Facturae();
            facturae.Vendedor = Interlocutor("B12345678", "Servicios Nornelor SL", "Valencia");
            facturae.Comprador = Interlocutor("A87654321", "Cliente Ejemplo SA", "Madrid");

            Factura factura = new Factura();
            factura.NumeroFactura = "A0001";
            factura.LenguajeFactura = LanguageCodeType.Spanish;
            factura.TipoMoneda = CurrencyCodeType.EUR;
            factura.TipoFactura = InvoiceDocumentTypeType.Factura;
            factura.ClaseFactura = InvoiceClassType.Original;
            // A fixed issue date keeps the saved XML the same whichever day the test runs.
            factura.FechaExpedicion = new DateTime(2024, 3, 15);

            Descuento prontoPago = new Descuento();
            prontoPago.Razon_Descripcion = "DtoPPago";
            // Invoice-level discount, applied after the line discount: 45 less 2 % gives 44.10.
            prontoPago.Porcentaje = 2;
            factura.AddDescuento(prontoPago);

            LineaFactura linea = new LineaFactura();
            linea.Cantidad = 10;
            linea.CodigoArticulo = "ART1";
            linea.DescripcionArticulo = "Reparación";
            // 10 × 5 = 50, which the 10 % commercial discount below brings down to 45.
            linea.PrecioUnitarioSinImpuesto = 5;
            ImpuestoRepercutido iva = new ImpuestoRepercutido();
            iva.TipoTasa = TaxTypeCodeType.IVA;
            iva.Porcentaje = 21;
            // With no surcharge, VAT at 21 % of 45, that is 9.45, is the only tax charged.
            iva.RecargoEquivalencia = 0;
            linea.AddImpuestoRepercutido(iva);
            Descuento comercial = new Descuento();
            comercial.Razon_Descripcion = "Dto Comercial";
            comercial.Porcentaje = 10;
            linea.AddDescuento(comercial);
            ImpuestoRetenido irpf = new ImpuestoRetenido();
            irpf.TipoTasa = TaxTypeCodeType.IRPF;
            // Withholding at 15 % of 45 takes 6.75 off the total.
            irpf.Porcentaje = 15;
            linea.AddImpuestoRetenido(irpf);
            factura.AddLinea(linea);

            CuentaBancaria cuenta = new CuentaBancaria();
            cuenta.IBAN = "ES7620770024003102575766";
            cuenta.CodigoEntidad = "2077";
            cuenta.CodigoOficina = "0024";
            Vencimiento vencimiento = new Vencimiento();
            vencimiento.FormaPago = PaymentMeansType.Transferencia;
            vencimiento.FechaPago = new DateTime(2024, 4, 15);
            vencimiento.Importe = 47.7;
            vencimiento.CuentaCredito = cuenta;
            // The same account object serves as both the credit and the debit account.
            vencimiento.CuentaDebito = cuenta;
            factura.AddVencimiento(vencimiento);

            facturae.AddFactura(factura);
            return facturae;
        }

        /// <summary>
        /// Builds a resident legal-person party whose trade name repeats its corporate name and
        /// whose province repeats its town.
        /// </summary>
        private static InterlocutorJuridico Interlocutor(string nif, string razon, string poblacion)
        {
            InterlocutorJuridico interlocutor = new InterlocutorJuridico();
            interlocutor.IdentificacionFiscal = nif;
            interlocutor.RazonSocial = razon;
            interlocutor.NombreComercial = razon;
            interlocutor.TipoResidencia = ResidenceTypeCodeType.Residente;
            Direccion direccion = new Direccion();
            direccion.DireccionLugar = "Calle Mayor 1";
            direccion.CodPostal = "46001";
            direccion.Poblacion = poblacion;
            direccion.Provincia = poblacion;
            direccion.Pais = CountryType.ES;
            interlocutor.Direccion = direccion;
            return interlocutor;
        }

        /// <summary>
        /// Each call creates a new GUID-named folder under the system temp path; nothing here
        /// deletes it afterwards.
        /// </summary>
        internal static string Carpeta()
        {
            string carpeta = Path.Combine(Path.GetTempPath(), "garreto-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(carpeta);
            return carpeta;
        }
    }
}
