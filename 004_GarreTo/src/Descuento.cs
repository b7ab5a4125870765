using System;
using System.Runtime.InteropServices;
using GarreTo.COM;

namespace GarreTo
{
    /// <summary>
    /// Descuento general de la factura o de una línea (Discount): porcentaje sobre el importe bruto.
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComDefaultInterface(typeof(IApunteCOM))]
    public class Descuento : Apunte, IApunteCOM
    {
        public Descuento()
        {
        }

        public Descuento(double porcentaje, string razon)
            : base(porcentaje, razon)
        {
        }
    }
}
