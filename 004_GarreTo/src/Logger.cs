using System;

namespace GarreTo
{
    /// <summary>
    /// Registro de la validación OCSP. Los mensajes de depuración e información solo se escriben
    /// con Debug activo; los avisos y errores, siempre. Todo va a System.Diagnostics.Trace.
    /// </summary>
    internal class Logger
    {
        private bool b_debug;

        public bool Debug
        {
            get { return b_debug; }
            set { b_debug = value; }
        }

        public void debug(string message)
        {
            if (b_debug)
                System.Diagnostics.Trace.WriteLine(message, "DEBUG");
        }

        public void info(string message)
        {
            if (b_debug)
                System.Diagnostics.Trace.WriteLine(message, "INFO");
        }

        public void warn(string message)
        {
            System.Diagnostics.Trace.WriteLine(message, "WARN");
        }

        public void fatal(OcspValidator.CodigoError codigo, Exception e)
        {
            System.Diagnostics.Trace.WriteLine(codigo + ": " + e.Message, "FATAL");
        }
    }
}
