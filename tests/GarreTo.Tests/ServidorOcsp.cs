/*
 * Runs a minimal HTTP OCSP responder for tests. The constructor reserves a loopback port, then
 * starts the listener and a background thread. That thread serves requests one at a time, parsing
 * each body as an OCSP request and writing back a response signed by the authority. The listener
 * is the only state shared between the thread and Dispose, whose Close ends the serving loop.
 */
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using Org.BouncyCastle.Asn1;
using Org.BouncyCastle.Asn1.Ocsp;
using Org.BouncyCastle.Asn1.X509;
using Org.BouncyCastle.Crypto.Operators;
using Org.BouncyCastle.Math;
using Org.BouncyCastle.Ocsp;
using X509Certificate = Org.BouncyCastle.X509.X509Certificate;

namespace GarreTo.Tests
{
    /// <summary>
    /// Respondedor OCSP de la autoridad de prueba en 127.0.0.1 (un puerto libre): contesta "bueno"
    /// a todo certificado salvo al número de serie revocado, con la respuesta firmada por la autoridad.
    /// </summary>
    internal sealed class ServidorOcsp : IDisposable
    {
        private readonly HttpListener m_listener = new HttpListener();
        private readonly Certificados m_autoridad;
        private readonly BigInteger m_revocado;
        internal readonly string Url;

        internal ServidorOcsp(Certificados autoridad, BigInteger revocado)
        {
            m_autoridad = autoridad;
            m_revocado = revocado;
            // Binding to port 0 lets the system pick a free port, which is read back and released
            // so the HTTP listener can take it.
            TcpListener libre = new TcpListener(IPAddress.Loopback, 0);
            libre.Start();
            int puerto = ((IPEndPoint)libre.LocalEndpoint).Port;
            libre.Stop();
            // HttpListener prefixes must end with a slash; the same string is what clients post
            // their requests to.
            Url = "http://127.0.0.1:" + puerto + "/";
            m_listener.Prefixes.Add(Url);
            m_listener.Start();
            // A background thread does not keep the test process alive if Dispose is never
            // reached.
            new Thread(Atiende) { IsBackground = true }.Start();
        }

        private void Atiende()
        {
            while (m_listener.IsListening)
            {
                HttpListenerContext contexto;
                // Closing the listener makes the blocked GetContext throw one of these, which ends
                // the thread.
                try { contexto = m_listener.GetContext(); }
                catch (HttpListenerException) { return; }
                catch (ObjectDisposedException) { return; }
                MemoryStream peticion = new MemoryStream();
                contexto.Request.InputStream.CopyTo(peticion);
                byte[] respuesta = Responde(new OcspReq(peticion.ToArray()));
                contexto.Response.ContentType = "application/ocsp-response";
                contexto.Response.OutputStream.Write(respuesta, 0, respuesta.Length);
                // Closing the response sends it and frees the connection for the next request.
                contexto.Response.Close();
            }
        }

        private byte[] Responde(OcspReq peticion)
        {
            BasicOcspRespGenerator generador = new BasicOcspRespGenerator(m_autoridad.Certificado.GetPublicKey());
            foreach (Req req in peticion.GetRequestList())
            {
                CertificateID id = req.GetCertID();
                // Serial numbers other than the revoked one, known or not, are reported good; the
                // revocation time is set a day before now.
                CertificateStatus estado = id.SerialNumber.Equals(m_revocado)
                    ? new RevokedStatus(DateTime.UtcNow.AddDays(-1), CrlReason.KeyCompromise)
                    : CertificateStatus.Good;
                generador.AddResponse(id, estado);
            }
            // The authority both signs the response with SHA-256 RSA and ships its certificate
            // inside it, so a client can verify the signature against a trusted authority.
            BasicOcspResp basica = generador.Generate(new Asn1SignatureFactory("SHA256WITHRSA", m_autoridad.Claves.Private),
                new X509Certificate[] { m_autoridad.Certificado }, DateTime.UtcNow);
            // The signed basic response is wrapped in an outer response with status Successful and
            // the basic-response type identifier.
            OcspResponse respuesta = new OcspResponse(new OcspResponseStatus(OcspResponseStatus.Successful),
                new ResponseBytes(OcspObjectIdentifiers.PkixOcspBasic, new DerOctetString(basica.GetEncoded())));
            return respuesta.GetEncoded();
        }

        public void Dispose()
        {
            m_listener.Close();
        }
    }
}
