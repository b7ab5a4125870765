/*
 * Holds an advance payment received on account of the invoice: an amount and a date. Each is kept
 * as a nullable, so an unset value is told apart from zero or a default date; the Is...Null
 * methods test for it and the Set...Null methods clear it.
 */
using System;
using System.Runtime.InteropServices;
using GarreTo.COM;

namespace GarreTo
{
    /// <summary>
    /// Anticipo recibido a cuenta de la factura (PaymentOnAccount).
    /// </summary>
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComDefaultInterface(typeof(IAnticipoCOM))]
    [ComVisible(true)]
    public class Anticipo : SubDocumento, IAnticipoCOM
    {
        private double? n_importe = null;
        private DateTime? f_fechaanticipo = null;

        public bool IsImporteNull()
        {
            return !n_importe.HasValue;
        }

        public void SetImporteNull()
        {
            n_importe = null;
        }

        public bool IsFechaAnticipoNull()
        {
            return !f_fechaanticipo.HasValue;
        }

        public void SetFechaAnticipoNull()
        {
            f_fechaanticipo = null;
        }

        public double Importe
        {
            // Reading Importe while it is unset throws InvalidOperationException from
            // Nullable.Value, so call IsImporteNull first.
            get { return n_importe.Value; }
            set { n_importe = value; }
        }

        public DateTime FechaAnticipo
        {
            get { return f_fechaanticipo.Value; }
            set { f_fechaanticipo = value; }
        }
    }
}
