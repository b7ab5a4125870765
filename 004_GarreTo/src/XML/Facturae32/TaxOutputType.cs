namespace GarreTo.XML.Facturae32 {
    using System.Xml.Serialization;
    using System;
    using System.Xml;
    using System.Xml.Schema;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class TaxOutputType : IValidateData {
        
        private TaxTypeCodeType taxTypeCodeField;
        
        private DoubleTwoDecimalType taxRateField;
        
        private AmountType taxableBaseField;
        
        private AmountType taxAmountField;
        
        private AmountType specialTaxableBaseField;
        
        private AmountType specialTaxAmountField;
        
        private DoubleTwoDecimalType equivalenceSurchargeField;
        
        private AmountType equivalenceSurchargeAmountField;
        
        private InvoiceType m_factura;
        
        private InvoiceLineType m_linea;
        
        public void Validate() {
            if ((this.SpecialTaxableBase != null)
                        && (this.SpecialTaxAmount == null)) {
                Util.LanzaExcepcion("tipoImpuesto del tipo de impuesto " + this.TaxTypeCode.ToString() + " de la factura número "
                                + this.InvoiceLine.Invoice.InvoiceHeader.InvoiceNumber + " es obligatoria, ya que existe una base imponible especial");
            }

            if (((object)this.EquivalenceSurcharge != null)
                        && (this.EquivalenceSurchargeAmount == null)) {
                Util.LanzaExcepcion("La cuota del recargo de equivalencia de ImpuestosRepercutidos del tipo de impuesto " + this.TaxTypeCode.ToString() + " del detalle '" 
                                + this.InvoiceLine.ItemDescription + "' de la factura número "
                                + this.InvoiceLine.Invoice.InvoiceHeader.InvoiceNumber + " es obligatoria, ya que existe un recargo de equivalencia");
            }

            if (this.Invoice.Batch.InvoiceCurrencyCode == CurrencyCodeType.EUR) {
                if (this.SpecialTaxableBase != null) {
                    double value = this.SpecialTaxableBase.TotalAmount.Value;
                } else {
                    if (this.TaxableBase != null) {
                        double value = this.TaxableBase.TotalAmount.Value;
                    }
                    if (this.TaxAmount != null) {
                        double value = this.TaxAmount.TotalAmount.Value;
                    }
                    if (this.EquivalenceSurchargeAmount != null) {
                        double value = this.EquivalenceSurchargeAmount.TotalAmount.Value;
                    }
                }
            } else {
                if (this.SpecialTaxableBase != null) {
                    if ((BaseDoubleDecimalType)this.SpecialTaxableBase.EquivalentInEuros == 0) {
                        Util.LanzaExcepcion("La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la base imponible especial de ImpuestosRepercutidos,ref- 3.1.3.1.5.");
                    } else {
                        double value = this.SpecialTaxableBase.EquivalentInEuros.Value;
                    }
                } else {
                    if (this.TaxableBase != null) {
                        if ((BaseDoubleDecimalType)this.TaxableBase.EquivalentInEuros == 0) {
                            Util.LanzaExcepcion("La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la base imponible de ImpuestosRepercutidos, ref- 3.1.3.1.3.");
                        } else {
                            double value = this.TaxableBase.EquivalentInEuros.Value;
                        }
                    }

                    if (this.TaxAmount != null) {
                        if ((BaseDoubleDecimalType)this.TaxAmount.EquivalentInEuros == 0) {
                            Util.LanzaExcepcion(
                                              "La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la cuota de ImpuestosRepercutidos, ref- 3.1.3.1.4.");
                        } else {
                            double value = this.TaxAmount.EquivalentInEuros.Value;
                        }
                    }

                    if (this.EquivalenceSurchargeAmount != null) {
                        if ((BaseDoubleDecimalType)this.EquivalenceSurchargeAmount.EquivalentInEuros == 0) {
                            Util.LanzaExcepcion(
                                              "La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la cuota del recargo de equivalencia de ImpuestosRepercutidos, ref- 3.1.3.1.8.");
                        } else {
                            double value = this.EquivalenceSurchargeAmount.EquivalentInEuros.Value;
                        }
                    }
                }
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TaxTypeCodeType TaxTypeCode {
            get {
                return this.taxTypeCodeField;
            }
            set {
                this.taxTypeCodeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TaxRate {
            get {
                return this.taxRateField;
            }
            set {
                this.taxRateField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountType TaxableBase {
            get {
                return this.taxableBaseField;
            }
            set {
                this.taxableBaseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountType TaxAmount {
            get {
                return this.taxAmountField;
            }
            set {
                this.taxAmountField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountType SpecialTaxableBase {
            get {
                return this.specialTaxableBaseField;
            }
            set {
                this.specialTaxableBaseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountType SpecialTaxAmount {
            get {
                return this.specialTaxAmountField;
            }
            set {
                this.specialTaxAmountField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType EquivalenceSurcharge {
            get {
                return this.equivalenceSurchargeField;
            }
            set {
                this.equivalenceSurchargeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountType EquivalenceSurchargeAmount {
            get {
                return this.equivalenceSurchargeAmountField;
            }
            set {
                this.equivalenceSurchargeAmountField = value;
            }
        }
        
        internal static TaxOutputType ParseToTaxOutputType(ImpuestoRepercutido impuesto) {
            TaxOutputType tax = new TaxOutputType();
            try {
                tax.TaxTypeCode = impuesto.TipoTasa; //TaxTypeCodeType
                tax.TaxRate = new DoubleTwoDecimalType(impuesto.Porcentaje); //DoubleTwoDecimalType

                tax.TaxableBase = new AmountType();
                tax.TaxableBase.TotalAmount = new DoubleTwoDecimalType(impuesto.BaseImponible);
                tax.TaxAmount = new AmountType();
                tax.TaxAmount.TotalAmount = new DoubleTwoDecimalType(impuesto.Importe);
                if (impuesto.Factura.TipoMoneda != CurrencyCodeType.EUR) {
                    tax.TaxableBase.EquivalentInEuros = new DoubleTwoDecimalType(impuesto.BaseImponible * impuesto.Factura.ValorCambioMoneda.Value);
                    tax.TaxAmount.EquivalentInEuros = new DoubleTwoDecimalType(impuesto.Importe * impuesto.Factura.ValorCambioMoneda.Value);
                }
                if (!impuesto.IsBaseImponibleEspecialNull()) {
                    tax.SpecialTaxableBase = new AmountType();
                    tax.SpecialTaxableBase.TotalAmount = new DoubleTwoDecimalType(impuesto.BaseImponibleEspecial);
                    tax.SpecialTaxAmount = new AmountType();
                    tax.SpecialTaxAmount.TotalAmount = new DoubleTwoDecimalType(impuesto.ImporteEspecial.Value);
                    if (impuesto.Factura.TipoMoneda != CurrencyCodeType.EUR) {
                        tax.SpecialTaxableBase.EquivalentInEuros = new DoubleTwoDecimalType(impuesto.BaseImponibleEspecial * impuesto.Factura.ValorCambioMoneda.Value);
                        tax.SpecialTaxAmount.EquivalentInEuros = new DoubleTwoDecimalType(impuesto.ImporteEspecial.Value * impuesto.Factura.ValorCambioMoneda.Value);
                    }
                }

                if (!impuesto.IsRecargoEquivalenciaNull()) {
                    tax.EquivalenceSurcharge = new DoubleTwoDecimalType(impuesto.RecargoEquivalencia); //DoubleTwoDecimalType
                    tax.EquivalenceSurchargeAmount = new AmountType();
                    tax.EquivalenceSurchargeAmount.TotalAmount = new DoubleTwoDecimalType(impuesto.ImporteRecargo.Value);
                    if (impuesto.Factura.TipoMoneda != CurrencyCodeType.EUR) {
                        tax.EquivalenceSurchargeAmount.EquivalentInEuros = new DoubleTwoDecimalType(impuesto.ImporteRecargo.Value * impuesto.Factura.ValorCambioMoneda.Value);
                    }
                }
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return tax;
        }
        
        internal ImpuestoRepercutido ParseToImpuestoRepercutido() {
            ImpuestoRepercutido impRepercutido = new ImpuestoRepercutido();
            try {
                impRepercutido.TipoTasa = this.TaxTypeCode;
                impRepercutido.Porcentaje = this.TaxRate.Value;
                if (this.SpecialTaxableBase != null) {
                    impRepercutido.BaseImponibleEspecial = this.SpecialTaxableBase.TotalAmount.Value;
                }

                if ((object)this.EquivalenceSurcharge != null) {
                    impRepercutido.RecargoEquivalencia = this.EquivalenceSurcharge.Value;
                }
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return impRepercutido;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal InvoiceLineType InvoiceLine {
            get {
                return this.m_linea;
            }
            set {
                this.m_linea = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal double Cuota {
            get {
                double cuota = 0;
                if (this.Invoice.Batch.InvoiceCurrencyCode == CurrencyCodeType.EUR) {
                    cuota = this.TaxAmount.TotalAmount.Value;
                } else {
                    if (this.TaxAmount != null) {
                        if ((BaseDoubleDecimalType)this.TaxAmount.EquivalentInEuros == 0) {
                            Util.LanzaExcepcion(
                                              "La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la cuota de ImpuestosRepercutidos");
                        } else {
                            cuota = this.TaxAmount.EquivalentInEuros.Value;
                        }
                    }
                }
                return cuota;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal double BaseImponible {
            get {
                double baseImponible = 0;
                if (this.Invoice.Batch.InvoiceCurrencyCode == CurrencyCodeType.EUR) {
                    if (this.TaxableBase != null) {
                        baseImponible = this.TaxableBase.TotalAmount.Value;
                    }
                } else {
                    if (this.TaxableBase != null) {
                        if ((BaseDoubleDecimalType)this.TaxableBase.EquivalentInEuros == 0) {
                            Util.LanzaExcepcion(
                                              "La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la base imponible de ImpuestosRepercutidos");
                        } else {
                            baseImponible = this.TaxableBase.EquivalentInEuros.Value;
                        }
                    }
                }
                return baseImponible;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal string Key {
            get {
                return this.TaxTypeCode.ToString() + "-" + this.TaxRate.ToString() + "-" + ((object)this.EquivalenceSurcharge == null ? "0.00" : this.EquivalenceSurcharge.ToString());
            }
        }
    }
}
