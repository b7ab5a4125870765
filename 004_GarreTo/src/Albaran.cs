using System;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Albarán de entrega al que se refiere una línea de la factura (DeliveryNote).
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class Albaran
    {
        private string s_numeroalbaran;
        private DateTime? f_fechaalbaran = null;

        public bool IsFechaAlbaranNull()
        {
            return !f_fechaalbaran.HasValue;
        }

        public string NumeroAlbaran
        {
            get { return s_numeroalbaran; }
            set { s_numeroalbaran = value; }
        }

        public DateTime FechaAlbaran
        {
            get { return f_fechaalbaran.Value; }
            set { f_fechaalbaran = value; }
        }
    }
}
