/*
 * Holds a percentage-based amount. The percentage and a reason are stored, code inside the
 * assembly sets BaseImponible, and Calculate writes Importe as that base times the percentage over
 * 100. The percentage is nullable and is checked with IsPorcentajeNull. Importe starts at 0.0
 * until Calculate runs.
 */
using System.Runtime.InteropServices;

namespace GarreTo
{
    [ClassInterface(ClassInterfaceType.None)]
    [ComVisible(false)]
    public class Apunte : SubDocumento, ICalculate
    {
        private double? n_porcentaje = null;

        private string s_razon;

        private double? n_importe = 0.0;

        private double n_baseimponible;

        public Apunte()
        {
        }

        public Apunte(double porcentaje, string razon)
        {
            n_porcentaje = porcentaje;
            s_razon = razon;
        }

        //
        // Comprobación de valores nulos
        //
        
        public bool IsPorcentajeNull()
        {
            return !n_porcentaje.HasValue;
        }

        public void SetPorcentajeNull()
        {
            n_porcentaje = null;
        }

        public double BaseImponible
        {
            get { return n_baseimponible; }
            internal set { n_baseimponible = value; }
        }

        public double? Importe
        {
            get { return n_importe; }
            internal set { n_importe = value; }
        }

        public string Razon_Descripcion
        {
            get { return s_razon; }
            set { s_razon = value; }
        }

        public double Porcentaje
        {
            // Throws InvalidOperationException when no percentage is set, so check
            // IsPorcentajeNull first.
            get { return n_porcentaje.Value; }
            set { n_porcentaje = value; }
        }

        public virtual void Calculate()
        {
            // Example: base 200 at 15 percent gives 200 * 0.15 = 30. With no percentage set, this
            // throws before Importe changes.
            Importe = BaseImponible * (Porcentaje / 100.0);
        }
    }
}
