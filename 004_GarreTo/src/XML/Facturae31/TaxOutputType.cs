namespace GarreTo.XML.Facturae31 {
  using System.Xml.Serialization;


  /// <remarks/>
  [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
  [System.SerializableAttribute()]
  [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  public class TaxOutputType : IValidateData {

    private InvoiceType m_factura;

    private InvoiceLineType m_linea;

    private TaxTypeCodeType taxTypeCodeField;

    private DoubleTwoDecimalType taxRateField;

    private AmountType taxableBaseField;

    private AmountType taxAmountField;

    private AmountType specialTaxableBaseField;

    private AmountType specialTaxAmountField;

    private DoubleTwoDecimalType equivalenceSurchargeField;

    private AmountType equivalenceSurchargeAmountField;
    
    [XmlIgnoreAttribute()]
    internal InvoiceType Invoice {
      set { m_factura = value; }
      get { return m_factura; }
    }

    [XmlIgnoreAttribute()]
    internal InvoiceLineType InvoiceLine {
      set { m_linea = value; }
      get { return m_linea; }
    }

    [XmlIgnoreAttribute()]
    internal System.Double Cuota {
      get {
        System.Double cuota = 0;
        if (this.Invoice.Batch.InvoiceCurrencyCode == CurrencyCodeType.EUR) {
          cuota = this.TaxAmount.TotalAmount.Value;
        }
        else if (this.TaxAmount != null) {
          //Verificar que la equivalencia en euros no sea vacía
          if(this.TaxAmount.EquivalentInEuros == 0){
            Util.LanzaExcepcion("La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la cuota de ImpuestosRepercutidos");
          } else {
            cuota = this.TaxAmount.EquivalentInEuros.Value;
          }
        }

        return cuota;
      }
    }

    [XmlIgnoreAttribute()]
    internal System.Double BaseImponible {
      get {
        System.Double baseImponible = 0;

        if (this.Invoice.Batch.InvoiceCurrencyCode == CurrencyCodeType.EUR) {
          //En Euros debe informarse el campo TotalAmount
          if (this.TaxableBase != null) {
            baseImponible = this.TaxableBase.TotalAmount.Value;
          }
        }
        else if (this.TaxableBase != null) {
          //Verificar que la equivalencia en euros no sea vacía
          if(this.TaxableBase.EquivalentInEuros == 0){
            Util.LanzaExcepcion("La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la base imponible de ImpuestosRepercutidos");
          } else {
            baseImponible = this.TaxableBase.EquivalentInEuros.Value;
          }
        }

        return baseImponible;
      }
    }

    [XmlIgnoreAttribute()]
    internal string Key {
      get {
        return this.TaxTypeCode + "-" + this.TaxRate.ToString() + "-" + (this.EquivalenceSurcharge == null ? "0.00" : this.EquivalenceSurcharge.ToString());
      }
    }

    #region IValidateData Members

    public void Validate() {
      if (this.SpecialTaxableBase != null && this.SpecialTaxAmount == null) {
        Util.LanzaExcepcion("tipoImpuesto del tipo de impuesto " + this.TaxTypeCode + " de la factura número " + this.InvoiceLine.Invoice.InvoiceHeader.InvoiceNumber + " es obligatoria, ya que existe una base imponible especial");
      }
      if (this.EquivalenceSurcharge != null && this.EquivalenceSurchargeAmount == null) {
        Util.LanzaExcepcion("La cuota del recargo de equivalencia de ImpuestosRepercutidos del tipo de impuesto " + this.TaxTypeCode + " del detalle '" + this.InvoiceLine.ItemDescription + "' de la factura número " + this.InvoiceLine.Invoice.InvoiceHeader.InvoiceNumber + " es obligatoria, ya que existe un recargo de equivalencia");
      }

      if (this.Invoice.Batch.InvoiceCurrencyCode == CurrencyCodeType.EUR) {
        if (this.SpecialTaxableBase != null) {
          System.Double impuestoEnEuros = this.SpecialTaxableBase.TotalAmount.Value;
          return;
        }

        if (this.TaxableBase != null) {
          System.Double impuestoEnEuros = this.TaxableBase.TotalAmount.Value;
        }
        if (this.TaxableBase != null) {
          System.Double impuestoEnEuros = this.TaxAmount.TotalAmount.Value;
        }
        if (this.EquivalenceSurchargeAmount != null) {
          System.Double impuestoEnEuros = this.EquivalenceSurchargeAmount.TotalAmount.Value;
          return;
        }
      }
      else {
        if (this.SpecialTaxableBase != null) {
          if(this.SpecialTaxableBase.EquivalentInEuros == 0){
            Util.LanzaExcepcion("La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la base imponible especial de ImpuestosRepercutidos,ref- 3.1.3.1.5.");
            return;
          }
          System.Double impuestoEnEuros = this.SpecialTaxableBase.EquivalentInEuros.Value;
          return;
        }

        if (this.TaxableBase != null) {
          if(this.TaxableBase.EquivalentInEuros == 0){
            Util.LanzaExcepcion("La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la base imponible de ImpuestosRepercutidos, ref- 3.1.3.1.3.");
          } else {
            System.Double impuestoEnEuros = this.TaxableBase.EquivalentInEuros.Value;
          }
        }
        if (this.TaxAmount != null) {
          if(this.TaxAmount.EquivalentInEuros == 0){
            Util.LanzaExcepcion("La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la cuota de ImpuestosRepercutidos, ref- 3.1.3.1.4.");
          } else {
            System.Double impuestoEnEuros = this.TaxAmount.EquivalentInEuros.Value;  
          }
          
        }
        if (this.EquivalenceSurchargeAmount != null) {
          if(this.EquivalenceSurchargeAmount.EquivalentInEuros == 0){
            Util.LanzaExcepcion("La moneda de la factura no es EURO y no se ha indicado la equivalencia en euros para la cuota del recargo de equivalencia de ImpuestosRepercutidos, ref- 3.1.3.1.8.");
            return;
          }
          System.Double impuestoEnEuros = this.EquivalenceSurchargeAmount.EquivalentInEuros.Value;
        }

      }
    }
    #endregion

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

    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public AmountType SpecialTaxableBase {
      get {
        return this.specialTaxableBaseField;
      }
      set {
        this.specialTaxableBaseField = value;
      }
    }

    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public AmountType SpecialTaxAmount {
      get {
        return this.specialTaxAmountField;
      }
      set {
        this.specialTaxAmountField = value;
      }
    }

    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public DoubleTwoDecimalType EquivalenceSurcharge {
      get {
        return this.equivalenceSurchargeField;
      }
      set {
        this.equivalenceSurchargeField = value;
      }
    }

    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
    public AmountType EquivalenceSurchargeAmount {
      get {
        return this.equivalenceSurchargeAmountField;
      }
      set {
        this.equivalenceSurchargeAmountField = value;
      }
    }

    #region ParseToObjeto

    /// <summary>
    /// Convierte la estructura de datos en un objeto tipo TaxOutputType
    /// </summary>
    /// <param name="impuesto">Objeto con los datos del impuesto repercutido que se ha de convertir</param>
    /// <returns>TaxOutputType con los datos del impuesto repecutido</returns>
    internal static TaxOutputType ParseToTaxOutputType(ImpuestoRepercutido impuesto) {
      TaxOutputType retorno = new TaxOutputType();

      try {
        retorno.TaxTypeCode = impuesto.TipoTasa;
        retorno.TaxRate = new DoubleTwoDecimalType(impuesto.Porcentaje);

        retorno.TaxableBase = new AmountType();
        retorno.TaxableBase.TotalAmount = new DoubleTwoDecimalType(impuesto.BaseImponible);

        retorno.TaxAmount = new AmountType();
        retorno.TaxAmount.TotalAmount = new DoubleTwoDecimalType(impuesto.Importe);

        // Comprobar que se se informe la base imponible , importe y o el recargo en la equivalencia a Euros
        if (impuesto.Factura.TipoMoneda != GarreTo.CurrencyCodeType.EUR) {
          retorno.TaxableBase.EquivalentInEuros = new DoubleTwoDecimalType(impuesto.BaseImponible * impuesto.Factura.ValorCambioMoneda.Value);
          retorno.TaxAmount.EquivalentInEuros = new DoubleTwoDecimalType(impuesto.Importe * impuesto.Factura.ValorCambioMoneda.Value);
        }

        if (!impuesto.IsBaseImponibleEspecialNull()) {
          retorno.SpecialTaxableBase = new AmountType();
          retorno.SpecialTaxableBase.TotalAmount = new DoubleTwoDecimalType(impuesto.BaseImponibleEspecial);

          retorno.SpecialTaxAmount = new AmountType();
          retorno.SpecialTaxAmount.TotalAmount = new DoubleTwoDecimalType(impuesto.ImporteEspecial.Value);

          // Comprobar que se se informe la base imponible especial o el importe especial a la equivalencia en Euros
          if (impuesto.Factura.TipoMoneda != GarreTo.CurrencyCodeType.EUR) {
            retorno.SpecialTaxableBase.EquivalentInEuros = new DoubleTwoDecimalType(impuesto.BaseImponibleEspecial * impuesto.Factura.ValorCambioMoneda.Value);
            retorno.SpecialTaxAmount.EquivalentInEuros = new DoubleTwoDecimalType(impuesto.ImporteEspecial.Value * impuesto.Factura.ValorCambioMoneda.Value);
          }
        }
        if (!impuesto.IsRecargoEquivalenciaNull()) {
          retorno.EquivalenceSurcharge = new DoubleTwoDecimalType(impuesto.RecargoEquivalencia);
          retorno.EquivalenceSurchargeAmount = new AmountType();
          retorno.EquivalenceSurchargeAmount.TotalAmount = new DoubleTwoDecimalType(impuesto.ImporteRecargo.Value);

          // Comprobar que se se informe el recargo de equivalencia a Euros
          if (impuesto.Factura.TipoMoneda != GarreTo.CurrencyCodeType.EUR) {
            retorno.EquivalenceSurchargeAmount.EquivalentInEuros = new DoubleTwoDecimalType(impuesto.ImporteRecargo.Value * impuesto.Factura.ValorCambioMoneda.Value);
          }
        }
      }
      catch (System.Exception ex) {
        Util.LanzaExcepcion(ex.Message);
      }

      return retorno;
    }

    /// <summary>
    /// Convierte los datos del impuesto repercutido en una estructura
    /// </summary>
    /// <returns>ImpuestoRepercutido con los datos del impuesto factura</returns>
    internal ImpuestoRepercutido ParseToImpuestoRepercutido() {
      ImpuestoRepercutido impuesto = new ImpuestoRepercutido();

      try {
        impuesto.TipoTasa = this.TaxTypeCode;
        impuesto.Porcentaje = this.TaxRate.Value;
        if (this.SpecialTaxableBase != null) {
          impuesto.BaseImponibleEspecial = this.SpecialTaxableBase.TotalAmount.Value;
        }
        if (this.EquivalenceSurcharge != null) {
          impuesto.RecargoEquivalencia = this.EquivalenceSurcharge.Value;
        }
      }
      catch (System.Exception ex) {
        Util.LanzaExcepcion(ex.Message);
      }

      return impuesto;
    }
    #endregion
  }
}
