namespace GarreTo.XML.Facturae30 {
    using System.Xml.Serialization;
    using System;
    using System.Xml;
    using System.Xml.Schema;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2007/v3.0/Facturae")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class InvoiceIssueDataType : IValidateData {
        
        private System.DateTime issueDateField;
        
        private PlaceOfIssueType placeOfIssueField;
        
        private PeriodDates invoicingPeriodField;
        
        private CurrencyCodeType invoiceCurrencyCodeField;
        
        private ExchangeRateDetailsType exchangeRateDetailsField;
        
        private CurrencyCodeType taxCurrencyCodeField = CurrencyCodeType.EUR;
        
        private LanguageCodeType languageNameField = LanguageCodeType.Español;

        private System.DateTime operationDateField;

        private bool operationDateFieldSpecified;
        
        private InvoiceType m_factura;
        
        public void Validate() {
            if (this.Invoice.InvoiceHeader.InvoiceClass == InvoiceClassType.Recapitulativa || this.Invoice.InvoiceHeader.InvoiceClass == InvoiceClassType.Copia_recapitulativa) {
                if (this.InvoicingPeriod == null) {
                    Util.LanzaExcepcion("Para las clases de factura OC y CC es obligatorio el nodo PeriodoFacturacion, ref- 3.1.2.4.");
                }
            }

            if (TaxCurrencyCode != CurrencyCodeType.EUR) {
                Util.LanzaExcepcion("El nodo MonedaImpuesto debe ser obligatoriamente EUR, ref 3.1.2.7.");
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType="date")]
        public System.DateTime IssueDate {
            get {
                return this.issueDateField;
            }
            set {
                this.issueDateField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType="date")]
        public System.DateTime OperationDate {
            get {
                return this.operationDateField;
            }
            set {
                this.operationDateField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool OperationDateSpecified {
            get {
                return this.operationDateFieldSpecified;
            }
            set {
                this.operationDateFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PlaceOfIssueType PlaceOfIssue {
            get {
                return this.placeOfIssueField;
            }
            set {
                this.placeOfIssueField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PeriodDates InvoicingPeriod {
            get {
                return this.invoicingPeriodField;
            }
            set {
                this.invoicingPeriodField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CurrencyCodeType InvoiceCurrencyCode {
            get {
                return this.invoiceCurrencyCodeField;
            }
            set {
                this.invoiceCurrencyCodeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public ExchangeRateDetailsType ExchangeRateDetails {
            get {
                return this.exchangeRateDetailsField;
            }
            set {
                this.exchangeRateDetailsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CurrencyCodeType TaxCurrencyCode {
            get {
                return this.taxCurrencyCodeField;
            }
            set {
                this.taxCurrencyCodeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public LanguageCodeType LanguageName {
            get {
                return this.languageNameField;
            }
            set {
                this.languageNameField = value;
            }
        }
        
        internal static InvoiceIssueDataType ParseToInvoiceIssueDataType(Factura factura) {
            InvoiceIssueDataType issueDataType = new InvoiceIssueDataType();
            try {
                issueDataType.InvoiceCurrencyCode = factura.TipoMoneda;
                issueDataType.LanguageName = factura.LenguajeFactura;
                issueDataType.ExchangeRateDetails = ExchangeRateDetailsType.ParseToExchangeRateDetails(factura);
                if (!factura.IsFechaOperacionNull()) {
                    issueDataType.OperationDate = factura.FechaOperacion;
                    issueDataType.operationDateFieldSpecified = true;
                }
                if (!factura.IsFechaExpedicionNull()) {
                    issueDataType.IssueDate = factura.FechaExpedicion;
                }
                if (factura.LugarEntrega != null) {
                    issueDataType.PlaceOfIssue = PlaceOfIssueType.ParseToPlaceOfIssueType(factura.LugarEntrega);
                }
                if (factura.PeriodoFacturacion != null) {
                    issueDataType.InvoicingPeriod = PeriodDates.ParseToPeriodDates(factura.PeriodoFacturacion);
                }
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return issueDataType;
        }
        
        internal void ParseToFactura(ref Factura factura) {
            try {
                if (!Util.IsXmlDateNull(this.IssueDate)) {
                    factura.FechaExpedicion = this.IssueDate;
                }
                if (this.PlaceOfIssue != null) {
                    factura.LugarEntrega = this.PlaceOfIssue.ParseToLugarEntrega();
                }
                if (this.InvoicingPeriod != null) {
                    factura.PeriodoFacturacion = this.InvoicingPeriod.ParseToPeriodo();
                }

                if (this.OperationDateSpecified) {
                    factura.FechaOperacion = this.OperationDate;
                }

                factura.TipoMoneda = this.InvoiceCurrencyCode;
                factura.LenguajeFactura = this.LanguageName;

                if (this.ExchangeRateDetails != null) {
                    this.ExchangeRateDetails.ParseToFactura(ref factura);
                }
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal InvoiceType Invoice {
            get {
                return this.m_factura;
            }
            set {
                this.m_factura = value;
            }
        }
    }
}
