using System;
using System.Runtime.InteropServices;
using GarreTo.COM;

namespace GarreTo
{
    /// <summary>
    /// Impuesto retenido (TaxesWithheld), por ejemplo el IRPF de una línea.
    /// </summary>
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComDefaultInterface(typeof(IImpuestoRetenidoCOM))]
    [ComVisible(true)]
    [Serializable()]
    public class ImpuestoRetenido : Impuesto, ICalculate, IImpuestoRetenidoCOM
    {
        public ImpuestoRetenido()
        {
        }

        public ImpuestoRetenido(double porcentaje, TaxTypeCodeType tipo)
            : base(porcentaje, tipo)
        {
        }

        /// <summary>
        /// Las líneas con el mismo tipo de impuesto y porcentaje se suman en la misma entrada de la factura.
        /// </summary>
        internal string Key
        {
            get { return this.TipoTasa.ToString() + "-" + Util.ParseTwoDecimals(this.Porcentaje); }
        }
    }
}
