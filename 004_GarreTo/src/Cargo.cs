using System;
using System.Runtime.InteropServices;
using GarreTo.COM;

namespace GarreTo
{
    /// <summary>
    /// Cargo general de la factura o de una línea (Charge): porcentaje sobre el importe bruto.
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComDefaultInterface(typeof(IApunteCOM))]
    public class Cargo : Apunte, IApunteCOM
    {
        public Cargo()
        {
        }

        public Cargo(double porcentaje, string razon)
            : base(porcentaje, razon)
        {
        }
    }
}
