namespace GarreTo.XML.Facturae32 {
    using System.Xml.Serialization;
    using System.CodeDom.Compiler;
    using System.Xml;
    using System.Collections;
    using System;
    using System.ComponentModel;
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class InvoiceType : IValidateData {

        private InvoiceHeaderType invoiceHeaderField;

        private InvoiceIssueDataType invoiceIssueDataField;

        private TaxOutputType[] taxesOutputsField;

        private TaxType[] taxesWithheldField;

        private InvoiceTotalsType invoiceTotalsField;

        private InvoiceLineType[] itemsField;

        private InstallmentType[] paymentDetailsField;

        private string[] legalLiteralsField;

        private AdditionalDataType additionalDataField;

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal System.Collections.Hashtable ImpuestosRetenidosDetalle 
        {
            get
            {
                Hashtable htImp = null;
                for (int j = 0; j < this.Items.Length; ++j)
                {
                    if (this.Items[j].TaxesWithheld != null)
                    {
                        if (htImp == null) htImp = new Hashtable();
                        for (int k = 0; k < this.Items[j].TaxesWithheld.Length; ++k)
                        {
                            TaxType t = this.Items[j].TaxesWithheld[k];
                            t.Invoice = this;
                            string strkey = t.Key;
                            if (htImp.ContainsKey(strkey))
                                htImp[strkey] = (double)htImp[strkey] + t.BaseImponible;
                            else
                                htImp[strkey] = t.BaseImponible;
                            t = null;
                        }
                    }
                }
                    return htImp;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal System.Collections.Hashtable ImpuestosRepercutidosDetalle 
        {
            get
            {
                Hashtable htImp = null;
                for (int j = 0; j < this.Items.Length; ++j)
                {
                    if (this.Items[j].TaxesOutputs != null)
                    {
                        if (htImp == null) htImp = new Hashtable();
                        for (int k = 0; k < this.Items[j].TaxesOutputs.Length; ++k)
                        {
                            TaxOutputType t = this.Items[j].TaxesOutputs[k];
                            t.Invoice = this;
                            string strkey = t.Key;
                            if (htImp.ContainsKey(strkey))
                                htImp[strkey] = (double)htImp[strkey] + t.BaseImponible;
                            else
                                htImp[strkey] = t.BaseImponible;
                            t = null;
                        }
                    }
                }
                    return htImp;
            }
        }

        private BatchType m_batch;

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal BatchType Batch
        {
            get { return m_batch; }
            set { m_batch = value; }
        }

        public double GetTotalAmountGross()
        {
            double d = 0;
            for (int j = 0; j < this.Items.Length; ++j)
            {
                d += (BaseDoubleDecimalType)this.Items[j].GrossAmount;
            }

            return d;
        }

        public void Validate()
        {
            //Punto 3.1.1.
            this.InvoiceHeader.Validate();

            //Punto 3.1.2. y 3.1.3
            this.InvoiceIssueData.Invoice = this;
            this.InvoiceIssueData.Validate();

            //Punto 3.1.6
            if (this.Items == null)
                Util.LanzaExcepcion("Debe informar el nodo Items, ref- 3.1.6.");
            else if (this.Items.Length == 0)
                Util.LanzaExcepcion("No hay ninguna línea de factura informada, ref- 3.1.6.1.");
            else
            {
                for (int j = 0; j < this.Items.Length; ++j)
                {
                    this.Items[j].Invoice = this;
                    ((IValidateData)this.Items[j]).Validate();
                }
            }


            //Punto 3.1.5.
            if (this.InvoiceTotals == null)
                Util.LanzaExcepcion("Debe informar el nodo InvoiceTotals, ref- 3.1.5.");
            else
            {
                this.InvoiceTotals.Invoice = this;
                this.InvoiceTotals.Validate();
            }


            //Punto 3.1.7
            if (this.PaymentDetails != null)
            {
                for (int j = 0; j < this.PaymentDetails.Length; ++j)
                    this.PaymentDetails[j].Validate();
            }

        }


        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InvoiceHeaderType InvoiceHeader {
            get {
                return this.invoiceHeaderField;
            }
            set {
                this.invoiceHeaderField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InvoiceIssueDataType InvoiceIssueData {
            get {
                return this.invoiceIssueDataField;
            }
            set {
                this.invoiceIssueDataField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Tax", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
        public TaxOutputType[] TaxesOutputs {
            get {
                return this.taxesOutputsField;
            }
            set {
                this.taxesOutputsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Tax", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
        public TaxType[] TaxesWithheld {
            get {
                return this.taxesWithheldField;
            }
            set {
                this.taxesWithheldField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InvoiceTotalsType InvoiceTotals {
            get {
                return this.invoiceTotalsField;
            }
            set {
                this.invoiceTotalsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("InvoiceLine", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
        public InvoiceLineType[] Items {
            get {
                return this.itemsField;
            }
            set {
                this.itemsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Installment", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
        public InstallmentType[] PaymentDetails {
            get {
                return this.paymentDetailsField;
            }
            set {
                this.paymentDetailsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("LegalReference", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
        public string[] LegalLiterals {
            get {
                return this.legalLiteralsField;
            }
            set {
                this.legalLiteralsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AdditionalDataType AdditionalData {
            get {
                return this.additionalDataField;
            }
            set {
                this.additionalDataField = value;
            }
        }

        internal static InvoiceType ParseToInvoiceType(Factura factura)
        {
            InvoiceType invoice = new InvoiceType();
            try
            {
                invoice.InvoiceHeader = InvoiceHeaderType.ParseToInvoiceHeaderType(factura);
                invoice.InvoiceIssueData = InvoiceIssueDataType.ParseToInvoiceIssueDataType(factura);
                if (factura.LineasFactura.Count > 0)
                {
                    invoice.Items = new InvoiceLineType[factura.LineasFactura.Count];
                    for (int j = 0; j < invoice.Items.Length; ++j)
                    {
                        invoice.Items[j] = InvoiceLineType.ParseToInvoiceLineType(
                            ((LineaFactura)factura.LineasFactura[j]));
                    }
                }

                if (factura.ImpuestosRepercutidos.Count > 0)
                {
                    invoice.TaxesOutputs = new TaxOutputType[factura.ImpuestosRepercutidos.Count];
                    int i = 0;
                    foreach (ImpuestoRepercutido imp in factura.ImpuestosRepercutidos)
                    {
                        invoice.TaxesOutputs[i] = TaxOutputType.ParseToTaxOutputType(imp);
                        i++;
                    }
                }

                if (factura.ImpuestosRetenidos.Count > 0)
                {
                    invoice.TaxesWithheld = new TaxType[factura.ImpuestosRetenidos.Count];
                    int j = 0;
                    foreach (ImpuestoRetenido imp in factura.ImpuestosRetenidos)
                    {
                        invoice.TaxesWithheld[j] = TaxType.ParseToTaxType(imp);
                        j++;

                    }
                }

                invoice.InvoiceTotals = InvoiceTotalsType.ParseToInvoiceTotalsType(factura);
               
                if (factura.Vencimientos.Count > 0)
                {
                    invoice.PaymentDetails = new InstallmentType[factura.Vencimientos.Count];
                    for (int j = 0; j < invoice.PaymentDetails.Length; ++j)
                    {
                        invoice.PaymentDetails[j] = InstallmentType.ParseToInstallmentType(
                            ((Vencimiento)factura.Vencimientos[j]));
                    }
                }

                if (factura.ReferenciasLegales.Count > 0)
                {
                    invoice.LegalLiterals = new string[factura.ReferenciasLegales.Count];
                    for (int j = 0; j < invoice.LegalLiterals.Length; ++j)
                    {
                        invoice.LegalLiterals[j] = ((LiteralLegal)factura.ReferenciasLegales[j]).ReferenciaLegal;
                    }
                }

                invoice.AdditionalData = AdditionalDataType.ParseToAdditionalDataType(factura);
                }

            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

            return invoice;
        }


        internal Factura ParseToFactura()
        {
            Factura factura = new Factura();
            try
            {
                this.InvoiceHeader.ParseToFactura(ref factura);
                this.InvoiceIssueData.ParseToFactura(ref factura);

              
                this.InvoiceTotals.ParseToFactura(ref factura);

                if (this.Items != null)
                {
                    for (int j = 0; j < this.Items.Length; ++j)
                    {

                        factura.AddLinea(this.Items[j].ParseToLineaFactura());
                    }
                }

                if (this.PaymentDetails != null)
                {
                    for (int j = 0; j < this.PaymentDetails.Length; ++j)
                    {
                        factura.AddVencimiento(this.PaymentDetails[j].ParseToVencimiento());
                    }
                }

                if (this.LegalLiterals != null)
                {
                    for (int j = 0; j < this.LegalLiterals.Length; ++j)
                    {
                        factura.AddLiteralLegal(this.LegalLiterals[j].ToString());
                    }
                }

                if (this.AdditionalData != null)
                    this.AdditionalData.ParseToFactura(ref factura);
                
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }
            return factura;
        }



    }
}
