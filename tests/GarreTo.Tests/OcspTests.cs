using System;
using System.IO;
using System.Net;
using GarreTo;
using Xunit;

namespace GarreTo.Tests
{
    public class OcspTests
    {
        [Fact]
        public void CompruebaElCertificadoDeLaFirmaPorOcsp()
        {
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
