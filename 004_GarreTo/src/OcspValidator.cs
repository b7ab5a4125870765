/*
 * Checks a certificate's revocation status over OCSP against a list of trusted certificates loaded
 * from files. A public validarOCSP overload turns its input into a BouncyCastle certificate, then
 * tries each trusted certificate in turn as the issuer. For each pair, generateRequest builds a
 * signed-nonce request, sendRequest posts it over HTTP, and checkOCSP verifies the responder's
 * signature against a trusted certificate with the same CN. The response's status, nonce,
 * freshness and per-certificate status are then turned into a CodigoError. Trusted certificates
 * must be added with AddCertificadoConfianza before any validation, because that list is created
 * only there.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using Org.BouncyCastle.Asn1;
using Org.BouncyCastle.Asn1.Ocsp;
using Org.BouncyCastle.Asn1.Oiw;
using Org.BouncyCastle.Asn1.X509;
using Org.BouncyCastle.Crypto;
using Org.BouncyCastle.Math;
using Org.BouncyCastle.Ocsp;
using Org.BouncyCastle.Pkcs;
using Org.BouncyCastle.Security;
using Org.BouncyCastle.X509;
using GarreTo;
using X509Certificate = Org.BouncyCastle.X509.X509Certificate;
using X509Extension = Org.BouncyCastle.Asn1.X509.X509Extension;

namespace GarreTo
{
    /// <summary>
    /// Librería para validar certificados digitales mediante OCSP.
    /// </summary>
    public class OcspValidator
    {
        /// <summary>
        /// Fixed responder endpoints; the constructor uses the last one as the default for URLOcsp.
        /// </summary>
        private const String URL_OCSP_EDNI = "http://ocsp.dnie.es/";
        private const String URL_OCSP_MITYC = "http://ocsp.ctpa.mityc.es";
        private const String URL_OCSP_CAMERFIRMA = "http://ocsp.camerfirma.com";

        private bool debugger;

        /// <summary>
        /// Trusted certificates, used both as candidate issuers for the request and as the keys
        /// that may sign a response; stays null until the first AddCertificadoConfianza call.
        /// </summary>
        private List<X509CertificateEntry> certificadosConfianza;

        /// <summary>
        /// Responder URL that every request is posted to, whichever trusted issuer is being tried.
        /// </summary>
        private String s_url;
        private Logger log;
        /// <summary>
        /// URL de la autoridad de certificación para OCSP.
        /// </summary>
        public String URLOcsp
        {
            get { return s_url; }
            set { s_url = value; }
        }

        /// <summary>
        /// Setting this also switches the logger's debug mode, so both stay in step; the
        /// constructor sets the field directly, so the logger is not touched there.
        /// </summary>
        public bool Debug
        {
            get { return debugger; }
            set
            {
                debugger = value;
                log.Debug = debugger;
            }
        }

        /// <summary>
        /// When false, validarOCSP skips the network entirely and reports the certificate as valid.
        /// </summary>
        private bool validacionOnline = true;

        /// <summary>
        /// Codigos de retorno.
        /// </summary>
        public enum CodigoError
        {
            /// <summary>
            /// No se ha realizado la validacion del certificado.
            /// </summary>
            SIN_REALIZAR_VALIDACION,

            /// <summary>
            /// Hay un certificado que no es fiable.
            /// </summary>
            ERROR_VALIDACION_AUTORIDAD_NO_RECONOCIDA,

            /// <summary>
            /// La url del ocsp no es correcta.
            /// </summary>
            ERROR_OCSP_URL,

            /// <summary>
            /// Servidor ocupado, intentalo más tarde.
            /// </summary>
            ERROR_OCSP_TRY_LATER,

            /// <summary>
            /// Problemas internos en el servidor.
            /// </summary>
            ERROR_OCSP_INTERNAL_ERROR,

            /// <summary>
            /// El certificado ha caducado.
            /// </summary>
            ERROR_VALIDACION_CERTIFICADO_CADUCADO,

            /// <summary>
            /// Se ha producido un error en la validación OCSP.
            /// </summary>
            ERROR_INTERNO,

            /// <summary>
            /// Se ha producido un error de entrada/salida.
            /// </summary>
            ERROR_OCSP_IO,

            /// <summary>
            /// El servidor OCSP no esta disponible. Intentalo mas tarde
            /// </summary>
            ERROR_OCSP_NO_DISPONIBLE,

            /// <summary>
            /// Certificado validado correctamente mediante OCSP
            /// </summary>
            OK_CERTIFICADO_VALIDADO
        }

        /// <summary>
        /// Defaults: the responder URL from the constants, debug output on, and a fresh logger.
        /// </summary>
        public OcspValidator()
        {
            s_url = URL_OCSP_CAMERFIRMA;
            debugger = true;
            log = new Logger();
        }

        /// <summary>
        /// Método para leer un certificado a partir de un fichero.
        /// </summary>
        /// <param name="filename"></param>
        /// <returns></returns>
        static X509Certificate ReadCertificate(string filename)
        {
            // Parses a single DER or PEM certificate from the file opened here; the file must
            // exist, since FileMode.Open does not create it.
            X509CertificateParser certParser = new X509CertificateParser();
            Stream inStream = new FileStream(filename, FileMode.Open);

            X509Certificate x509Cert;
            x509Cert = certParser.ReadCertificate(inStream);

            inStream.Close();
            return x509Cert;
        }

        /// <summary>
        /// Método para añadir un certificado de confianza.
        /// </summary>
        /// <param name="ruta"></param>
        public void AddCertificadoConfianza(String ruta)
        {
            // The trusted list is created lazily, so a validator with no trusted certificates
            // added has a null list.
            if (certificadosConfianza == null)
                certificadosConfianza = new List<X509CertificateEntry>();

            certificadosConfianza.Add(new X509CertificateEntry(ReadCertificate(ruta)));
        }

        /// <summary>
        /// Método que valida el certificado OCSP mediante un certificado en fichero.
        /// </summary>
        /// <param name="ruta"></param>
        /// <returns></returns>
        public CodigoError validarOCSP(String ruta)
        {
            // Loads the file with the .NET certificate class and hands it on to the overload that
            // converts it to BouncyCastle form.
            return validarOCSP(new X509Certificate2(ruta));
        }

        /// <summary>
        /// Método que valida el certificado OCSP.
        /// </summary>
        /// <param name="certificado"></param>
        /// <returns></returns>
        public CodigoError validarOCSP(X509Certificate2 certificado)
        {
            // Re-parses the raw DER bytes so the rest of the class can work with BouncyCastle
            // types only.
            X509CertificateParser certificateParser = new X509CertificateParser();
            return validarOCSP(certificateParser.ReadCertificate(certificado.RawData));
        }

        internal CodigoError validarOCSP(X509Certificate certificadoX509)
        {
            // Stays at this value only when there are no trusted certificates; otherwise it holds
            // the result of the last issuer tried.
            CodigoError error = CodigoError.SIN_REALIZAR_VALIDACION;

            // Each trusted certificate is tried as the issuer; for example, with three trusted
            // certificates where the second gives OK, the third is never tried, and if none gives
            // OK the code from the third is returned.
            foreach (X509CertificateEntry certificadoConfianza in certificadosConfianza)
            {
                try
                {
                    error = validarOCSP(certificadoX509, certificadoConfianza.Certificate);

                    if (error == CodigoError.OK_CERTIFICADO_VALIDADO)
                    {
                        return CodigoError.OK_CERTIFICADO_VALIDADO;
                    }
                }
                catch (Exception e)
                {
                    log.warn("No se puede validar el certificado por OCSP." + e.Message + ",CÃ³digo: " + e.Source);
                }
            }

            return error;
        }

        /// <summary>
        /// Builds a request for one certificate, identified by the SHA-1 hashes of the issuer's
        /// name and key plus the certificate's serial number.
        /// </summary>
        private OcspReq generateRequest(X509Certificate certificadoX509, X509Certificate certificadoX509Emisor)
        {
            // The issuer here must be the real issuer of the checked certificate, or the responder
            // will not recognise the ID.
            CertificateID id = new CertificateID(OiwObjectIdentifiers.IdSha1.Id, certificadoX509Emisor, certificadoX509.SerialNumber);

            OcspReqGenerator gen = new OcspReqGenerator();
            gen.AddRequest(id);

            // A fresh 128-bit random nonce per request, sent as a non-critical extension so the
            // reply can be tied to this request.
            BigInteger nonce = new BigInteger(128, new SecureRandom());
            List<DerObjectIdentifier> oids = new List<DerObjectIdentifier>();
            oids.Add(OcspObjectIdentifiers.PkixOcspNonce);
            Dictionary<DerObjectIdentifier, X509Extension> values = new Dictionary<DerObjectIdentifier, X509Extension>();

            values.Add(OcspObjectIdentifiers.PkixOcspNonce, new X509Extension(false, new DerOctetString(nonce.ToByteArray())));
            gen.SetRequestExtensions(new X509Extensions(oids, values));

            return gen.Generate();
        }

        /// <summary>
        /// Accepts a basic response only if its first embedded certificate has a trusted
        /// counterpart whose public key verifies the response signature; otherwise it throws.
        /// </summary>
        private void checkOCSP(BasicOcspResp ocspResponse)
        {
            X509Certificate[] aCertificate = null;
            try
            {
                aCertificate = ocspResponse.GetCerts();
            }
            catch (Exception e)
            {
                throw new Exception("La respuesta OCSP no puede ser validada.", e);
            }

            // A response with no embedded certificates cannot be checked here, since the signing
            // key is looked up through that certificate.
            if (aCertificate == null || aCertificate.Length == 0)
            {
                throw new Exception("No se ha podido encontrar un certificado en la respuesta OCSP. La respuesta OCSP debe ser firmada por el servidor de OCSP.");
            }

            X509Certificate responseCert = aCertificate[0];
            AsymmetricKeyParameter pubKey = getPublicKeyBySubjectName(responseCert);
            if (pubKey == null)
            {
                throw new Exception("No hay un certificado de confianza asociado a al certificado con el que se firmo esta respuesta OCSP. " + responseCert.SubjectDN);
            }
            try
            {
                // Any failure, including a false verification, is rethrown as the same generic
                // message, so the specific cause is lost from this point.
                if (!ocspResponse.Verify(pubKey))
                    throw new Exception("La respuesta OCSP no es vÃƒÂ¡lida, La firma no corresponde a un certificado de confianza.");
            }
            catch (Exception)
            {
                throw new Exception("La respuesta OCSP no puede ser validada.");
            }
        }

        /// <summary>
        /// Finds a trusted certificate whose subject CN equals the CN of the responder's
        /// certificate and returns its public key; with several matches the last one wins, and with
        /// none it returns null.
        /// </summary>
        private AsymmetricKeyParameter getPublicKeyBySubjectName(X509Certificate certificadoResponseOCSP)
        {
            String nombreCertificadoFinEntidad = getCN(certificadoResponseOCSP);
            AsymmetricKeyParameter clavePublica = null;
            foreach (X509CertificateEntry certificadoCAEntidad in certificadosConfianza)
            {
                String nombreCertificadoCAEntidad = getCN(certificadoCAEntidad.Certificate);

                if (nombreCertificadoFinEntidad.Equals(nombreCertificadoCAEntidad))
                {
                    clavePublica = certificadoCAEntidad.Certificate.GetPublicKey();
                }
            }
            return clavePublica;
        }

        /// <summary>
        /// Walks the subject's OID list and value list in parallel by index; returns the last CN
        /// value found, or null if the subject has no CN.
        /// </summary>
        private String getCN(X509Certificate certificadoResponseOCSP)
        {
            String commonName = null;

            int index = 0;
            foreach (DerObjectIdentifier id in certificadoResponseOCSP.SubjectDN.GetOidList())
            {
                if (id.ToString().Equals(X509Name.CN.Id))
                {
                    commonName = certificadoResponseOCSP.SubjectDN.GetValueList()[index].ToString();
                }
                index++;
            }

            return commonName;
        }

        /// <summary>
        /// Runs one full request/response exchange for a given issuer and maps the outcome to a
        /// CodigoError; any exception thrown inside is caught below and becomes an error code, so
        /// callers only see codes.
        /// </summary>
        private CodigoError validarOCSP(X509Certificate certificadoX509, X509Certificate certificadoX509Emisor)
        {
            if (validacionOnline)
            {
                try
                {
                    OcspReq request = generateRequest(certificadoX509, certificadoX509Emisor);

                    //prepare URL-info
                    String urlstring = URLOcsp;

                    //prepare HTTP-POST message
                    byte[] array = request.GetEncoded();
                    // Returns the response stream from sendRequest, which is null if the HTTP
                    // exchange failed and was only logged there.
                    Stream httpStream = sendRequest(urlstring, array);

                    // Read response
                    OcspResp httpResponseOCSP = new OcspResp(httpStream);
                    // The response is read; closing its stream frees the connection for the next request.
                    httpStream.Close();
                    // With debug on, logs the DER bytes of the response decoded as UTF-8 text.
                    if (debugger)
                    {
                        log.info("RESPUESTA SERVIDOR --> " + System.Text.Encoding.UTF8.GetString(httpResponseOCSP.GetEncoded()));
                    }

                    //check if the OCSP-response is a succesful one
                    if (httpResponseOCSP.Status == OCSPRespGenerator.Successful)
                    {
                        log.info("Obtenida respuesta correcta OCSP.  Estado:" + httpResponseOCSP.Status);
                        // Rebuilds the same ID that was sent so the matching single response can
                        // be picked out of the reply.
                        CertificateID certID = new CertificateID(OiwObjectIdentifiers.IdSha1.Id, certificadoX509Emisor, certificadoX509.SerialNumber);

                        BasicOcspResp basicOcspResponse = (BasicOcspResp)httpResponseOCSP.GetResponseObject();
                        checkOCSP(basicOcspResponse);

                        // The nonce is compared only when the responder echoes one; a reply
                        // without a nonce is still accepted.
                        Asn1OctetString nonceRespuesta = basicOcspResponse.GetExtensionValue(OcspObjectIdentifiers.PkixOcspNonce);
                        if (nonceRespuesta != null && !nonceRespuesta.Equals(request.GetExtensionValue(OcspObjectIdentifiers.PkixOcspNonce)))
                        {
                            throw new Exception("El nonce de la respuesta OCSP no coincide con el de la peticion.");
                        }

                        // Set only when a matching single response reports a good status; revoked,
                        // unknown or unrecognised status throws instead.
                        bool certificadoEncontrado = false;
                        foreach (SingleResp response in basicOcspResponse.Responses)
                        {
                            CertificateID responseCertId = response.GetCertID();
                            if (responseCertId.Equals(certID))
                            {
                                // A response whose next-update time is already past is rejected as
                                // stale; one without a next-update time is accepted.
                                if (response.NextUpdate != null && response.NextUpdate.Value < DateTime.UtcNow)
                                {
                                    throw new Exception("La respuesta OCSP no esta vigente.");
                                }
                                object status = response.GetCertStatus();
                                if (status == CertificateStatus.Good)
                                {
                                    log.debug("OCSPChecker: Status of certificate is: good");
                                    certificadoEncontrado = true;
                                    break;
                                }
                                else if (status is RevokedStatus)
                                {
                                    log.debug("OCSPChecker: Status of certificate is: revoked");
                                    throw new Exception("Certificate has been revoked");
                                }
                                else if (status is UnknownStatus)
                                {
                                    log.debug("OCSPChecker: Status of certificate is: unknown");
                                    throw new Exception("Certificate's revocation status is unknown");
                                }
                                else
                                {
                                    log.debug("Status of certificate is: not recognized");
                                    throw new Exception("Unknown OCSP response for certificate");
                                }
                            }
                        }

                        // Reached when no single response in the reply carries the requested
                        // certificate ID.
                        if (!certificadoEncontrado)
                        {
                            throw new Exception("La respuesta OCSP no contiene el estado del certificado solicitado.");
                        }

                        return CodigoError.OK_CERTIFICADO_VALIDADO;
                    }
                    else if (OCSPRespGenerator.MalformedRequest == httpResponseOCSP.Status)
                    {
                        log.warn("Obtenida respuesta Incorrecta OCSP: malformedRequest (1), --Illegal confirmation request. estatus: " + httpResponseOCSP.Status);
                        // A malformedRequest status is reported as a bad URL code.
                        return CodigoError.ERROR_OCSP_URL;
                    }
                    else if (OCSPRespGenerator.InternalError == httpResponseOCSP.Status)
                    {
                        log.warn("Obtenida respuesta Incorrecta OCSP: internalError (2),--Internal error in issuer. estatus: " + httpResponseOCSP.Status);
                        return CodigoError.ERROR_OCSP_INTERNAL_ERROR;
                    }
                    else if (OCSPRespGenerator.TryLater == httpResponseOCSP.Status)
                    {
                        log.warn("Obtenida respuesta Incorrecta OCSP: tryLater (3), --Try again later. estatus: " + httpResponseOCSP.Status);
                        return CodigoError.ERROR_OCSP_TRY_LATER;
                    }
                    else if (OCSPRespGenerator.SigRequired == httpResponseOCSP.Status)
                    {
                        log.warn("Obtenida respuesta Incorrecta OCSP: sigRequired(5),--Must sign the request. estatus: " + httpResponseOCSP.Status);
                        return CodigoError.ERROR_OCSP_INTERNAL_ERROR;
                    }
                    else if (OCSPRespGenerator.Unauthorized == httpResponseOCSP.Status)
                    {
                        log.warn("Obtenida respuesta Incorrecta OCSP: unauthorized (6)--Request unauthorized. estatus: " + httpResponseOCSP.Status);
                        return CodigoError.ERROR_OCSP_INTERNAL_ERROR;
                    }
                    else
                    {
                        // Any other status falls through to the expired-certificate code.
                        log.warn("Obtenida una respuesta incorrecta OCSP, probablemente el certificado este caducado.");
                        return CodigoError.ERROR_VALIDACION_CERTIFICADO_CADUCADO;
                    }
                }
                catch (IOException e)
                {
                    log.fatal(CodigoError.ERROR_INTERNO, e);
                    return CodigoError.ERROR_INTERNO;
                }
                catch (Exception e)
                {
                    log.fatal(CodigoError.ERROR_OCSP_INTERNAL_ERROR, e);
                    return CodigoError.ERROR_OCSP_INTERNAL_ERROR;
                }
            }
            else
            {
                log.info("La validaciÃ³n online OCSP esta desactivada. Consideramos el certificado VÃƒÂ¡lido.");
                return CodigoError.OK_CERTIFICADO_VALIDADO;
            }
        }

        /// <summary>
        /// Posts the DER-encoded request with OCSP content and accept types and returns the
        /// response body stream, which the caller must close; on any exception it logs and returns
        /// null.
        /// </summary>
        private Stream sendRequest(String url, byte[] byteRequest)
        {
            Stream httpStream = null;

            try
            {
                HttpWebRequest postMethod = null;
                postMethod = (HttpWebRequest)WebRequest.Create(url);
                postMethod.ContentType = "application/ocsp-request";
                postMethod.Accept = "application/ocsp-response";
                postMethod.Method = "POST";

                // Write OCSP request data to request stream
                Stream stream = postMethod.GetRequestStream();
                stream.Write(byteRequest, 0, byteRequest.Length);
                stream.Flush();
                // The request body must be fully written and closed before GetResponse sends it
                // and waits for the reply.
                stream.Close();

                httpStream = postMethod.GetResponse().GetResponseStream();
                // A missing response is only logged; the stream obtained above is still returned.
                if (!postMethod.HaveResponse)
                {
                    log.fatal(CodigoError.ERROR_OCSP_NO_DISPONIBLE, new Exception("El servidor OCSP no responde"));
                }
                postMethod = null;
            }
            catch (IOException e)
            {
                log.fatal(CodigoError.ERROR_OCSP_IO, e);
            }
            catch (Exception e)
            {
                log.fatal(CodigoError.ERROR_INTERNO, e);
            }

            return httpStream;
        }
    }
}
