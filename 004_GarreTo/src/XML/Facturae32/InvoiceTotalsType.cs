namespace GarreTo.XML.Facturae32 {
using System;
using System.Xml.Serialization;

[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
[System.SerializableAttribute()]
[System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
[System.ComponentModel.DesignerCategoryAttribute("code")]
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

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalGrossAmount {
        get {
            return totalGrossAmountField;
        }
        set {
            totalGrossAmountField = value;
        }
    }

    [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    [System.Xml.Serialization.XmlArrayItemAttribute("Discount", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
    public DiscountType[] GeneralDiscounts {
        get {
            return generalDiscountsField;
        }
        set {
            generalDiscountsField = value;
        }
    }

    [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    [System.Xml.Serialization.XmlArrayItemAttribute("Charge", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
    public ChargeType[] GeneralSurcharges {
        get {
            return generalSurchargesField;
        }
        set {
            generalSurchargesField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalGeneralDiscounts {
        get {
            return totalGeneralDiscountsField;
        }
        set {
            totalGeneralDiscountsField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalGeneralSurcharges {
        get {
            return totalGeneralSurchargesField;
        }
        set {
            totalGeneralSurchargesField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalGrossAmountBeforeTaxes {
        get {
            return totalGrossAmountBeforeTaxesField;
        }
        set {
            totalGrossAmountBeforeTaxesField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalTaxOutputs {
        get {
            return totalTaxOutputsField;
        }
        set {
            totalTaxOutputsField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalTaxesWithheld {
        get {
            return totalTaxesWithheldField;
        }
        set {
            totalTaxesWithheldField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType InvoiceTotal {
        get {
            return invoiceTotalField;
        }
        set {
            invoiceTotalField = value;
        }
    }

    [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    [System.Xml.Serialization.XmlArrayItemAttribute("Subsidy", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
    public SubsidyType[] Subsidies {
        get {
            return subsidiesField;
        }
        set {
            subsidiesField = value;
        }
    }

    [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    [System.Xml.Serialization.XmlArrayItemAttribute("PaymentOnAccount", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
    public PaymentOnAccountType[] PaymentsOnAccount {
        get {
            return paymentsOnAccountField;
        }
        set {
            paymentsOnAccountField = value;
        }
    }

    [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    [System.Xml.Serialization.XmlArrayItemAttribute("ReimbursableExpenses", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
    public ReimbursableExpensesType[] ReimbursableExpenses {
        get {
            return reimbursableExpensesField;
        }
        set {
            reimbursableExpensesField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalFinancialExpenses {
        get {
            return totalFinancialExpensesField;
        }
        set {
            totalFinancialExpensesField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalOutstandingAmount {
        get {
            return totalOutstandingAmountField;
        }
        set {
            totalOutstandingAmountField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalPaymentsOnAccount {
        get {
            return totalPaymentsOnAccountField;
        }
        set {
            totalPaymentsOnAccountField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public AmountsWithheldType AmountsWithheld {
        get {
            return amountsWithheldField;
        }
        set {
            amountsWithheldField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalExecutableAmount {
        get {
            return totalExecutableAmountField;
        }
        set {
            totalExecutableAmountField = value;
        }
    }

    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType TotalReimbursableExpenses {
        get {
            return totalReimbursableExpensesField;
        }
        set {
            totalReimbursableExpensesField = value;
        }
    }

    internal static InvoiceTotalsType ParseToInvoiceTotalsType(Factura factura)
    {
        InvoiceTotalsType invoiceTotalsType = new InvoiceTotalsType();

        try
        {
            if (factura.Descuentos.Count > 0)
            {
                invoiceTotalsType.GeneralDiscounts = new GarreTo.XML.Facturae32.DiscountType[factura.Descuentos.Count];
                for (int i = 0; i < invoiceTotalsType.GeneralDiscounts.Length; i++)
                    invoiceTotalsType.GeneralDiscounts[i] = GarreTo.XML.Facturae32.DiscountType.ParseToDiscountType((Descuento)factura.Descuentos[i]);
            }

            if (factura.Cargos.Count > 0)
            {
                invoiceTotalsType.GeneralSurcharges = new GarreTo.XML.Facturae32.ChargeType[factura.Cargos.Count];
                for (int i = 0; i < invoiceTotalsType.GeneralSurcharges.Length; i++)
                    invoiceTotalsType.GeneralSurcharges[i] = GarreTo.XML.Facturae32.ChargeType.ParseToChargeType((Cargo)factura.Cargos[i]);

            }
            if (factura.Subvenciones.Count > 0)
            {
                invoiceTotalsType.Subsidies = new GarreTo.XML.Facturae32.SubsidyType[factura.Subvenciones.Count];
                for (int i = 0; i < invoiceTotalsType.Subsidies.Length; i++)
                    invoiceTotalsType.Subsidies[i] = GarreTo.XML.Facturae32.SubsidyType.ParseToSubsidyType((GarreTo.Subvencion)factura.Subvenciones[i]);
            }
            if (factura.Anticipos.Count > 0)
            {
                invoiceTotalsType.PaymentsOnAccount = new PaymentOnAccountType[factura.Anticipos.Count];
                for (int i = 0; i < invoiceTotalsType.PaymentsOnAccount.Length; i++)
                    invoiceTotalsType.PaymentsOnAccount[i] = PaymentOnAccountType.ParseToPaymentOnAccountType((Anticipo)factura.Anticipos[i]);
            }
            if (factura.Suplidos.Count > 0)
            {
                invoiceTotalsType.ReimbursableExpenses = new GarreTo.XML.Facturae32.ReimbursableExpensesType[factura.Suplidos.Count];
                for (int i = 0; i < invoiceTotalsType.ReimbursableExpenses.Length; i++)
                    invoiceTotalsType.ReimbursableExpenses[i] = GarreTo.XML.Facturae32.ReimbursableExpensesType.ParseToReimbursableExpensesType((GarreTo.Suplido)factura.Suplidos[i]);
            }

            invoiceTotalsType.TotalFinancialExpenses = new DoubleTwoDecimalType(factura.GastosFinancieros);

            if (factura.Retencion != null)
                invoiceTotalsType.AmountsWithheld = AmountsWithheldType.ParseToAmountsWithheldType(factura.Retencion);

            invoiceTotalsType.InvoiceTotal = new DoubleTwoDecimalType(factura.TotalFactura);
            invoiceTotalsType.TotalExecutableAmount = new DoubleTwoDecimalType(factura.TotalAEjecutar);
            if (factura.TotalDescuentos.HasValue)
                invoiceTotalsType.TotalGeneralDiscounts = new DoubleTwoDecimalType((double)factura.TotalDescuentos);

            if (factura.TotalCargos.HasValue)
                invoiceTotalsType.TotalGeneralSurcharges = new DoubleTwoDecimalType((double)factura.TotalCargos);

            invoiceTotalsType.TotalGrossAmount = new DoubleTwoDecimalType(factura.TotalBruto);
            invoiceTotalsType.TotalGrossAmountBeforeTaxes = new DoubleTwoDecimalType(factura.TotalBrutoAntesdeTasas);
            invoiceTotalsType.TotalOutstandingAmount = new DoubleTwoDecimalType(factura.TotalAPagar);
            invoiceTotalsType.TotalTaxesWithheld = new DoubleTwoDecimalType(factura.TotalImpuestoRetenidos);

            if (factura.TotalSuplidos.HasValue)
                invoiceTotalsType.TotalReimbursableExpenses = new DoubleTwoDecimalType((double)factura.TotalSuplidos);
            if (factura.TotalAnticipos.HasValue)
                invoiceTotalsType.TotalPaymentsOnAccount = new DoubleTwoDecimalType((double)factura.TotalAnticipos);
            if (factura.TotalImpuestoRepercutidos.HasValue)
                invoiceTotalsType.TotalTaxOutputs = new DoubleTwoDecimalType((double)factura.TotalImpuestoRepercutidos);

        }
        catch (Exception ex)
        {
            Util.LanzaExcepcion(ex.Message);
        }

        return invoiceTotalsType;
    }

    internal void ParseToFactura(ref Factura factura)
    {
        try
        {
            if (GeneralDiscounts != null)
            {
                for (int i = 0; i < GeneralDiscounts.Length; i++)
                    factura.AddDescuento(GeneralDiscounts[i].ParseToDescuento());
            }
            if (GeneralSurcharges != null)
            {
                for (int i = 0; i < GeneralSurcharges.Length; i++)
                    factura.AddCargo(GeneralSurcharges[i].ParseToCargo());

            }
            if (Subsidies != null)
            {
                for (int i = 0; i < Subsidies.Length; i++)
                    factura.AddSubvencion(Subsidies[i].ParseToSubvencion());
            }
            if (PaymentsOnAccount != null)
            {
                for (int i = 0; i < PaymentsOnAccount.Length; i++)
                    factura.AddAnticipo(PaymentsOnAccount[i].ParseToAnticipo());
            }
            if (ReimbursableExpenses != null)
            {
                for (int i = 0; i < ReimbursableExpenses.Length; i++)
                    factura.AddSuplido(ReimbursableExpenses[i].ParseToSuplido());
            }

            if (TotalFinancialExpenses != null)
                factura.GastosFinancieros = TotalFinancialExpenses.Value;
            if (AmountsWithheld != null)
                factura.Retencion = AmountsWithheld.ParseToRetenciones();

        }
        catch (Exception ex)
        {
            Util.LanzaExcepcion(ex.Message);
        }
    }

    [System.Xml.Serialization.XmlIgnore()]
    internal InvoiceType Invoice
    {
        get { return m_factura; }
        set { m_factura = value; }
    }

    private InvoiceType m_factura;

    public void Validate()
    {
        double totalDescuentos = 0;
        double TotalCargos = 0;
        double totalRepercutido = 0;
        double totalRetenido = 0;
        double importeSubvencion = 0;
        double importeAnticipos = 0;
        double importeSuplidos = 0;
        double importeAPagar = 0;
        double importeRetencion = 0;
        double calculo = 0;

        if (!TotalGrossAmount.EsIgual(Invoice.GetTotalAmountGross()))
            Util.LanzaExcepcion("TotalImporteBruto de la factura número " +
                Invoice.InvoiceHeader.InvoiceNumber +
                " no coincide con el sumatorio de los importes brutos, el total debería ser : " +
                Invoice.GetTotalAmountGross() + ", ref - 3.1.5.1.");

        if (Invoice.TaxesOutputs != null)
        {
            System.Collections.Hashtable htImpuestosRepercutido = Invoice.ImpuestosRepercutidosDetalle;
            for (int i = 0; i < Invoice.TaxesOutputs.Length; i++)
            {
                Invoice.TaxesOutputs[i].Invoice = Invoice;
                Invoice.TaxesOutputs[i].Validate();
                string key = Invoice.TaxesOutputs[i].Key;
                if (htImpuestosRepercutido.ContainsKey(key))
                {
                    if (!Util.EsIgual((double)htImpuestosRepercutido[key], Invoice.TaxesOutputs[i].BaseImponible))
                    {
                        Util.LanzaExcepcion("La base imponible de ImpuestosRepercutidos del tipo de impuesto " +
                            Invoice.TaxesOutputs[i].TaxTypeCode + ", porcentaje " + Invoice.TaxesOutputs[i].TaxRate
                            + "%  de la factura número " +
                            Invoice.InvoiceHeader.InvoiceNumber +
                            " no corresponde con la suma de los impuestos de ese tipo a nivel de detalle, debería ser : " +
                            Util.ParseTwoDecimals((double)htImpuestosRepercutido[key]) + ",ref- 3.1.3.");
                    }
                    else
                        htImpuestosRepercutido.Remove(key);
                }
                else
                    Util.LanzaExcepcion("El tipo de impuesto " +
                        Invoice.TaxesOutputs[i].TaxTypeCode
                        + " y porcentaje " + Invoice.TaxesOutputs[i].TaxRate
                        + "%" + " de la factura número " +
                        Invoice.InvoiceHeader.InvoiceNumber +
                        " para los Impuestos Repercutidos no existe a nivel de detalle o está repetido a nivel de factura" +
                        " ref- 3.1.3.");

                if (Invoice.TaxesOutputs[i].Cuota != 0)
                {
                    calculo = Invoice.TaxesOutputs[i].BaseImponible * Invoice.TaxesOutputs[i].TaxRate.Value / 100d;
                    if (!Util.EsIgual(Invoice.TaxesOutputs[i].Cuota, calculo))
                        Util.LanzaExcepcion("La cuota de ImpuestosRepercutidos del tipo de impuesto " +
                            Invoice.TaxesOutputs[i].TaxTypeCode + ", porcentaje " + Invoice.TaxesOutputs[i].TaxRate +
                            "% de la factura número " +
                            Invoice.InvoiceHeader.InvoiceNumber +
                            " no corresponde con la aplicación del porcentaje a la base imponible, debería ser : " +
                            Util.ParseTwoDecimals(calculo));

                    totalRepercutido += Invoice.TaxesOutputs[i].Cuota;
                }
            }
            if (htImpuestosRepercutido.Count != 0)
                Util.LanzaExcepcion("Existen tipos de impuesto y porcentajes de la factura número " +
                    Invoice.InvoiceHeader.InvoiceNumber + " para los Impuestos Repercutidos" +
                    " que se encuentran a nivel de detalle pero no han sido indicados a nivel de factura");

            htImpuestosRepercutido = null;
        }

        if (Invoice.TaxesWithheld != null)
        {
            System.Collections.Hashtable htImpuestosRetenido = Invoice.ImpuestosRetenidosDetalle;

            for (int i = 0; i < Invoice.TaxesWithheld.Length; i++)
            {
                TaxType item = Invoice.TaxesWithheld[i];
                item.Invoice = Invoice;

                string key = item.Key;
                if (htImpuestosRetenido.ContainsKey(key))
                {
                    if (!Util.EsIgual((double)htImpuestosRetenido[key], item.BaseImponible))
                    {
                        Util.LanzaExcepcion("La base imponible de ImpuestosRepercutidos del tipo de impuesto " +
                            item.TaxTypeCode + ", porcentaje " + item.TaxRate +
                            "% de la factura número " +
                            Invoice.InvoiceHeader.InvoiceNumber +
                            " no corresponde con la suma de los impuestos de ese tipo a nivel de detalle, debería ser : " +
                            Util.ParseTwoDecimals((double)htImpuestosRetenido[key]) + ",ref- 3.1.3.");
                    }
                    else
                        htImpuestosRetenido.Remove(key);
                }
                else
                    Util.LanzaExcepcion("El tipo de impuesto repercutido " +
                        item.TaxTypeCode
                        + " y porcentaje " + item.TaxRate
                        + "%" + " de la factura número " +
                        Invoice.InvoiceHeader.InvoiceNumber +
                        " para los Impuestos Repercutidos no existe a nivel de detalle o está repetido a nivel de factura" +
                        " ref- 3.1.3.");

                if ((item.TaxAmount != null) && (item.BaseImponible != 0) && (((double)item.TaxRate != 0)))
                {
                    calculo = item.BaseImponible * item.TaxRate.Value / 100d;

                    if (!Util.EsIgual(calculo, item.Cuota))
                        Util.LanzaExcepcion("La cuota de ImpuestosRetenidos del tipo de impuesto " +
                            item.TaxTypeCode + " y porcentaje " + item.TaxRate +
                            "% de la factura número " +
                            Invoice.InvoiceHeader.InvoiceNumber +
                            " no corresponde con la aplicación del porcentaje a la base imponible, debería ser : " +
                            Util.ParseTwoDecimals(calculo));

                    totalRetenido += item.Cuota;
                }

                item = null;
            }
            if (htImpuestosRetenido.Count != 0)
                Util.LanzaExcepcion("Existen tipos de impuesto y porcentajes de la factura número " +
                    Invoice.InvoiceHeader.InvoiceNumber + " para los Impuestos Retenidos" +
                    " que se encuentran a nivel de detalle pero no han sido indicados a nivel de factura");

            htImpuestosRetenido = null;
        }

        if (GeneralDiscounts != null)
        {
            calculo = 0;
            for (int i = 0; i < GeneralDiscounts.Length; i++)
            {
                DiscountType disc = GeneralDiscounts[i];
                if ((double)disc.DiscountRate != 0)
                {
                    calculo = Invoice.GetTotalAmountGross() * disc.DiscountRate.Value / 100d;
                    if (!disc.DiscountAmount.EsIgual(calculo))
                        Util.LanzaExcepcion("El importe del descuento '" + disc.DiscountReason +
                            "' de la factura número " +
                            Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el porcentaje de descuento aplicado sobre el importe bruto total, debería ser : " +
                            Util.ParseTwoDecimals(calculo));

                    totalDescuentos += calculo;
                }
                else
                    totalDescuentos += (double)disc.DiscountAmount;
            }
        }
        if (GeneralSurcharges != null)
        {
            calculo = 0;
            for (int i = 0; i < GeneralSurcharges.Length; i++)
            {
                ChargeType cargo = GeneralSurcharges[i];
                if ((double)cargo.ChargeRate != 0)
                {
                    calculo = Invoice.GetTotalAmountGross() * cargo.ChargeRate.Value / 100d;
                    if (!cargo.ChargeAmount.EsIgual(calculo))
                        Util.LanzaExcepcion("El importe del recargo '" + cargo.ChargeReason +
                            "' de la factura número " +
                    Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el porcentaje de descuento aplicado sobre el importe bruto total, debería ser : " +
                    Util.ParseTwoDecimals(calculo));

                    TotalCargos += calculo;
                }
                else
                    TotalCargos += (double)cargo.ChargeAmount;
            }
        }

        if ((TotalGeneralDiscounts == null) && (totalDescuentos != 0))
            Util.LanzaExcepcion("TotalDescuentosGenerales de la factura número " +
                Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de descuento, debería ser :"
                + Util.ParseTwoDecimals(totalDescuentos));
        else
        {
            if ((TotalGeneralDiscounts != null) && !(TotalGeneralDiscounts.EsIgual(totalDescuentos)))
                Util.LanzaExcepcion("TotalDescuentosGenerales de la factura número " +
                    Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de descuento, debería ser :"
                    + Util.ParseTwoDecimals(totalDescuentos));
        }

        if ((TotalGeneralSurcharges == null) && (TotalCargos != 0))
            Util.LanzaExcepcion("TotalCargosGenerales de la factura número " +
                Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de cargo, debería ser :" +
                Util.ParseTwoDecimals(TotalCargos));
        else
        {
            if ((TotalGeneralSurcharges != null) && !(TotalGeneralSurcharges.EsIgual(TotalCargos)))
                Util.LanzaExcepcion("TotalCargosGenerales de la factura número " +
                    Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de cargo, debería ser :" +
                    Util.ParseTwoDecimals(TotalCargos));
        }

        calculo = (double)TotalGrossAmount - totalDescuentos + TotalCargos;
        if (!TotalGrossAmountBeforeTaxes.EsIgual(calculo))
            Util.LanzaExcepcion("TotalImporteBrutoAntesImpuestos de la factura número " +
                Invoice.InvoiceHeader.InvoiceNumber +
                " no es igual a TotalImporteBruto - TotalDescuentosGenerales + TotalCargosGenerales, debería ser :" +
                Util.ParseTwoDecimals(calculo));

        if ((TotalTaxOutputs == null) && (totalRepercutido != 0))
            Util.LanzaExcepcion("TotalImpuestosRepercutidos de la factura número " +
                Invoice.InvoiceHeader.InvoiceNumber +
                " no coincide con la suma de los importes de las cuotas de los impuestos repercutidos, debería ser : " +
                Util.ParseTwoDecimals(totalRepercutido));
        else
        {
            if ((TotalTaxOutputs != null) && !(TotalTaxOutputs.EsIgual(totalRepercutido)))
                Util.LanzaExcepcion("TotalImpuestosRepercutidos de la factura número " +
                    Invoice.InvoiceHeader.InvoiceNumber +
                    " no coincide con la suma de los importes de las cuotas de los impuestos repercutidos, debería ser : " +
                    Util.ParseTwoDecimals(totalRepercutido));

        }
        if ((TotalTaxesWithheld == null) && (totalRetenido != 0))
            Util.LanzaExcepcion("TotalImpuestosRetenidos de la factura número " +
                Invoice.InvoiceHeader.InvoiceNumber +
                " no coincide con la suma de los importes de las cuotas de los impuestos retenidos, debería ser : "
                + Util.ParseTwoDecimals(totalRetenido));
        else
        {
            if ((TotalTaxesWithheld != null) && !(TotalTaxesWithheld.EsIgual(totalRetenido)))
                Util.LanzaExcepcion("TotalImpuestosRetenidos de la factura número " +
                    Invoice.InvoiceHeader.InvoiceNumber +
                    " no coincide con la suma de los importes de las cuotas de los impuestos retenidos, debería ser : "
                    + Util.ParseTwoDecimals(totalRetenido));
        }
        calculo = (double)TotalGrossAmountBeforeTaxes +
            (double)TotalTaxOutputs -
            (double)TotalTaxesWithheld;
        if (!InvoiceTotal.EsIgual(calculo))
            Util.LanzaExcepcion("Totalfactura de la factura número " +
                Invoice.InvoiceHeader.InvoiceNumber +
                " no es igual a TotalImporteBrutoAntesImpuestos + TotalImpuestosRepercutidos - TotalImpuestosRetenidos, debería ser : " +
                Util.ParseTwoDecimals(calculo));

        if (Subsidies != null)
        {
            for (int i = 0; i < Subsidies.Length; i++)
            {
                SubsidyType subv = Subsidies[i];
                if ((double)subv.SubsidyRate != 0)
                {
                    calculo = (double)InvoiceTotal * subv.SubsidyRate.Value / 100d;
                    if (!subv.SubsidyAmount.EsIgual(calculo))
                        Util.LanzaExcepcion("El importe de la subvencion '" +
                            subv.SubsidyDescription
                            + "' de la factura número " +
                            Invoice.InvoiceHeader.InvoiceNumber +
                            " no coincide con el porcentaje de la subvencion aplicado sobre el importe total de la factura, debería ser : " +
                            Util.ParseTwoDecimals(calculo));

                    importeSubvencion += subv.SubsidyAmount;
                }
                subv = null;
            }
        }

        if (PaymentsOnAccount != null)
        {
            for (int i = 0; i < PaymentsOnAccount.Length; i++)
            {
                PaymentOnAccountType anticipo = PaymentsOnAccount[i];
                importeAnticipos += anticipo.PaymentOnAccountAmount;
                anticipo = null;
            }
            if ((TotalPaymentsOnAccount == null) && (importeAnticipos != 0))
                Util.LanzaExcepcion("TotalAnticipos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber +
                    " no coincide con la suma de los importes de los anticipos, deberia ser : "
                    + Util.ParseTwoDecimals(importeAnticipos));
            else
            {
                if ((TotalPaymentsOnAccount != null) && !(TotalPaymentsOnAccount.EsIgual(importeAnticipos)))
                    Util.LanzaExcepcion("TotalAnticipos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber +
                        " no coincide con la suma de los importes de los anticipos, deberia ser : "
                        + Util.ParseTwoDecimals(importeAnticipos));
            }
        }

        if (ReimbursableExpenses != null)
        {
            for (int i = 0; i < ReimbursableExpenses.Length; i++)
            {
                ReimbursableExpensesType suplido = ReimbursableExpenses[i];
                importeSuplidos += suplido.ReimbursableExpensesAmount.Value;
                suplido = null;
            }

            if (!TotalReimbursableExpenses.EsIgual(importeSuplidos))
                Util.LanzaExcepcion("TotalSuplidos de la factura número " +
                    Invoice.InvoiceHeader.InvoiceNumber +
                    " no coincide con la suma de los importes de los suplidos, deberia ser : " +
                    Util.ParseTwoDecimals(importeSuplidos));
        }

        importeAPagar = (double)InvoiceTotal - (importeSubvencion + importeAnticipos);
        if ((TotalOutstandingAmount == null) && (importeAPagar != 0))
            Util.LanzaExcepcion("TotalAPagar de la factura número " +
                Invoice.InvoiceHeader.InvoiceNumber +
                " no es igual a TotalFactura - (Sumatorio de ImporteSubvencion + TotalAnticipos), debería ser : " +
                Util.ParseTwoDecimals(importeAPagar));
        else
        {
            if ((TotalOutstandingAmount != null) && !TotalOutstandingAmount.EsIgual(importeAPagar))
                Util.LanzaExcepcion("TotalAPagar de la factura número " +
                    Invoice.InvoiceHeader.InvoiceNumber +
                    " no es igual a TotalFactura - (Sumatorio de ImporteSubvencion + TotalAnticipos), debería ser : " +
                    Util.ParseTwoDecimals(importeAPagar));
        }

        if (AmountsWithheld != null)
        {
            if (AmountsWithheld.WithholdingRate.Value != 0)
            {
                calculo = importeAPagar * amountsWithheldField.WithholdingRate.Value / 100d;

                if (!AmountsWithheld.WithholdingAmount.EsIgual(calculo))
                    Util.LanzaExcepcion("El importe de la retencion '" + AmountsWithheld.WithholdingRate +
                        "' de la factura número " +
                        Invoice.InvoiceHeader.InvoiceNumber +
                        " no coincide con el porcentaje de la retencion aplicado sobre el importe total a pagar, debería ser : " +
                        Util.ParseTwoDecimals(calculo));
            }

            importeRetencion = amountsWithheldField.WithholdingAmount.Value;
        }

        calculo = importeAPagar - importeRetencion + importeSuplidos + (double)TotalFinancialExpenses;
        if (!TotalExecutableAmount.EsIgual(calculo))
            Util.LanzaExcepcion("TotalAEjecutar de la factura número " +
                Invoice.InvoiceHeader.InvoiceNumber +
                " no es igual a TotalAPagar - ImporteRetencion + TotalSuplidos + TotalGastosFinancieros, debería ser : " +
                Util.ParseTwoDecimals(calculo));
    }
}
}
