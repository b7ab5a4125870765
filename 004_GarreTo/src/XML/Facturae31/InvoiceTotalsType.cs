using System;
using System.Collections;

namespace GarreTo.XML.Facturae31
{

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace= "http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
    public class InvoiceTotalsType : IValidateData
    {

        private DoubleTwoDecimalType totalGrossAmountField;

        private DiscountType[] generalDiscountsField;

        private ChargeType[] generalSurchargesField;

        private DoubleTwoDecimalType totalGeneralDiscountsField;

        private DoubleTwoDecimalType totalGeneralSurchargesField;

        private DoubleTwoDecimalType totalGrossAmountBeforeTaxesField;

        private DoubleTwoDecimalType totalTaxOutputsField;

        private DoubleTwoDecimalType totalTaxesWithheldField;

        private DoubleTwoDecimalType invoiceTotalField;

        private SubsidyType[] subsidiesField;

        private PaymentOnAccountType[] paymentsOnAccountField;

        private DoubleTwoDecimalType totalPaymentsOnAccountField;

        private DoubleTwoDecimalType totalOutstandingAmountField;

        private AmountsWithheldType amountsWithheldField;

        private DoubleTwoDecimalType totalExecutableAmountField;

        private ReimbursableExpensesType[] reimbursableExpensesField;

        private DoubleTwoDecimalType totalFinancialExpensesField;

        private DoubleTwoDecimalType totalReimbursableExpensesField;

        private InvoiceType m_factura;
        [System.Xml.Serialization.XmlIgnore()]
        internal InvoiceType Invoice
        {
            get { return m_factura; }
            set { m_factura = value; }
        }

        public void Validate()
        {
            double dTotalDescuentos = 0;
            double dTotalCargos = 0;
            double dTotalImpuestoRepercutidos = 0;
            double dBaseImponible = 0;
            double dTotalImpuestoRetenidos = 0;
            double dTotalReimbursableExpenses = 0;
            double dSubsidies = 0;
            double dPaymentsOnAccount = 0;
            double dOutstandingAmount = 0;
            double dImporteRetencion = 0;
            Hashtable htGeneral;
            int i; string sKey; Hashtable htDetalle;
            TaxType oRetenido;
            DiscountType oDescuento;
            ChargeType oCargo;
            double dImporte;
            SubsidyType oSubvencion;
            PaymentOnAccountType oAnticipo;
            ReimbursableExpensesType oSuplido;

            if (!TotalGrossAmount.EsIgual(Invoice.GetTotalAmountGross()))
            {
                Util.LanzaExcepcion("TotalImporteBruto de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el sumatorio de los importes brutos, el total debería ser : " + Invoice.GetTotalAmountGross() + ", ref - 3.1.5.1.");
            }
            //Cálculos impuestos repercutidos
            if (Invoice.TaxesOutputs != null)
            {
                htGeneral = Invoice.ImpuestosRepercutidosDetalle;
                for (i = 0; i < Invoice.TaxesOutputs.Length; i++)
                {
                    Invoice.TaxesOutputs[i].Invoice = Invoice;
                    Invoice.TaxesOutputs[i].Validate();
                    sKey = Invoice.TaxesOutputs[i].Key;
                    if (htGeneral.ContainsKey(sKey))
                    {
                        if (!Util.EsIgual((double)htGeneral[sKey], Invoice.TaxesOutputs[i].BaseImponible))
                        {
                            Util.LanzaExcepcion("La base imponible de ImpuestosRepercutidos del tipo de impuesto " + Invoice.TaxesOutputs[i].TaxTypeCode + ", porcentaje " + Invoice.TaxesOutputs[i].TaxRate.ToString() + "%  de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no corresponde con la suma de los impuestos de ese tipo a nivel de detalle, debería ser : " + Util.ParseTwoDecimals((double)htGeneral[sKey]) + ",ref- 3.1.3.");
                        }
                        else
                            htGeneral.Remove(sKey);
                    }
                    else
                        Util.LanzaExcepcion("El tipo de impuesto " + Invoice.TaxesOutputs[i].TaxTypeCode + " y porcentaje " + Invoice.TaxesOutputs[i].TaxRate.ToString() + "% de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " para los Impuestos Repercutidos no existe a nivel de detalle o está repetido a nivel de factura ref- 3.1.3.");


                    if (Invoice.TaxesOutputs[i].Cuota != 0)
                    {
                        dImporte = Invoice.TaxesOutputs[i].BaseImponible * (double)Invoice.TaxesOutputs[i].TaxRate / 100.0;
                        if (!Util.EsIgual(Invoice.TaxesOutputs[i].Cuota, dImporte))
                        {
                            Util.LanzaExcepcion("La cuota de ImpuestosRepercutidos del tipo de impuesto " + Invoice.TaxesOutputs[i].TaxTypeCode + ", porcentaje " + Invoice.TaxesOutputs[i].TaxRate.ToString() + "% de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no corresponde con la aplicación del porcentaje a la base imponible, debería ser : " + Util.ParseTwoDecimals(dImporte));
                        }
                        dTotalImpuestoRepercutidos += Invoice.TaxesOutputs[i].Cuota;
                    }
                }
                if (htGeneral.Count != 0)
                    Util.LanzaExcepcion("Existen tipos de impuesto y porcentajes de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " para los Impuestos Repercutidos que se encuentran a nivel de detalle pero no han sido indicados a nivel de factura");
                htGeneral = null;
            }

            //Cálculos Impuestos Retenidos
            if (Invoice.TaxesWithheld != null)
            {
                htDetalle = Invoice.ImpuestosRetenidosDetalle;
                for (i = 0; i < Invoice.TaxesWithheld.Length; i++)
                {
                    oRetenido = Invoice.TaxesWithheld[i]; 
                    oRetenido.Invoice = Invoice;
                    sKey = oRetenido.Key;
                    if (htDetalle.ContainsKey(sKey))
                    {
                        if (!Util.EsIgual((double)htDetalle[sKey], oRetenido.BaseImponible))
                        {
                            Util.LanzaExcepcion("La base imponible de ImpuestosRepercutidos del tipo de impuesto " + oRetenido.TaxTypeCode + ", porcentaje " + oRetenido.TaxRate.ToString() + "% de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no corresponde con la suma de los impuestos de ese tipo a nivel de detalle, debería ser : " + Util.ParseTwoDecimals((double)htDetalle[sKey]) + ",ref- 3.1.3.");
                        }
                        else
                            htDetalle.Remove(sKey);
                    }
                    else
                        Util.LanzaExcepcion("El tipo de impuesto repercutido " + oRetenido.TaxTypeCode + " y porcentaje " + oRetenido.TaxRate.ToString() + "% de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " para los Impuestos Repercutidos no existe a nivel de detalle o está repetido a nivel de factura ref- 3.1.3.");


                    if ( (oRetenido.TaxAmount != null && oRetenido.BaseImponible != 0 && (BaseDoubleDecimalType)oRetenido.TaxRate != 0))
                    {
                        dImporte = oRetenido.BaseImponible * (double)oRetenido.TaxRate / 100.0;
                        if (!Util.EsIgual(dImporte, oRetenido.Cuota))
                        {
                            Util.LanzaExcepcion("La cuota de ImpuestosRetenidos del tipo de impuesto " + oRetenido.TaxTypeCode + " y porcentaje " + oRetenido.TaxRate.ToString() + "% de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no corresponde con la aplicación del porcentaje a la base imponible, debería ser : " + Util.ParseTwoDecimals(dImporte));
                        }
                        dTotalImpuestoRetenidos += oRetenido.Cuota;
                    }
                    oRetenido = null;
                }
                if (htDetalle.Count != 0)
                    Util.LanzaExcepcion("Existen tipos de impuesto y porcentajes de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " para los Impuestos Retenidos que se encuentran a nivel de detalle pero no han sido indicados a nivel de factura");
                htDetalle = null;
            }

            //Calculos tag descuentos y cargos generales
            if (GeneralDiscounts != null)
            {
                dImporte = 0;
                for (i = 0; i < GeneralDiscounts.Length; i++)
                {
                    oDescuento = GeneralDiscounts[i];
                    if ((BaseDoubleDecimalType)oDescuento.DiscountRate != 0)
                    {
                        dImporte = Invoice.GetTotalAmountGross() * (double)oDescuento.DiscountRate / 100;
                        if (!oDescuento.DiscountAmount.EsIgual(dImporte))
                        {
                            Util.LanzaExcepcion("El importe del descuento '" + oDescuento.DiscountReason + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el porcentaje de descuento aplicado sobre el importe bruto total, debería ser : " + Util.ParseTwoDecimals(dImporte));
                        }
                        dTotalDescuentos += dImporte;
                    }
                    else
                        dTotalDescuentos += (double)oDescuento.DiscountAmount;
                }
            }
            if (GeneralSurcharges != null)
            {
                dImporte = 0;
                for (i = 0; i < GeneralSurcharges.Length; i++)
                {
                    oCargo = GeneralSurcharges[i];
                    if ((BaseDoubleDecimalType)oCargo.ChargeRate != 0)
                    {
                        dImporte = Invoice.GetTotalAmountGross() * (double)oCargo.ChargeRate / 100;
                        if (!oCargo.ChargeAmount.EsIgual(dImporte))
                        {
                            Util.LanzaExcepcion("El importe del recargo '" + oCargo.ChargeReason + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el porcentaje de descuento aplicado sobre el importe bruto total, debería ser : " + Util.ParseTwoDecimals(dImporte));
                        }
                        dTotalCargos += dImporte;
                    }
                    else
                        dTotalCargos += (double)oCargo.ChargeAmount;
                }
            }

            // Calculo de importes de totales de cargos y descuentos y base imponible, impuestos importes a pagar etc.
            if (TotalGeneralDiscounts == null)
            {
                if (dTotalDescuentos != 0)
                    Util.LanzaExcepcion("TotalDescuentosGenerales de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de descuento, debería ser :" + Util.ParseTwoDecimals(dTotalDescuentos));
            }
            else if (!TotalGeneralDiscounts.EsIgual(dTotalDescuentos))
                Util.LanzaExcepcion("TotalDescuentosGenerales de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de descuento, debería ser :" + Util.ParseTwoDecimals(dTotalDescuentos));

            if (TotalGeneralSurcharges == null)
            {
                if (dTotalCargos != 0)
                    Util.LanzaExcepcion("TotalCargosGenerales de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de cargo, debería ser :" + Util.ParseTwoDecimals(dTotalCargos));
            }
            else if (!TotalGeneralSurcharges.EsIgual(dTotalCargos))
                Util.LanzaExcepcion("TotalCargosGenerales de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de cargo, debería ser :" + Util.ParseTwoDecimals(dTotalCargos));

            dImporte = (double)TotalGrossAmount - dTotalDescuentos + dTotalCargos;
            if (!TotalGrossAmountBeforeTaxes.EsIgual(dImporte))
            {
                Util.LanzaExcepcion("TotalImporteBrutoAntesImpuestos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es igual a TotalImporteBruto - TotalDescuentosGenerales + TotalCargosGenerales, debería ser :" + Util.ParseTwoDecimals(dImporte));
            }

            
            if (TotalTaxOutputs == null)
            {
                if (dTotalImpuestoRepercutidos != 0)
                    Util.LanzaExcepcion("TotalImpuestosRepercutidos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de las cuotas de los impuestos repercutidos, debería ser : " + Util.ParseTwoDecimals(dTotalImpuestoRepercutidos));
            }
            else if (!TotalTaxOutputs.EsIgual(dTotalImpuestoRepercutidos))
                Util.LanzaExcepcion("TotalImpuestosRepercutidos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de las cuotas de los impuestos repercutidos, debería ser : " + Util.ParseTwoDecimals(dTotalImpuestoRepercutidos));

            if (TotalTaxesWithheld == null)
            {
                if (dTotalImpuestoRetenidos != 0)
                    Util.LanzaExcepcion("TotalImpuestosRetenidos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de las cuotas de los impuestos retenidos, debería ser : " + Util.ParseTwoDecimals(dTotalImpuestoRetenidos));
            }
            else if (!TotalTaxesWithheld.EsIgual(dTotalImpuestoRetenidos))
                Util.LanzaExcepcion("TotalImpuestosRetenidos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de las cuotas de los impuestos retenidos, debería ser : " + Util.ParseTwoDecimals(dTotalImpuestoRetenidos));

            dImporte = (double)TotalGrossAmountBeforeTaxes + (double)TotalTaxOutputs - (double)TotalTaxesWithheld;
            if (!InvoiceTotal.EsIgual(dImporte))
                Util.LanzaExcepcion("Totalfactura de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es igual a TotalImporteBrutoAntesImpuestos + TotalImpuestosRepercutidos - TotalImpuestosRetenidos, debería ser : " + Util.ParseTwoDecimals(dImporte));

           
            if (Subsidies != null)
            {
                for (i = 0; i < Subsidies.Length; i++)
                {
                    oSubvencion = Subsidies[i];
                    if ((BaseDoubleDecimalType)oSubvencion.SubsidyRate != 0)
                    {
                        dImporte = (double)InvoiceTotal * (double)oSubvencion.SubsidyRate / 100;
                        if (!oSubvencion.SubsidyAmount.EsIgual(dImporte))
                        {
                            Util.LanzaExcepcion("El importe de la subvencion '" + oSubvencion.SubsidyDescription + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el porcentaje de la subvencion aplicado sobre el importe total de la factura, debería ser : " + Util.ParseTwoDecimals(dImporte));
                        }
                        dSubsidies += (double)oSubvencion.SubsidyAmount;
                    }
                    oSubvencion = null;
                }
            }

            if (PaymentsOnAccount != null)
            {
                for (i = 0; i < PaymentsOnAccount.Length; i++)
                {
                    oAnticipo = PaymentsOnAccount[i];
                    dPaymentsOnAccount += (double)oAnticipo.PaymentOnAccountAmount;
                    oAnticipo = null;
                }
                if (TotalPaymentsOnAccount == null)
                {
                    if (dPaymentsOnAccount != 0)
                        Util.LanzaExcepcion("TotalAnticipos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de los anticipos, deberia ser : " + Util.ParseTwoDecimals(dPaymentsOnAccount));
                }
                else if (!TotalPaymentsOnAccount.EsIgual(dPaymentsOnAccount))
                    Util.LanzaExcepcion("TotalAnticipos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de los anticipos, deberia ser : " + Util.ParseTwoDecimals(dPaymentsOnAccount));
            }

            if (ReimbursableExpenses != null)
            {
                for (i = 0; i < ReimbursableExpenses.Length; i++)
                {
                    oSuplido = ReimbursableExpenses[i];
                    dTotalReimbursableExpenses += (double)oSuplido.ReimbursableExpensesAmount;
                    oSuplido = null;
                }
                if (!TotalReimbursableExpenses.EsIgual(dTotalReimbursableExpenses))
                    Util.LanzaExcepcion("TotalSuplidos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de los suplidos, deberia ser : " + Util.ParseTwoDecimals(dTotalReimbursableExpenses));
            }

            dOutstandingAmount = (double)InvoiceTotal - (dSubsidies + dPaymentsOnAccount);
            if (TotalOutstandingAmount == null)
            {
                if (dOutstandingAmount != 0)
                    Util.LanzaExcepcion("TotalAPagar de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es igual a TotalFactura - (Sumatorio de ImporteSubvencion + TotalAnticipos), debería ser : " + Util.ParseTwoDecimals(dOutstandingAmount));
            }
            else if (!TotalOutstandingAmount.EsIgual(dOutstandingAmount))
                Util.LanzaExcepcion("TotalAPagar de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es igual a TotalFactura - (Sumatorio de ImporteSubvencion + TotalAnticipos), debería ser : " + Util.ParseTwoDecimals(dOutstandingAmount));

            // Calculo Retenciones importes
            if (AmountsWithheld != null)
            {
                if ((BaseDoubleDecimalType)AmountsWithheld.WithholdingRate != 0)
                {
                    dImporte = dOutstandingAmount * (double)amountsWithheldField.WithholdingRate / 100;
                    if (!AmountsWithheld.WithholdingAmount.EsIgual(dImporte))
                    {
                        Util.LanzaExcepcion("El importe de la retencion '" + AmountsWithheld.WithholdingRate + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el porcentaje de la retencion aplicado sobre el importe total a pagar, debería ser : " + Util.ParseTwoDecimals(dImporte));
                    }
                }
                dImporteRetencion = amountsWithheldField.WithholdingAmount.Value;
            }

            dImporte = dOutstandingAmount - dImporteRetencion + dTotalReimbursableExpenses + (double)TotalFinancialExpenses;
            if (!TotalExecutableAmount.EsIgual(dImporte))
                Util.LanzaExcepcion("TotalAEjecutar de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es igual a TotalAPagar - ImporteRetencion + TotalSuplidos + TotalGastosFinancieros, debería ser : " + Util.ParseTwoDecimals(dImporte));
            
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalGrossAmount
        {
            get
            {
                return this.totalGrossAmountField;
            }
            set
            {
                this.totalGrossAmountField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Discount", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public DiscountType[] GeneralDiscounts
        {
            get
            {
                return this.generalDiscountsField;
            }
            set
            {
                this.generalDiscountsField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Charge", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public ChargeType[] GeneralSurcharges
        {
            get
            {
                return this.generalSurchargesField;
            }
            set
            {
                this.generalSurchargesField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalGeneralDiscounts
        {
            get
            {
                return this.totalGeneralDiscountsField;
            }
            set
            {
                this.totalGeneralDiscountsField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalGeneralSurcharges
        {
            get
            {
                return this.totalGeneralSurchargesField;
            }
            set
            {
                this.totalGeneralSurchargesField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalGrossAmountBeforeTaxes
        {
            get
            {
                return this.totalGrossAmountBeforeTaxesField;
            }
            set
            {
                this.totalGrossAmountBeforeTaxesField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalTaxOutputs
        {
            get
            {
                return this.totalTaxOutputsField;
            }
            set
            {
                this.totalTaxOutputsField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalTaxesWithheld
        {
            get
            {
                return this.totalTaxesWithheldField;
            }
            set
            {
                this.totalTaxesWithheldField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType InvoiceTotal
        {
            get
            {
                return this.invoiceTotalField;
            }
            set
            {
                this.invoiceTotalField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Subsidy", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public SubsidyType[] Subsidies
        {
            get
            {
                return this.subsidiesField;
            }
            set
            {
                this.subsidiesField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("PaymentOnAccount", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public PaymentOnAccountType[] PaymentsOnAccount
        {
            get
            {
                return this.paymentsOnAccountField;
            }
            set
            {
                this.paymentsOnAccountField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("ReimbursableExpenses", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public ReimbursableExpensesType[] ReimbursableExpenses
        {
            get
            {
                return this.reimbursableExpensesField;
            }
            set
            {
                this.reimbursableExpensesField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalFinancialExpenses
        {
            get
            {
                return this.totalFinancialExpensesField;
            }
            set
            {
                this.totalFinancialExpensesField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalOutstandingAmount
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

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalPaymentsOnAccount
        {
            get
            {
                return this.totalPaymentsOnAccountField;
            }
            set
            {
                this.totalPaymentsOnAccountField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AmountsWithheldType AmountsWithheld
        {
            get
            {
                return this.amountsWithheldField;
            }
            set
            {
                this.amountsWithheldField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalExecutableAmount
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

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType TotalReimbursableExpenses
        {
            get
            {
                return this.totalReimbursableExpensesField;
            }
            set
            {
                this.totalReimbursableExpensesField = value;
            }
        }


        internal static InvoiceTotalsType ParseToInvoiceTotalsType(Factura factura)
        {
            InvoiceTotalsType objRet = new InvoiceTotalsType();
            try
            {
                if (factura.Descuentos.Count > 0)
                {
                    objRet.GeneralDiscounts = new DiscountType[factura.Descuentos.Count];
                    for (int i = 0; i < objRet.GeneralDiscounts.Length; i++)
                    {
                        objRet.GeneralDiscounts[i] = DiscountType.ParseToDiscountType((Descuento)factura.Descuentos[i]);
                    }
                }

                if (factura.Cargos.Count > 0)
                {
                    objRet.GeneralSurcharges = new ChargeType[factura.Cargos.Count];
                    for (int i = 0; i < objRet.GeneralSurcharges.Length; i++)
                    {
                        objRet.GeneralSurcharges[i] = ChargeType.ParseToChargeType((Cargo)factura.Cargos[i]);
                    }
                }

                if (factura.Subvenciones.Count > 0)
                {
                    objRet.Subsidies = new SubsidyType[factura.Subvenciones.Count];
                    for (int i = 0; i < objRet.Subsidies.Length; i++)
                    {
                        objRet.Subsidies[i] = SubsidyType.ParseToSubsidyType((Subvencion)factura.Subvenciones[i]);
                    }
                }

                if (factura.Anticipos.Count > 0)
                {
                    objRet.PaymentsOnAccount = new PaymentOnAccountType[factura.Anticipos.Count];
                    for (int i = 0; i < objRet.PaymentsOnAccount.Length; i++)
                    {
                        objRet.PaymentsOnAccount[i] = PaymentOnAccountType.ParseToPaymentOnAccountType((Anticipo)factura.Anticipos[i]);
                    }
                }

                if (factura.Suplidos.Count > 0)
                {
                    objRet.ReimbursableExpenses = new ReimbursableExpensesType[factura.Suplidos.Count];
                    for (int i = 0; i < objRet.ReimbursableExpenses.Length; i++)
                    {
                        objRet.ReimbursableExpenses[i] = ReimbursableExpensesType.ParseToReimbursableExpensesType((Suplido)factura.Suplidos[i]);
                    }
                }

                objRet.TotalFinancialExpenses = new DoubleTwoDecimalType(factura.GastosFinancieros);

                if (factura.Retencion != null)
                {
                    objRet.AmountsWithheld = AmountsWithheldType.ParseToAmountsWithheldType(factura.Retencion);
                }
                objRet.InvoiceTotal = new DoubleTwoDecimalType(factura.TotalFactura);
                objRet.TotalExecutableAmount = new DoubleTwoDecimalType(factura.TotalAEjecutar);
                if (factura.TotalDescuentos.HasValue)
                    objRet.TotalGeneralDiscounts = new DoubleTwoDecimalType(factura.TotalDescuentos.Value);
                if (factura.TotalCargos.HasValue)
                    objRet.TotalGeneralSurcharges = new DoubleTwoDecimalType(factura.TotalCargos.Value);
                objRet.TotalGrossAmount = new DoubleTwoDecimalType(factura.TotalBruto);
                objRet.TotalGrossAmountBeforeTaxes = new DoubleTwoDecimalType(factura.TotalBrutoAntesdeTasas);
                objRet.TotalOutstandingAmount = new DoubleTwoDecimalType(factura.TotalAPagar);
                objRet.TotalTaxesWithheld = new DoubleTwoDecimalType(factura.TotalImpuestoRetenidos);

                if (factura.TotalSuplidos.HasValue)
                    objRet.TotalReimbursableExpenses = new DoubleTwoDecimalType(factura.TotalSuplidos.Value);

                if (factura.TotalAnticipos.HasValue)
                    objRet.TotalPaymentsOnAccount = new DoubleTwoDecimalType(factura.TotalAnticipos.Value);

                if (factura.TotalImpuestoRepercutidos.HasValue)
                    objRet.TotalTaxOutputs = new DoubleTwoDecimalType(factura.TotalImpuestoRepercutidos.Value);

            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }
            return objRet;
        }

        internal void ParseToFactura(ref Factura factura)
        {
            try
            {
                if (GeneralDiscounts != null)
                    for (int i = 0; i < GeneralDiscounts.Length; i++)
                    {
                        factura.AddDescuento(GeneralDiscounts[i].ParseToDescuento());
                    }

                if (GeneralSurcharges != null)
                    for (int i = 0; i < GeneralSurcharges.Length; i++)
                    {
                        factura.AddCargo(GeneralSurcharges[i].ParseToCargo());
                    }

                if (Subsidies != null)
                    for (int i = 0; i < Subsidies.Length; i++)
                    {
                        factura.AddSubvencion(Subsidies[i].ParseToSubvencion());
                    }
                if (PaymentsOnAccount != null)
                    for (int i = 0; i < PaymentsOnAccount.Length; i++)
                    {
                        factura.AddAnticipo(PaymentsOnAccount[i].ParseToAnticipo());
                    }
                if (ReimbursableExpenses != null)
                    for (int i = 0; i < ReimbursableExpenses.Length; i++)
                    {
                        factura.AddSuplido(ReimbursableExpenses[i].ParseToSuplido());
                    }

                if (TotalFinancialExpenses != null)
                    factura.GastosFinancieros = TotalFinancialExpenses.Value;

                if (AmountsWithheld != null)
                {
                    factura.Retencion = AmountsWithheld.ParseToRetenciones();
                }

            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }
        }
    }
}
