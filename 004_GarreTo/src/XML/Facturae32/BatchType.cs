using System;
using System.Xml.Serialization;

namespace GarreTo.XML.Facturae32
{

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class BatchType : IValidateData
    {

        private string batchIdentifierField;

        private long invoicesCountField;

        private AmountType totalInvoicesAmountField;

        private AmountType totalOutstandingAmountField;

        private AmountType totalExecutableAmountField;

        private CurrencyCodeType invoiceCurrencyCodeField;

        public void Validate()
        {

            if ((this.InvoiceCurrencyCode != CurrencyCodeType.EUR))
            {
                if ((this.TotalInvoicesAmount == default(AmountType) || (double)this.TotalInvoicesAmount.EquivalentInEuros == 0))
                {
                    Util.LanzaExcepcion("La moneda de facturación no es EURO y no se ha indicado la equivalencia en euros para TotalFacturas, ref- 1.5.3.");
                }

                if ((this.TotalOutstandingAmount == default(AmountType) || (double)this.TotalOutstandingAmount.EquivalentInEuros == 0))
                {
                    Util.LanzaExcepcion("La moneda de facturación no es EURO y no se ha indicado la equivalencia en euros para TotalAPagar, ref- 1.5.4.");
                }

                if ((this.TotalExecutableAmount == default(AmountType) || (double)this.TotalExecutableAmount.EquivalentInEuros == 0))
                {
                    Util.LanzaExcepcion("La moneda de facturación no es EURO y no se ha indicado la equivalencia en euros para TotalAEjecutar, ref 1.5.5.");
                }
            }
        }


        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string BatchIdentifier
        {
            get
            {
                return this.batchIdentifierField;
            }
            set
            {
                this.batchIdentifierField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long InvoicesCount
        {
            get
            {
                return this.invoicesCountField;
            }
            set
            {
                this.invoicesCountField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountType TotalInvoicesAmount
        {
            get
            {
                return this.totalInvoicesAmountField;
            }
            set
            {
                this.totalInvoicesAmountField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountType TotalOutstandingAmount
        {
            get
            {
                return this.totalOutstandingAmountField;
            }
            set
            {
                this.totalOutstandingAmountField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountType TotalExecutableAmount
        {
            get
            {
                return this.totalExecutableAmountField;
            }
            set
            {
                this.totalExecutableAmountField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CurrencyCodeType InvoiceCurrencyCode
        {
            get
            {
                return this.invoiceCurrencyCodeField;
            }
            set
            {
                this.invoiceCurrencyCodeField = value;
            }
        }

        internal static BatchType ParseToBatchType(GarreTo.Facturae facturae)
        {
            BatchType batch = new BatchType();

            try
            {
                batch.BatchIdentifier = facturae.BatchIdentifier;
                batch.TotalExecutableAmount = AmountType.ParseToAmountType(facturae.TotalAEjecutar);
                batch.TotalInvoicesAmount = AmountType.ParseToAmountType(facturae.TotalFactura);
                batch.TotalOutstandingAmount = AmountType.ParseToAmountType(facturae.TotalAPagar);
                batch.InvoiceCurrencyCode = facturae.TipoMoneda;
                batch.InvoicesCount = facturae.Facturas.Count;
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

            return batch;

        }

        internal void ParseToFacturae(ref GarreTo.Facturae facturae)
        {
            try
            {
                facturae.TipoMoneda = InvoiceCurrencyCode;
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }
        }

    }
}
