using System;
using System.Runtime.InteropServices;
using GarreTo.COM;

namespace GarreTo
{
    /// <summary>
    /// Retención de garantía de la factura (AmountsWithheld): porcentaje sobre el total a pagar.
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComDefaultInterface(typeof(IApunteCOM))]
    public class Retenciones : Apunte, IApunteCOM
    {
        public Retenciones()
        {
        }

        public Retenciones(double porcentaje, string razon)
            : base(porcentaje, razon)
        {
        }
    }
}
