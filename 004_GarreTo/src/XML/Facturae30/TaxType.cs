namespace GarreTo.XML.Facturae30 {
    using System.Xml.Serialization;
    using System.CodeDom.Compiler;
    using System.Xml;
    using System;
    using System.ComponentModel;
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2007/v3.0/Facturae")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class TaxType : IValidateData {

        private TaxTypeCodeType taxTypeCodeField;

        private DoubleTwoDecimalType taxRateField;

        private AmountType taxableBaseField;

        private AmountType taxAmountField;

        private InvoiceType m_factura;

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal InvoiceType Invoice
        {
            get { return m_factura; }
            set { m_factura = value; }
        }

        private InvoiceLineType m_linea;

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal InvoiceLineType InvoiceLine
        {
            get { return m_linea; }
            set { m_linea = value; }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal double Cuota
        {
            get
            {
                double cuota = 0;
                if ((this.Invoice.Batch.InvoiceCurrencyCode == CurrencyCodeType.EUR))
                    cuota = this.TaxAmount.TotalAmount.Value;
                else
                {
                    if (this.TaxAmount != null)
                    {
                        if ((BaseDoubleDecimalType)this.TaxAmount.EquivalentInEuros == 0)
                            Util.LanzaExcepcion("La moneda de la factura no es EURO "
                                +"y no se ha indicado la equivalencia en euros para la cuota de ImpuestosRepercutidos");
                        else
                            cuota = TaxAmount.EquivalentInEuros.Value;
                    }

                }
                return cuota;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal double BaseImponible
        {
            get
            {
                double basei = 0;
                if ((this.Invoice.Batch.InvoiceCurrencyCode == CurrencyCodeType.EUR))
                {
                    if (this.TaxableBase != null)
                        basei = TaxableBase.TotalAmount.Value;
                }

                else
                {
                    if (this.TaxableBase != null)
                    {
                        if ((BaseDoubleDecimalType)this.TaxableBase.EquivalentInEuros == 0)
                            Util.LanzaExcepcion("La moneda de la factura no es EURO "
                                + "y no se ha indicado la equivalencia en euros para la base imponible de ImpuestosRepercutidos");
                        else
                            basei = TaxableBase.EquivalentInEuros.Value;
                    }
                }
                return basei;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal string Key
        {
            get { return this.TaxTypeCode.ToString() + "-" + this.TaxRate.ToString(); }
        }

        public void Validate()
        {

            if ((this.Invoice.Batch.InvoiceCurrencyCode == CurrencyCodeType.EUR))
            {
                double Base=this.TaxableBase.TotalAmount.Value;
                double Cuota = this.TaxAmount.TotalAmount.Value;
            }
            else
            {
                if (this.TaxableBase != null)
                {
                    if ((object)this.TaxableBase.EquivalentInEuros == null)
                        Util.LanzaExcepcion("La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la base imponible de ImpuestosRepercutidos, ref- ref- 3.1.6.1.16.1.");
                    else
                    {
                        double d = TaxableBase.EquivalentInEuros.Value;
                    }

                }

                if (this.TaxAmount != null)
                {
                    if ((object)this.TaxAmount.EquivalentInEuros == null)
                        Util.LanzaExcepcion("La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la cuota de ImpuestosRepercutidos, ref- ref- 3.1.6.1.16.1.");
                    else
                    {
                        double d = this.TaxAmount.EquivalentInEuros.Value;
                    }

                }
            }
        }
        

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TaxTypeCodeType TaxTypeCode {
            get {
                return this.taxTypeCodeField;
            }
            set {
                this.taxTypeCodeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TaxRate {
            get {
                return this.taxRateField;
            }
            set {
                this.taxRateField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountType TaxableBase {
            get {
                return this.taxableBaseField;
            }
            set {
                this.taxableBaseField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountType TaxAmount {
            get {
                return this.taxAmountField;
            }
            set {
                this.taxAmountField = value;
            }
        }

        internal static TaxType ParseToTaxType(Impuesto impuesto)
        {
            TaxType tax = null;
            try
            {
                if (impuesto.Factura != null)
                {
                    tax = new TaxType();
                    if (impuesto.Factura.TipoMoneda != CurrencyCodeType.EUR)
                    {
                        tax.TaxableBase = AmountType.ParseToAmountType(impuesto.BaseImponible, impuesto.Factura.ValorCambioMoneda);
                        tax.TaxAmount = AmountType.ParseToAmountType(impuesto.Importe, impuesto.Factura.ValorCambioMoneda);
                    }
                    else
                    {
                        tax.TaxableBase = AmountType.ParseToAmountType(impuesto.BaseImponible);
                        tax.TaxAmount = AmountType.ParseToAmountType(impuesto.Importe);
                    }
                    tax.TaxRate = new DoubleTwoDecimalType(impuesto.Porcentaje);
                    tax.TaxTypeCode = impuesto.TipoTasa;
                }
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

            return tax;
        }

        internal void ParseToImpuesto(ref Impuesto impuesto)
        {
            try
            {
                impuesto.BaseImponible = this.TaxableBase.Value;
                impuesto.Porcentaje = this.TaxRate.Value;
                impuesto.TipoTasa = this.TaxTypeCode;
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

        }

    }
}
