using System;
using System.Globalization;
using System.Xml.Serialization;

namespace GarreTo.XML
{
    /// <summary>
    /// Importe o porcentaje de Facturae: en el XML es el texto del elemento con un número fijo de
    /// decimales y punto decimal; en el código es un double (Value, o la conversión implícita, que
    /// da 0 para un elemento ausente).
    /// </summary>
    [Serializable()]
    public abstract class BaseDoubleDecimalType
    {
        private double n_value;

        protected BaseDoubleDecimalType()
        {
        }

        protected BaseDoubleDecimalType(double value)
        {
            n_value = value;
        }

        [XmlIgnore()]
        public double Value
        {
            get { return n_value; }
            set { n_value = value; }
        }

        [XmlText()]
        public string Text
        {
            get { return Format(n_value); }
            set { n_value = double.Parse(value, NumberStyles.Float, CultureInfo.InvariantCulture); }
        }

        protected abstract string Format(double d);

        /// <summary>
        /// Igual al valor dado con la tolerancia de Util.EsIgual.
        /// </summary>
        public bool EsIgual(double d)
        {
            return Util.EsIgual(n_value, d);
        }

        public static implicit operator double(BaseDoubleDecimalType d)
        {
            return ((object)d == null) ? 0 : d.n_value;
        }

        public override string ToString()
        {
            return Text;
        }
    }

    [Serializable()]
    public class DoubleTwoDecimalType : BaseDoubleDecimalType
    {
        public DoubleTwoDecimalType() { }
        public DoubleTwoDecimalType(double value) : base(value) { }
        protected override string Format(double d) { return Util.ParseTwoDecimals(d); }
    }

    [Serializable()]
    public class DoubleFourDecimalType : BaseDoubleDecimalType
    {
        public DoubleFourDecimalType() { }
        public DoubleFourDecimalType(double value) : base(value) { }
        protected override string Format(double d) { return Util.ParseFourDecimals(d); }
    }

    [Serializable()]
    public class DoubleSixDecimalType : BaseDoubleDecimalType
    {
        public DoubleSixDecimalType() { }
        public DoubleSixDecimalType(double value) : base(value) { }
        protected override string Format(double d) { return Util.ParseSixDecimals(d); }
    }

    /// <summary>
    /// Importe con su equivalencia en euros cuando la moneda de la factura no es el euro.
    /// </summary>
    [Serializable()]
    public class AmountType
    {
        private DoubleTwoDecimalType totalAmountField;
        private DoubleTwoDecimalType equivalentInEurosField;

        [XmlElement(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalAmount
        {
            get { return totalAmountField; }
            set { totalAmountField = value; }
        }

        [XmlElement(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType EquivalentInEuros
        {
            get { return equivalentInEurosField; }
            set { equivalentInEurosField = value; }
        }

        [XmlIgnore()]
        internal double Value
        {
            get { return totalAmountField; }
        }

        internal static AmountType ParseToAmountType(double importe)
        {
            AmountType amount = new AmountType();
            amount.TotalAmount = new DoubleTwoDecimalType(importe);
            return amount;
        }

        internal static AmountType ParseToAmountType(double importe, double? cambio)
        {
            AmountType amount = ParseToAmountType(importe);
            if (cambio.HasValue)
                amount.EquivalentInEuros = new DoubleTwoDecimalType(importe * cambio.Value);
            return amount;
        }
    }
}
