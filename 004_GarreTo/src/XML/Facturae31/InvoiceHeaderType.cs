namespace GarreTo.XML.Facturae31 {
    using System.Xml.Serialization;
    using System;
    using System.Xml;
    using System.Xml.Schema;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class InvoiceHeaderType : IValidateData {
        
        private string invoiceNumberField;
        
        private string invoiceSeriesCodeField;
        
        private InvoiceDocumentTypeType invoiceDocumentTypeField;
        
        private InvoiceClassType invoiceClassField;
        
        private CorrectiveType correctiveField;
        
        public void Validate() {
            if (this.InvoiceClass == InvoiceClassType.Rectificativa || this.InvoiceClass == InvoiceClassType.Copia_rectificativa) {
                if (this.Corrective == null) {
                    Util.LanzaExcepcion("Debe informar el nodo Invoices, ref- 3.1.1.5.");
                } else {
                    // Both enums list the four criteria (01 to 04) in the same order, so the
                    // description corresponds to the code when their positions match.
                    if ((int)this.Corrective.CorrectionMethod != (int)this.Corrective.CorrectionMethodDescription) {

                        Util.LanzaExcepcion("En el nodo Rectificativa la descripción del criterio no se corresponde con el código numérico seleccionado ref- 3.1.1.5.4.");
                    }
                }
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string InvoiceNumber {
            get {
                return this.invoiceNumberField;
            }
            set {
                this.invoiceNumberField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string InvoiceSeriesCode {
            get {
                return this.invoiceSeriesCodeField;
            }
            set {
                this.invoiceSeriesCodeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InvoiceDocumentTypeType InvoiceDocumentType {
            get {
                return this.invoiceDocumentTypeField;
            }
            set {
                this.invoiceDocumentTypeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InvoiceClassType InvoiceClass {
            get {
                return this.invoiceClassField;
            }
            set {
                this.invoiceClassField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CorrectiveType Corrective {
            get {
                return this.correctiveField;
            }
            set {
                this.correctiveField = value;
            }
        }
        
        internal static InvoiceHeaderType ParseToInvoiceHeaderType(Factura factura) {
            InvoiceHeaderType header = new InvoiceHeaderType();
            try {
                header.InvoiceNumber = factura.NumeroFactura;
                header.InvoiceSeriesCode = factura.NumeroSerie;
                header.InvoiceDocumentType = factura.TipoFactura;
                header.InvoiceClass = factura.ClaseFactura;
                if (factura.Rectificacion != null) {
                    header.Corrective = CorrectiveType.ParseToCorrectiveType(factura.Rectificacion);
                }
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return header;
        }
        
        internal void ParseToFactura(ref Factura factura) {
            try {
                factura.NumeroFactura = this.InvoiceNumber;
                factura.NumeroSerie = this.InvoiceSeriesCode;
                factura.TipoFactura = this.InvoiceDocumentType;
                factura.ClaseFactura = this.InvoiceClass;
                if (this.Corrective != null) {
                    factura.Rectificacion = this.Corrective.ParseToRectificacion();
                }
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
        }
    }
}
