/*
 * Tests OCSP checking of invoice signatures against a local responder for a throwaway authority,
 * which reports only the revoked certificate's serial as revoked. An invoice signed by the good
 * signer validates. An invoice signed by the revoked certificate, with the authority's certificate
 * appended to the signature, gives the internal-error code. So does checking the revoked
 * certificate on its own, while the same validator then accepts the good one.
 */
using System;
using System.IO;
using System.Net;
using System.Text.RegularExpressions;
using GarreTo;
using Xunit;

namespace GarreTo.Tests
{
    public class OcspTests
    {
        [Fact]
        public void CompruebaElCertificadoDeLaFirmaPorOcsp()
        {
            // Clearing the default proxy sends the OCSP requests straight to the loopback
            // responder rather than through any configured proxy.
            WebRequest.DefaultWebProxy = null;
            string carpeta = Datos.Carpeta();
            Certificados autoridad = Certificados.Nuevo("Autoridad", null);
            Certificados firmante = Certificados.Nuevo("Firmante", autoridad);
            Certificados revocado = Certificados.Nuevo("Revocado", autoridad);
            string ca = autoridad.GuardaCer(carpeta);
            using (ServidorOcsp servidor = new ServidorOcsp(autoridad, revocado.Certificado.SerialNumber))
            {
                string ruta = Path.Combine(carpeta, "A0001.xml");
                Facturae emitida = Datos.Factura();
                emitida.LoadCertificado(firmante.GuardaPfx(carpeta), Certificados.Clave);
                emitida.Guardar(ruta, true);

                Facturae recibida = new Facturae();
                recibida.CargaFactura(ruta);
                recibida.AddCertificadoConfianza(ca);
                Assert.Equal(OcspValidator.CodigoError.OK_CERTIFICADO_VALIDADO, recibida.ValidarOCSP(servidor.Url));

                // Una firma que trae su cadena (el firmante, aqui revocado, y detras su autoridad) no vale por la autoridad.
                string conCadena = Path.Combine(carpeta, "A0002.xml");
                emitida = Datos.Factura();
                emitida.LoadCertificado(revocado.GuardaPfx(carpeta), Certificados.Clave);
                emitida.Guardar(conCadena, true);
                string cadena = Convert.ToBase64String(autoridad.Certificado.GetEncoded());
                // Every X509Certificate element, with or without a namespace prefix, is followed
                // by a copy carrying the authority's DER certificate in Base64 under the same
                // prefix ($2), so <ds:X509Certificate>S</ds:X509Certificate> becomes that element
                // plus <ds:X509Certificate>CA</ds:X509Certificate>, which is why two certificates
                // are then counted.
                File.WriteAllText(conCadena, Regex.Replace(File.ReadAllText(conCadena), "(<(\\w+:)?X509Certificate>[^<]*</(\\w+:)?X509Certificate>)", "$1<$2X509Certificate>" + cadena + "</$2X509Certificate>"));
                recibida = new Facturae();
                recibida.CargaFactura(conCadena);
                recibida.AddCertificadoConfianza(ca);
                Assert.Equal(2, recibida.Certificados.Count);
                Assert.Equal(OcspValidator.CodigoError.ERROR_OCSP_INTERNAL_ERROR, recibida.ValidarOCSP(servidor.Url));

                // The standalone validator is given the same responder address and trust anchor
                // and is reused for two queries in a row.
                OcspValidator validador = new OcspValidator();
                validador.URLOcsp = servidor.Url;
                validador.AddCertificadoConfianza(ca);
                Assert.Equal(OcspValidator.CodigoError.ERROR_OCSP_INTERNAL_ERROR, validador.validarOCSP(revocado.GuardaCer(carpeta)));
                // Cada consulta deja libre la conexion: la siguiente se contesta en seguida.
                Assert.Equal(OcspValidator.CodigoError.OK_CERTIFICADO_VALIDADO, validador.validarOCSP(firmante.GuardaCer(carpeta)));
            }
        }
    }
}
