using System;
using System.Runtime.InteropServices;
using GarreTo.COM;

namespace GarreTo
{
    /// <summary>
    /// Subvención de la factura (Subsidy): porcentaje sobre el total de la factura.
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComDefaultInterface(typeof(IApunteCOM))]
    public class Subvencion : Apunte, IApunteCOM
    {
        public Subvencion()
        {
        }

        public Subvencion(double porcentaje, string razon)
            : base(porcentaje, razon)
        {
        }
    }
}
