using System;
using System.Xml.Serialization;
using System.Collections;

namespace GarreTo.XML.Facturae30
{
	/// <summary>
	/// GarreTo_v1 - Generador de Traza para Facturae, versión 1
	/// Generado a partir del Schema validation Facturae 3.0
	/// 
	/// Implementación de ws-Facturae para Facturación Electrónica
	/// </summary>
	[System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2007/v3.0/Facturae")]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
	[System.Serializable()]
	public class InvoiceTotalsType : IValidateData
	{
		private InvoiceType m_factura;

		/// <summary>
		///  INTERNO: Valida los totales de factura
		/// </summary>
		public void Validate()
		{
			Double TotalDescGenerales = 0;
			Double TotalCargosGenerales = 0;
			Double ImporteImpRepercutidos = 0;
			Double ImporteCuotaTotalImpRetenidos = 0;
			Double ImporteSubvenciones = 0;
			Double ImporteAnticipos = 0;
			Double ImporteTotalAPagar = 0;
			Double ImporteRetenciones = 0;
			Double ImporteCuotaTotalSuplidos = 0;
			Double ImporteCuota = 0;
						
			// Cálculo del importe de DescuentosGenerales e impuestos
			// 3.1.5. El campo X no coincide con el sumatorio de campos del mismo o inferior nivel.
			if(this.TotalGrossAmount.EsIgual(Invoice.GetTotalAmountGross())==false)
				Util.LanzaExcepcion("TotalImporteBruto de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el sumatorio de los importes brutos, el total debería ser : " + Invoice.GetTotalAmountGross().ToString() + ", ref - 3.1.5.1.");

			// ImpuestosRepercutidos
			if(Invoice.TaxesOutputs != null)
			{
				Hashtable ImpRep = Invoice.ImpuestosRepercutidosDetalle;
										
				for(int i=0;i<Invoice.TaxesOutputs.Length;i++)
				{					
					Invoice.TaxesOutputs[i].Invoice = Invoice;
					Invoice.TaxesOutputs[i].Validate();
					
					String Key = Invoice.TaxesOutputs[i].Key;

					// 3.1.3.  No se corresponde un elemento del nivel de detalle con un elemento del mismo o inferior nivel
					// no existe el tipo en el detalle
					if(ImpRep.ContainsKey(Key))					
					{						
						//. comprueba base imponible
						if(!Util.EsIgual((Double)ImpRep[Key],Invoice.TaxesOutputs[i].BaseImponible))
							Util.LanzaExcepcion("La base imponible de ImpuestosRepercutidos del tipo de impuesto " + Invoice.TaxesOutputs[i].TaxTypeCode.ToString() + ", porcentaje " + Invoice.TaxesOutputs[i].TaxRate.ToString() + "%  de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no corresponde con la suma de los impuestos de ese tipo a nivel de detalle, debería ser : " + Util.ParseTwoDecimals((Double)ImpRep[Key]) + ",ref- 3.1.3.");
						else
							// si existe lo quitamos
							ImpRep.Remove(Key);
					}
					else
						Util.LanzaExcepcion("El tipo de impuesto " + Invoice.TaxesOutputs[i].TaxTypeCode.ToString() + " y porcentaje " + Invoice.TaxesOutputs[i].TaxRate.ToString() + "% de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " para los Impuestos Repercutidos no existe a nivel de detalle o está repetido a nivel de factura ref- 3.1.3.");

					// La cuota es opcional					
					if(Invoice.TaxesOutputs[i].Cuota!=0)
					{
						ImporteCuota =	Invoice.TaxesOutputs[i].BaseImponible*Invoice.TaxesOutputs[i].TaxRate.Value/100;

						if(Util.EsIgual(Invoice.TaxesOutputs[i].Cuota,ImporteCuota)==false)
							Util.LanzaExcepcion("La cuota de ImpuestosRepercutidos del tipo de impuesto " + Invoice.TaxesOutputs[i].TaxTypeCode.ToString() + ", porcentaje " + Invoice.TaxesOutputs[i].TaxRate.ToString() + "% de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no corresponde con la aplicación del porcentaje a la base imponible, debería ser : " + Util.ParseTwoDecimals(ImporteCuota));
					
						ImporteImpRepercutidos += Invoice.TaxesOutputs[i].Cuota;								
					}					
				}
				
				// si no se han eliminado todos los registros del detalle no se
				// han indicado a nivel de factura todos los impuestos del detalle

				// 3.1.3.  No se corresponde un elemento del nivel de detalle con un elemento del mismo o inferior nivel
				// no existe el tipo en el detalle
				if(ImpRep.Count!=0)
					Util.LanzaExcepcion("Existen tipos de impuesto y porcentajes de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " para los Impuestos Repercutidos que se encuentran a nivel de detalle pero no han sido indicados a nivel de factura");
				
				//. liberamos hash
				ImpRep = null;					
			}

			// ImpuestosRetenidos
			if(Invoice.TaxesWithheld != null)
			{
				Hashtable ImpRet = Invoice.ImpuestosRetenidosDetalle;
				
				for(int i=0;i<Invoice.TaxesWithheld.Length;i++)
				{
					TaxType item = Invoice.TaxesWithheld[i];
					item.Invoice = Invoice;
					String Key = item.Key;
					
					// 3.1.3.  No se corresponde un elemento del nivel de detalle con un elemento del mismo o inferior nivel
					// no existe el tipo en el detalle
					if(ImpRet.ContainsKey(Key))					
					{						
						//. comprueba base imponible
						if(!Util.EsIgual((Double)ImpRet[Key],item.BaseImponible))
							Util.LanzaExcepcion("La base imponible de ImpuestosRepercutidos del tipo de impuesto " + item.TaxTypeCode.ToString() + ", porcentaje " + item.TaxRate.ToString() + "% de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no corresponde con la suma de los impuestos de ese tipo a nivel de detalle, debería ser : " + Util.ParseTwoDecimals((Double)ImpRet[Key]) + ",ref- 3.1.3.");
						else
							// si existe lo quitamos
							ImpRet.Remove(Key);
					}
					else
						Util.LanzaExcepcion("El tipo de impuesto repercutido " + item.TaxTypeCode.ToString() + " y porcentaje " + item.TaxRate.ToString() + "% de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " para los Impuestos Repercutidos no existe a nivel de detalle o está repetido a nivel de factura ref- 3.1.3.");

					// calculamos total impuestos retenidos
					if(item.TaxAmount != null && 
						item.BaseImponible != 0 && 
						(BaseDoubleDecimalType)item.TaxRate != 0)
					{
						ImporteCuota = item.BaseImponible*item.TaxRate.Value/100;
						
						if(Util.EsIgual(ImporteCuota,item.Cuota)==false)
							Util.LanzaExcepcion("La cuota de ImpuestosRetenidos del tipo de impuesto " + item.TaxTypeCode.ToString() + " y porcentaje " + item.TaxRate.ToString() + "% de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no corresponde con la aplicación del porcentaje a la base imponible, debería ser : " + Util.ParseTwoDecimals(ImporteCuota));
					
						ImporteCuotaTotalImpRetenidos += item.Cuota;
					}
					
					item = null;
				}
				
				// si no se han eliminado todos los registros del detalle no se
				// han indicado a nivel de factura todos los impuestos del detalle

				// 3.1.3.  No se corresponde un elemento del nivel de detalle con un elemento del mismo o inferior nivel
				// no existe el tipo en el detalle
				if(ImpRet.Count!=0)
					Util.LanzaExcepcion("Existen tipos de impuesto y porcentajes de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " para los Impuestos Retenidos que se encuentran a nivel de detalle pero no han sido indicados a nivel de factura");

				//. liberamos hash 
				ImpRet = null;					
			}
						
			// Descuentos
			if(this.GeneralDiscounts != null)
			{
				ImporteCuota = 0;
				
				for(int i=0;i<this.GeneralDiscounts.Length;i++)
				{
					DiscountType item = this.GeneralDiscounts[i];
					if((BaseDoubleDecimalType)item.DiscountRate != 0)
					{
						// 3.1.5.1. El campo DiscountAmount de fa:DiscountsAndRebates = (InvoiceTotalAmount de fa:GrossAmount 
						// * DiscountRate de fa:DiscountsAndRebates) /100
						
						// recalculamos
						ImporteCuota = (Invoice.GetTotalAmountGross()*item.DiscountRate.Value)/100;

						// comparamos el calculado que es correcto con el que ha sido informado
						if(item.DiscountAmount.EsIgual(ImporteCuota)==false)
							Util.LanzaExcepcion("El importe del descuento '" + item.DiscountReason + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el porcentaje de descuento aplicado sobre el importe bruto total, debería ser : " + Util.ParseTwoDecimals(ImporteCuota));
						
						// acumulamos en totalizador
						TotalDescGenerales += ImporteCuota;
					}
					else
						TotalDescGenerales += (BaseDoubleDecimalType)item.DiscountAmount;
				}
			}
		
			// Recargos
			if(this.GeneralSurcharges != null)
			{
				ImporteCuota = 0;
				
				for(int i=0;i<this.GeneralSurcharges.Length;i++)
				{
					ChargeType item = this.GeneralSurcharges[i];
					if((BaseDoubleDecimalType)item.ChargeRate != 0)	
					{
						// 3.1.5.2. El campo ChargeAmount de fa:SurchargesAndCharges = (InvoiceTotalAmount de fa:GrossAmount * ChargeRate de fa:SurchargesAndCharges) / 100
						
						// recalculamos
						ImporteCuota = (Invoice.GetTotalAmountGross()*item.ChargeRate.Value)/100;

						// comparamos el calculado que es correcto con el que ha sido informado
						if(item.ChargeAmount.EsIgual(ImporteCuota)==false)
							Util.LanzaExcepcion("El importe del recargo '" + item.ChargeReason + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el porcentaje de descuento aplicado sobre el importe bruto total, debería ser : " + Util.ParseTwoDecimals(ImporteCuota));

						// acumulamos en totalizador
						TotalCargosGenerales += ImporteCuota;
					}
					else
						TotalCargosGenerales += (BaseDoubleDecimalType)item.ChargeAmount;
				}
			}

			// 3.1.5.3. El campo X (TotalGeneralDiscounts) no coincide con el sumatorio de campos del mismo o inferior nivel
			if(this.TotalGeneralDiscounts == null && TotalDescGenerales != 0)
				Util.LanzaExcepcion("TotalDescuentosGenerales de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de descuento, debería ser :" + Util.ParseTwoDecimals(TotalDescGenerales));
			else
				if(this.TotalGeneralDiscounts != null && this.TotalGeneralDiscounts.EsIgual(TotalDescGenerales)==false)
				Util.LanzaExcepcion("TotalDescuentosGenerales de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de descuento, debería ser :" + Util.ParseTwoDecimals(TotalDescGenerales));


			// 3.1.5.4. El campo X (TotalGeneralSurcharges) no coincide con el sumatorio de campos del mismo o inferior nivel
			if(this.TotalGeneralSurcharges == null && TotalCargosGenerales != 0)
				Util.LanzaExcepcion("TotalCargosGenerales de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de cargo, debería ser :" + Util.ParseTwoDecimals(TotalCargosGenerales));
			else
				// cuidado!! no es un campo obligatorio
				if(this.TotalGeneralSurcharges != null && this.TotalGeneralSurcharges.EsIgual(TotalCargosGenerales)==false)
					Util.LanzaExcepcion("TotalCargosGenerales de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de cada tipo de cargo, debería ser :" + Util.ParseTwoDecimals(TotalCargosGenerales));

			// calculamos el TotalBruto
			ImporteCuota = (BaseDoubleDecimalType)this.TotalGrossAmount - TotalDescGenerales + TotalCargosGenerales;

			// 3.1.5.5. El campo TotalGrossAmountBeforeTaxes no es igual a TotalGrossAmount - TotalGeneralDiscounts + TotalGeneralSurcharges							
			if(this.TotalGrossAmountBeforeTaxes.EsIgual(ImporteCuota)==false)
				Util.LanzaExcepcion("TotalImporteBrutoAntesImpuestos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es igual a TotalImporteBruto - TotalDescuentosGenerales + TotalCargosGenerales, debería ser :" + Util.ParseTwoDecimals(ImporteCuota));

			// 3.1.5.7. El campo X (TotalTaxOutputs) no es igual al sumatorio de campos del mismo o inferior nivel							
			if(this.TotalTaxOutputs == null && ImporteImpRepercutidos != 0)
				Util.LanzaExcepcion("TotalImpuestosRepercutidos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de las cuotas de los impuestos repercutidos, debería ser : " + Util.ParseTwoDecimals(ImporteImpRepercutidos));
			else
				if(this.TotalTaxOutputs != null && this.TotalTaxOutputs.EsIgual(ImporteImpRepercutidos)==false)
				Util.LanzaExcepcion("TotalImpuestosRepercutidos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de las cuotas de los impuestos repercutidos, debería ser : " + Util.ParseTwoDecimals(ImporteImpRepercutidos));

			// 3.1.5.8. El campo X (TotalTaxesWithheld) no es igual al sumatorio de campos del mismo o inferior nivel						
			if(this.TotalTaxesWithheld == null && ImporteCuotaTotalImpRetenidos != 0)
				Util.LanzaExcepcion("TotalImpuestosRetenidos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de las cuotas de los impuestos retenidos, debería ser : " + Util.ParseTwoDecimals(ImporteCuotaTotalImpRetenidos));
			else
				if(this.TotalTaxesWithheld != null && this.TotalTaxesWithheld.EsIgual(ImporteCuotaTotalImpRetenidos)==false)
					Util.LanzaExcepcion("TotalImpuestosRetenidos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de las cuotas de los impuestos retenidos, debería ser : " + Util.ParseTwoDecimals(ImporteCuotaTotalImpRetenidos));


			// calculamos el TotalFactura
			ImporteCuota = (BaseDoubleDecimalType)this.TotalGrossAmountBeforeTaxes 
				+ (BaseDoubleDecimalType)this.TotalTaxOutputs 
				- (BaseDoubleDecimalType)this.TotalTaxesWithheld;


			// 3.1.5.9. El campo InvoiceTotal no es igual a TotalGrossAmountBeforeTaxes + TotalTaxOutputs - TotalTaxesWithheld
			if(this.InvoiceTotal.EsIgual(ImporteCuota)==false)
				Util.LanzaExcepcion("Totalfactura de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es igual a TotalImporteBrutoAntesImpuestos + TotalImpuestosRepercutidos - TotalImpuestosRetenidos, debería ser : " + Util.ParseTwoDecimals(ImporteCuota));
			
			// Subvenciones
			if(this.Subsidies != null)
			{				
				for(int i=0;i<this.Subsidies.Length;i++)
				{
					SubsidyType item = this.Subsidies[i];
					if((BaseDoubleDecimalType)item.SubsidyRate != 0)
					{
						// 3.1.5.23. El campo X de fa:LegalMonetaryTotal no coincide con el sumatorio de campos del mismo o inferior nivel
						ImporteCuota = (BaseDoubleDecimalType)InvoiceTotal*(BaseDoubleDecimalType)item.SubsidyRate/100;

						// comparamos el calculado que es correcto con el que ha sido informado
						if(item.SubsidyAmount.EsIgual(ImporteCuota)==false)
							Util.LanzaExcepcion("El importe de la subvencion '" + item.SubsidyDescription + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el porcentaje de la subvencion aplicado sobre el importe total de la factura, debería ser : " + Util.ParseTwoDecimals(ImporteCuota));
						
						ImporteSubvenciones += (BaseDoubleDecimalType)item.SubsidyAmount;
					}

					item = null;
				}
			}

			// Anticipos
			if(this.PaymentsOnAccount != null)
			{
				for(int i=0;i<this.PaymentsOnAccount.Length;i++)
				{
					PaymentOnAccountType item = this.PaymentsOnAccount[i];					
					
					ImporteAnticipos += (BaseDoubleDecimalType)item.PaymentOnAccountAmount;				
						
					item = null;
				}

				// 3.1.5.27. El campo X (TotalPaymentsOnAccount) no es igual al sumatorio de campos de ese nivel
				if(this.TotalPaymentsOnAccount == null && ImporteAnticipos != 0)
					Util.LanzaExcepcion("TotalAnticipos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de los anticipos, deberia ser : " + Util.ParseTwoDecimals(ImporteAnticipos));
				else
					if(this.TotalPaymentsOnAccount != null && this.TotalPaymentsOnAccount.EsIgual(ImporteAnticipos)==false)
					Util.LanzaExcepcion("TotalAnticipos de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con la suma de los importes de los anticipos, deberia ser : " + Util.ParseTwoDecimals(ImporteAnticipos));
			}
			
			// Calculamos el total a pagar
			ImporteTotalAPagar = (BaseDoubleDecimalType)InvoiceTotal - (ImporteSubvenciones + ImporteAnticipos);

			// 3.1.5.25. El campo X (TotalOutstandingAmount) no es igual a X (InvoiceTotal) - (Sumatorio de X (SubsidyAmount) + X (TotalPaymentsOnAccount))
			if(this.TotalOutstandingAmount == null && ImporteTotalAPagar !=0)
				Util.LanzaExcepcion("TotalAPagar de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es igual a TotalFactura - (Sumatorio de ImporteSubvencion + TotalAnticipos), debería ser : " + Util.ParseTwoDecimals(ImporteTotalAPagar));
			else
				if(this.TotalOutstandingAmount != null && this.TotalOutstandingAmount.EsIgual(ImporteTotalAPagar)==false)
				Util.LanzaExcepcion("TotalAPagar de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es igual a TotalFactura - (Sumatorio de ImporteSubvencion + TotalAnticipos), debería ser : " + Util.ParseTwoDecimals(ImporteTotalAPagar));

			// Retenciones
			if(this.AmountsWithheld != null)
			{
				if((BaseDoubleDecimalType)this.AmountsWithheld.WithholdingRate != 0)
				{
					// 3.1.5.39. El campo WithholdingAmount de fa:WithheldAmount = (X (TotalOutstandingAmount) * WithholdingRate de fa:WithheldAmount) / 100
					ImporteCuota = ImporteTotalAPagar * amountsWithheldField.WithholdingRate.Value/100;
			
					// comparamos el calculado que es correcto con el que ha sido informado
					if(this.AmountsWithheld.WithholdingAmount.EsIgual(ImporteCuota)==false)
						Util.LanzaExcepcion("El importe de la retencion '" + this.AmountsWithheld.WithholdingRate.ToString() + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no coincide con el porcentaje de la retencion aplicado sobre el importe total a pagar, debería ser : " + Util.ParseTwoDecimals(ImporteCuota));
				}

				// 3.1.5.39. El campo WithholdingAmount de fa:WithheldAmount = (X (TotalOutstandingAmount) * WithholdingRate de fa:WithheldAmount) / 100
				ImporteRetenciones = amountsWithheldField.WithholdingAmount.Value;
			}
			
			// Calculamos el total
			ImporteCuota = ImporteTotalAPagar - ImporteRetenciones + ImporteCuotaTotalSuplidos;
			
			// 3.1.5.21. El campo X (TotalExecutableAmount) no es igual a X (TotalOutstandingAmount) - X (WithholdingAmount) + Sumatorio de X (ReimbursableExpenses)
			if(this.TotalExecutableAmount.EsIgual(ImporteCuota)==false)
				Util.LanzaExcepcion("TotalAEjecutar de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es igual a TotalAPagar - ImporteRetencion + TotalSuplidos + TotalGastosFinancieros, debería ser : " + Util.ParseTwoDecimals(ImporteCuota));						
		}

    [System.Xml.Serialization.XmlIgnoreAttribute()]
		internal InvoiceType Invoice 
		{
			set {m_factura = value;}
			get {return m_factura;}
		}

		#region DECLARACION DE CAMPOS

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

		#endregion

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DoubleTwoDecimalType TotalGrossAmount 
		{
			get {return this.totalGrossAmountField;}
			set {this.totalGrossAmountField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlArrayItemAttribute("Discount", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)][System.Xml.Serialization.XmlArray(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DiscountType[] GeneralDiscounts 
		{
			get {return this.generalDiscountsField;}
			set {this.generalDiscountsField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlArray(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)][System.Xml.Serialization.XmlArrayItemAttribute("Charge", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
		public ChargeType[] GeneralSurcharges 
		{
			get {return this.generalSurchargesField;}
			set {this.generalSurchargesField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DoubleTwoDecimalType TotalGeneralDiscounts 
		{
			get {return this.totalGeneralDiscountsField;}
			set {this.totalGeneralDiscountsField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DoubleTwoDecimalType TotalGeneralSurcharges 
		{
			get {return this.totalGeneralSurchargesField;}
			set {this.totalGeneralSurchargesField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DoubleTwoDecimalType TotalGrossAmountBeforeTaxes 
		{
			get {return this.totalGrossAmountBeforeTaxesField;}
			set {this.totalGrossAmountBeforeTaxesField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DoubleTwoDecimalType TotalTaxOutputs 
		{
			get {return this.totalTaxOutputsField;}
			set {this.totalTaxOutputsField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DoubleTwoDecimalType TotalTaxesWithheld 
		{
			get {return this.totalTaxesWithheldField;}
			set {this.totalTaxesWithheldField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DoubleTwoDecimalType InvoiceTotal 
		{
			get {return this.invoiceTotalField;}
			set {this.invoiceTotalField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlArray(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)][System.Xml.Serialization.XmlArrayItemAttribute("Subsidy", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
		public SubsidyType[] Subsidies 
		{
			get {return this.subsidiesField;}
			set {this.subsidiesField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlArrayItemAttribute("PaymentOnAccount", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)][System.Xml.Serialization.XmlArray(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public PaymentOnAccountType[] PaymentsOnAccount 
		{
			get {return this.paymentsOnAccountField;}
			set {this.paymentsOnAccountField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DoubleTwoDecimalType TotalPaymentsOnAccount 
		{
			get {return this.totalPaymentsOnAccountField;}
			set {this.totalPaymentsOnAccountField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DoubleTwoDecimalType TotalOutstandingAmount 
		{
			get {return this.totalOutstandingAmountField;}
			set {this.totalOutstandingAmountField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public AmountsWithheldType AmountsWithheld 
		{
			get {return this.amountsWithheldField;}
			set {this.amountsWithheldField = value;}
		}

		/// <remarks/>
		[System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
		public DoubleTwoDecimalType TotalExecutableAmount 
		{
			get {return this.totalExecutableAmountField;}
			set {this.totalExecutableAmountField = value;}
		}


		/// <summary>
		/// Método que traspasa un objeto Factura a un objeto del tipo FacturaVersion_v10
		/// </summary>
		///	<param name="factura">objeto de tipo Factura a traspasar</param>
		/// <returns>InvoiceTotalsType</returns>
		internal static InvoiceTotalsType ParseToInvoiceTotalsType(Factura factura)
		{
			InvoiceTotalsType invoiceTotalsType = new InvoiceTotalsType();
			
			try
			{
				// Decuentos Generales
				if(factura.Descuentos.Count >0)
				{
					invoiceTotalsType.GeneralDiscounts = new DiscountType[factura.Descuentos.Count];
					for(Int32 i=0;i<invoiceTotalsType.GeneralDiscounts.Length;i++)
						invoiceTotalsType.GeneralDiscounts[i] = DiscountType.ParseToDiscountType((Descuento)factura.Descuentos[i]);
				}

				// Cargos Generales
				if(factura.Cargos.Count>0)
				{
					invoiceTotalsType.GeneralSurcharges = new ChargeType[factura.Cargos.Count];
					for(Int32 i=0;i<invoiceTotalsType.GeneralSurcharges.Length;i++)
						invoiceTotalsType.GeneralSurcharges[i] = ChargeType.ParseToChargeType((Cargo)factura.Cargos[i]);
				}
					
				// Subvenciones
				if(factura.Subvenciones.Count>0)
				{
					invoiceTotalsType.Subsidies = new SubsidyType[factura.Subvenciones.Count];
					for(Int32 i=0;i<invoiceTotalsType.Subsidies.Length;i++)
						invoiceTotalsType.Subsidies[i] = SubsidyType.ParseToSubsidyType((Subvencion)factura.Subvenciones[i]);
				}

				// Anticipos
				if(factura.Anticipos.Count >0)
				{
					invoiceTotalsType.PaymentsOnAccount = new PaymentOnAccountType[factura.Anticipos.Count];
					for(Int32 i=0;i<invoiceTotalsType.PaymentsOnAccount.Length;i++)
						invoiceTotalsType.PaymentsOnAccount[i] =  PaymentOnAccountType.ParseToPaymentOnAccountType((Anticipo)factura.Anticipos[i]);
				}

				// Reencion
				if(factura.Retencion != null)
					invoiceTotalsType.AmountsWithheld = AmountsWithheldType.ParseToAmountsWithheldType(factura.Retencion);

				invoiceTotalsType.InvoiceTotal = new DoubleTwoDecimalType(factura.TotalFactura);
				invoiceTotalsType.TotalExecutableAmount = new DoubleTwoDecimalType(factura.TotalAEjecutar);
				
				if(factura.TotalDescuentos !=null)
					invoiceTotalsType.TotalGeneralDiscounts = new DoubleTwoDecimalType(factura.TotalDescuentos.Value);

				if(factura.TotalCargos!=null)
					invoiceTotalsType.TotalGeneralSurcharges = new DoubleTwoDecimalType(factura.TotalCargos.Value);

				invoiceTotalsType.TotalGrossAmount = new DoubleTwoDecimalType(factura.TotalBruto);
				invoiceTotalsType.TotalGrossAmountBeforeTaxes = new DoubleTwoDecimalType(factura.TotalBrutoAntesdeTasas);
				invoiceTotalsType.TotalOutstandingAmount = new DoubleTwoDecimalType(factura.TotalAPagar); 
				invoiceTotalsType.TotalTaxesWithheld = new DoubleTwoDecimalType(factura.TotalImpuestoRetenidos);

				if(factura.TotalAnticipos !=null)
					invoiceTotalsType.TotalPaymentsOnAccount = new DoubleTwoDecimalType(factura.TotalAnticipos.Value);
			
				if(factura.TotalImpuestoRepercutidos !=null)
					invoiceTotalsType.TotalTaxOutputs = new DoubleTwoDecimalType(factura.TotalImpuestoRepercutidos.Value);
			}
			catch(Exception ex)
			{
				Util.LanzaExcepcion(ex.Message);
			}

			return invoiceTotalsType;
		}
		
		/// <summary>
		/// Método que traspasa un objeto InvoiceTotalsType a un objeto del tipo Factura
		/// </summary>
		///	<param name="factura">objeto de tipo Factura a rellenar</param>
		internal void ParseToFactura(ref Factura factura)
		{
			try
			{
				// Decuentos Generales
				if(GeneralDiscounts != null)
				{
					for(Int32 i=0;i<GeneralDiscounts.Length;i++)
						factura.AddDescuento(GeneralDiscounts[i].ParseToDescuento());
				}

				// Cargos Generales
				if(GeneralSurcharges != null)
				{
					for(Int32 i=0;i<GeneralSurcharges.Length;i++)
						factura.AddCargo(GeneralSurcharges[i].ParseToCargo());					
				}
					
				// Subvenciones
				if(Subsidies != null)
				{
					for(Int32 i=0;i<Subsidies.Length;i++)
						factura.AddSubvencion(Subsidies[i].ParseToSubvencion());
				}

				// Anticipos
				if(PaymentsOnAccount != null)
				{
					for(Int32 i=0;i<PaymentsOnAccount.Length;i++)
						factura.AddAnticipo(PaymentsOnAccount[i].ParseToAnticipo());
				}

				// Reencion
				if(AmountsWithheld != null)
					factura.Retencion = AmountsWithheld.ParseToRetenciones();
			}
			catch(Exception ex)
			{
				Util.LanzaExcepcion(ex.Message);
			}
		}	
	}
}
