/*
 * Describes one tax as a rate type, a percentage and a base, and Calculate computes its amount as
 * base times percentage over 100. Clone writes the object to memory with BinaryFormatter and reads
 * it back, so the result is a new deserialized object graph rather than a shared reference.
 */
using System;
using System.Xml.Serialization;
using System.IO;

namespace GarreTo
{
    [Serializable()]
    public class Impuesto : SubDocumento,
                            ICloneable,
                            ICalculate
    {
        private TaxTypeCodeType m_tipotasa;

        private double n_porcentaje;

        private double n_baseimponible;

        private double n_importe;

        public Impuesto()
        {
        }

        public Impuesto(double porcentaje, TaxTypeCodeType tipo)
        {
            n_porcentaje = porcentaje;
            m_tipotasa = tipo;
        }

        public double Importe
        {
            get { return n_importe; }
            internal set { n_importe = value; }
        }

        public TaxTypeCodeType TipoTasa
        {
            get { return m_tipotasa; }
            set { m_tipotasa = value;  }
        }

        public double Porcentaje
        {
            get { return n_porcentaje; }
            set { n_porcentaje = value; }
        }

        public double BaseImponible
        {
            get { return n_baseimponible; }
            internal set { n_baseimponible = value; }
        }

        public object Clone()
        {
            MemoryStream memStream = new MemoryStream();
            System.Runtime.Serialization.Formatters.Binary.BinaryFormatter binaryFormatter = new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter();
            binaryFormatter.Binder = new LocalAssemblyBinder();
            binaryFormatter.TypeFormat = System.Runtime.Serialization.Formatters.FormatterTypeStyle.XsdString;
            binaryFormatter.Serialize(memStream, this);
  
            // Rewind to the start, or Deserialize would read from the end of what was just written
            // and fail.
            memStream.Seek(0, SeekOrigin.Begin);
            object objA = binaryFormatter.Deserialize(memStream);
            memStream.Close();
            return objA;
        }

        public virtual void Calculate()
        {
            // Example: base 1000 at 21 percent gives 1000 * 21 / 100 = 210. BaseImponible can only
            // be set from inside the assembly.
            Importe = BaseImponible * Porcentaje / 100.0;
        }
    }
}
