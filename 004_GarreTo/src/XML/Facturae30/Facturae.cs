namespace GarreTo.XML.Facturae30 {
    using System.Xml.Serialization;
    using GarreTo.Properties;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://www.facturae.es/Facturae/2007/v3.0/Facturae")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://www.facturae.es/Facturae/2007/v3.0/Facturae", IsNullable=false)]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class Facturae : IValidateData {
        private FileHeaderType fileHeaderField;

        private PartiesType partiesField;

        private InvoiceType[] invoicesField;

        private ExtensionsType extensionsField;

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public const string Namespace = "http://www.facturae.es/Facturae/2007/v3.0/Facturae";
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public const SchemaVersionType SchemaVersion = SchemaVersionType.Version30;

        public System.IO.MemoryStream GetStream() {
            System.Xml.Serialization.XmlSerializer mySerializer = new System.Xml.Serialization.XmlSerializer(typeof(Facturae));
            System.IO.MemoryStream ms = new System.IO.MemoryStream();

            System.Xml.Serialization.XmlSerializerNamespaces ns = new System.Xml.Serialization.XmlSerializerNamespaces();
            ns.Add(Resources.FACTURAE_NAMESPACE_NAME, Facturae.Namespace);
            mySerializer.Serialize(ms, this, ns);
            ms.Seek(0, System.IO.SeekOrigin.Begin);
            mySerializer = null;

            return (ms);
        }

        #region Validaciones
        private void ValidateWithSchema() {
            System.Xml.XmlReaderSettings settings = new System.Xml.XmlReaderSettings();
            settings.Schemas.Add(Facturae.Namespace, System.Xml.XmlReader.Create(new System.IO.StringReader(GarreTo.Properties.Resources.Facturaev3_0), settings));
            settings.ValidationType = System.Xml.ValidationType.Schema;
            settings.ValidationEventHandler += new System.Xml.Schema.ValidationEventHandler(ValidacionEsquemaEventHandler);
            System.IO.MemoryStream ms = GetStream();
            using (System.Xml.XmlReader reader = System.Xml.XmlReader.Create(ms, settings)) {
                while (reader.Read()) ;
                reader.Close();
            }
        }
        private static void ValidacionEsquemaEventHandler(object sender, System.Xml.Schema.ValidationEventArgs e) {
            if (e.Severity == System.Xml.Schema.XmlSeverityType.Warning) {
                Util.LanzaExcepcion(e.Message);
            } else if (e.Severity == System.Xml.Schema.XmlSeverityType.Error) {
                Util.LanzaExcepcion(e.Message);
            }
        }
        public void Validate() {
            double totalAPagar = 0;
            double totalAEjecutar = 0;
            double totalFacturas = 0;

            Util.Logger(ExceptionType.Info, "Validacion de Schema facturaev3.1");

            ValidateWithSchema();

            Util.Logger(ExceptionType.Info, "Validacion de Schema facturaev3.1 Correcta!");

            if (this.FileHeader != null) {
                Util.Logger(ExceptionType.Info, "Inicio validación fileheader");
                if (this.FileHeader.Batch == null) {
                    Util.LanzaExcepcion("Debe informar el nodo Batch, ref- 1.5");
                }

                if (this.FileHeader.Modality == ModalityType.I) {
                    if (invoicesField.Length != 1) {
                        Util.LanzaExcepcion("La modalidad es I pero el número de total de facturas no es 1, ref- 1.5.2.");
                    }
                } else {
                    if (invoicesField.Length <= 1) {
                        Util.LanzaExcepcion("La modalidad es L pero el número de total de facturas no es mayor que 1, ref- 1.5.2.");
                    }
                    if (this.FileHeader.Batch.InvoicesCount != invoicesField.Length) {
                        Util.LanzaExcepcion("El contador de facturas no coincide con el número de facturas del lote, debería ser : " + invoicesField.Length.ToString() + ", ref - 1.5.2.");
                    }
                }

                if (this.FileHeader.InvoiceIssuerType == InvoiceIssuerTypeType.Tercero) {
                    if (this.FileHeader.ThirdParty == null) {
                        Util.LanzaExcepcion("El tipo de emisor es Tercero pero no existen los datos del tercero,ref- 1.4.");
                    } else if (this.FileHeader.ThirdParty.TaxIdentification == null) {
                        Util.LanzaExcepcion("Debe informar el nodo FileHeader.ThirdParty.TaxIdentification,ref- 1.4.1");
                    } else if (this.FileHeader.ThirdParty.TaxIdentification.PersonTypeCode == PersonTypeCodeType.F) {
                        if (this.FileHeader.ThirdParty.Item == null || !(this.FileHeader.ThirdParty.Item is IndividualType)) {
                            Util.LanzaExcepcion("Si TipoPersona de Tercero es F debe venir el nodo PersonaFisica,ref- 1.4.2.2");
                        } else {
                            ((IndividualType)this.FileHeader.ThirdParty.Item).Validate();
                        }
                    } else {
                        if (this.FileHeader.ThirdParty.Item == null || !(this.FileHeader.ThirdParty.Item is LegalEntityType)) {
                            Util.LanzaExcepcion("Si TipoPersona de Tercero es J debe venir el nodo PersonaJuridica,ref- 1.4.2.1");
                        } else {
                            ((LegalEntityType)this.FileHeader.ThirdParty.Item).Validate();
                        }
                    }
                }
                if (this.FileHeader.Batch == null) {
                    Util.LanzaExcepcion("Debe informar el nodo Lote, ref- 1.5.");
                } else {
                    this.FileHeader.Batch.Validate();
                }

                if (this.FileHeader.FactoringAssignmentData != null) {
                    if (this.FileHeader.FactoringAssignmentData.Assignee == null) {
                        Util.LanzaExcepcion("Debe especificar los datos del cesionario, ref- 1.6.1");
                    } else if (this.FileHeader.FactoringAssignmentData.Assignee.TaxIdentification == null) {
                        Util.LanzaExcepcion("Debe especificar los datos de identificación fiscal del cesionario, ref- 1.6.1.1.");
                    } else if (this.FileHeader.FactoringAssignmentData.Assignee.TaxIdentification.PersonTypeCode == PersonTypeCodeType.F) {
                        if (this.FileHeader.FactoringAssignmentData.Assignee.Item == null || !(this.FileHeader.FactoringAssignmentData.Assignee.Item is IndividualType)) {
                            Util.LanzaExcepcion("Si TipoPersona de DatosCesionFactoring es F debe venir el nodo Individual, ref- 1.6.1.2.2.");
                        } else {
                            if (((IndividualType)this.FileHeader.FactoringAssignmentData.Assignee.Item).Item != null) {
                                ((IValidateData)((IndividualType)this.FileHeader.FactoringAssignmentData.Assignee.Item).Item).Validate();
                            }
                        }
                    } else {
                        if (this.FileHeader.FactoringAssignmentData.Assignee.Item == null || !(this.FileHeader.FactoringAssignmentData.Assignee.Item is LegalEntityType)) {
                            Util.LanzaExcepcion("Si TipoPersona de DatosCesionFactoring es J debe venir el nodo LegalEntity, ref- 1.6.1.2.1.");
                        } else {
                            if (((LegalEntityType)this.FileHeader.FactoringAssignmentData.Assignee.Item).Item != null) {
                                ((IValidateData)((LegalEntityType)this.FileHeader.FactoringAssignmentData.Assignee.Item).Item).Validate();
                            }
                        }
                    }
                }

            } else {
                Util.LanzaExcepcion("Debe informar el nodo FileHeader, ref- 1.");
            }
            Util.Logger(ExceptionType.Info, "FileHeader validado correctamente");

            if (this.Parties != null) {
                Util.Logger(ExceptionType.Info, "Inicio validación Parties");
                this.Parties.Validate();
            } else {
                Util.LanzaExcepcion("Debe informar el nodo Parties, ref- 2.");
            }
            Util.Logger(ExceptionType.Info, "Parties validado correctamente");

            if (this.Invoices != null) {
                Util.Logger(ExceptionType.Info, "Inicio validación Invoices");
                if (this.Invoices.Length == 0) {
                    Util.LanzaExcepcion("No hay ninguna factura informada, ref- 3.");
                } else {
                    for (int i = 0; i < this.invoicesField.Length; i++) {
                        invoicesField[i].Batch = this.FileHeader.Batch;
                        this.invoicesField[i].Validate();
                        totalAPagar += ((BaseDoubleDecimalType)this.invoicesField[i].InvoiceTotals.TotalOutstandingAmount);
                        totalAEjecutar += ((BaseDoubleDecimalType)this.invoicesField[i].InvoiceTotals.TotalExecutableAmount);
                        totalFacturas += ((BaseDoubleDecimalType)this.invoicesField[i].InvoiceTotals.InvoiceTotal);
                    }
                }
            } else {
                Util.LanzaExcepcion("Debe informar el nodo Invoices, ref- 3.");
            }

            Util.Logger(ExceptionType.Info, "Invoices validado correctamente");

            if (!this.FileHeader.Batch.TotalInvoicesAmount.TotalAmount.EsIgual(totalFacturas)) {
                Util.LanzaExcepcion("El importe total de TotalFacturas del lote no coincide con la suma de los importes de cada factura, deberia ser : " + Util.ParseTwoDecimals(totalFacturas));
            }

            if (!this.FileHeader.Batch.TotalExecutableAmount.TotalAmount.EsIgual(totalAEjecutar)) {
                Util.LanzaExcepcion("El importe total de TotalAPagar del lote no coincide con la suma de los importes de cada factura, deberia ser : " + Util.ParseTwoDecimals(totalAEjecutar));
            }

            if (!this.FileHeader.Batch.TotalOutstandingAmount.TotalAmount.EsIgual(totalAPagar)) {
                Util.LanzaExcepcion("El importe total de TotalAEjecutar del lote no coincide con la suma de los importes de cada factura, deberia ser : " + Util.ParseTwoDecimals(totalAPagar));
            }

            Util.Logger(ExceptionType.Info, "Datos validados correctamente");
        }
        #endregion

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public FileHeaderType FileHeader {
            get {
                return this.fileHeaderField;
            }
            set {
                this.fileHeaderField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PartiesType Parties {
            get {
                return this.partiesField;
            }
            set {
                this.partiesField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Invoice", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public InvoiceType[] Invoices {
            get {
                return this.invoicesField;
            }
            set {
                this.invoicesField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public ExtensionsType Extensions {
            get {
                return this.extensionsField;
            }
            set {
                this.extensionsField = value;
            }
        }

        // conversiones desde Facturae generico a especifico Facturae 3.0
        internal static Facturae ParseToFacturae(GarreTo.Facturae facturae) {
            Facturae f30 = new Facturae();
            f30.ToFacturae(facturae);
            return f30;
        }
        protected virtual void ToFacturae(GarreTo.Facturae facturae) {
            try {
                this.Parties = PartiesType.ParseToPartiesType(facturae);

                this.Invoices = new InvoiceType[facturae.Facturas.Count];
                for (int i = 0; i < facturae.Facturas.Count; i++) {
                    this.Invoices[i] = InvoiceType.ParseToInvoiceType((Factura)facturae.Facturas[i]);
                }

                this.FileHeader = FileHeaderType.ParseToFileHeaderType(facturae);

                if (facturae.Extension != null) {
                    this.Extensions = new ExtensionsType();
                    this.Extensions.Any = facturae.Extension;
                }

            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
        }
        internal virtual GarreTo.Facturae ParseToFacturae() {
            GarreTo.Facturae facturae = new GarreTo.Facturae();
            try {
                this.FileHeader.ParseToFacturae(ref facturae);
                this.Parties.ParseToFacturae(ref facturae);

                if (this.Invoices != null) {
                    for (int i = 0; i < this.Invoices.Length; i++) {
                        facturae.AddFactura(this.Invoices[i].ParseToFactura());
                    }
                }

                if (this.Extensions != null) {
                    facturae.Extension = this.Extensions.Any;
                }

            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }

            return facturae;
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2007/v3.0/Facturae")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class AccountType : IValidateData {
        private string iBANField;

        private string bankCodeField;

        private string branchCodeField;

        private object itemField;
        public void Validate() {
            if (this.Item != null && this.Item is AddressType && ((AddressType)this.Item).CountryCode != CountryType.SPAIN) {
                Util.LanzaExcepcion("El código del pais de una dirección nacional debe ser ESP");
            }
        }
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string IBAN {
            get {
                return this.iBANField;
            }
            set {
                this.iBANField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string BankCode {
            get {
                return this.bankCodeField;
            }
            set {
                this.bankCodeField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string BranchCode {
            get {
                return this.branchCodeField;
            }
            set {
                this.branchCodeField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("BranchInSpainAddress", typeof(AddressType), Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlElementAttribute("OverseasBranchAddress", typeof(OverseasAddressType), Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public object Item {
            get {
                return this.itemField;
            }
            set {
                this.itemField = value;
            }
        }

        // conversiones desde Facturae generico a especifico Facturae 3.0
        internal static AccountType ParseToAccountType(CuentaBancaria cuenta) {
            AccountType account = new AccountType();
            try {
                account.IBAN = cuenta.IBAN;
                account.BankCode = cuenta.CodigoEntidad;
                account.BranchCode = cuenta.CodigoOficina;
                if (cuenta.Direccion != null) {
                    if (cuenta.Direccion.IsAddressType) {
                        account.Item = AddressType.ParserToAddressType(cuenta.Direccion);
                    } else {
                        account.Item = OverseasAddressType.ParseToOverseasAddressType(cuenta.Direccion);
                    }
                }
            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return account;
        }
        internal CuentaBancaria ParseToCuentaBancaria() {
            CuentaBancaria cuenta = new CuentaBancaria();
            try {
                cuenta.IBAN = this.IBAN;
                cuenta.CodigoEntidad = this.BankCode;
                cuenta.CodigoOficina = this.BranchCode;
                if (this.Item != null) {
                    if (this.Item is AddressType) {
                        cuenta.Direccion = ((AddressType)this.Item).ParserToDireccion();
                    } else if (this.Item is OverseasAddressType) {
                        cuenta.Direccion = ((OverseasAddressType)this.Item).ParserToDireccion();
                    }

                }
            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return cuenta;
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2007/v3.0/Facturae")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class InstallmentType : IValidateData {
        private System.DateTime installmentDueDateField;

        private DoubleTwoDecimalType installmentAmountField;

        private PaymentMeansType paymentMeansField;

        private AccountType accountToBeCreditedField;

        private string paymentReconciliationReferenceField;

        private AccountType accountToBeDebitedField;

        private string collectionAdditionalInformationField;
        public void Validate() {
            if (this.PaymentMeans == PaymentMeansType.Transferencia) {
                if (this.AccountToBeCredited == null) {
                    Util.LanzaExcepcion("La forma de pago es Transferencia pero no existe CuentaAbono");
                }
                this.AccountToBeCredited.Validate();
            } else if (this.PaymentMeans == PaymentMeansType.Recibo) {
                if (this.AccountToBeDebited == null) {
                    Util.LanzaExcepcion("La forma de pago es Recibo pero no existe CuentaCargo");
                }
                this.AccountToBeDebited.Validate();
            }
        }
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified, DataType = "date")]
        public System.DateTime InstallmentDueDate {
            get {
                return this.installmentDueDateField;
            }
            set {
                this.installmentDueDateField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType InstallmentAmount {
            get {
                return this.installmentAmountField;
            }
            set {
                this.installmentAmountField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PaymentMeansType PaymentMeans {
            get {
                return this.paymentMeansField;
            }
            set {
                this.paymentMeansField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AccountType AccountToBeCredited {
            get {
                return this.accountToBeCreditedField;
            }
            set {
                this.accountToBeCreditedField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string PaymentReconciliationReference {
            get {
                return this.paymentReconciliationReferenceField;
            }
            set {
                this.paymentReconciliationReferenceField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AccountType AccountToBeDebited {
            get {
                return this.accountToBeDebitedField;
            }
            set {
                this.accountToBeDebitedField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string CollectionAdditionalInformation {
            get {
                return this.collectionAdditionalInformationField;
            }
            set {
                this.collectionAdditionalInformationField = value;
            }
        }
        // conversiones desde Facturae generico a especifico Facturae 3.0
        internal static InstallmentType ParseToInstallmentType(Vencimiento vencimiento) {
            InstallmentType installmentType = new InstallmentType();
            try {
                installmentType.CollectionAdditionalInformation = vencimiento.InformacionAdicional;
                installmentType.InstallmentAmount = new DoubleTwoDecimalType(vencimiento.Importe);
                installmentType.InstallmentDueDate = vencimiento.FechaPago;
                installmentType.PaymentMeans = vencimiento.FormaPago;

                installmentType.PaymentReconciliationReference = vencimiento.ReferenciaPago;

                if (vencimiento.CuentaCredito != null) {
                    installmentType.AccountToBeCredited = AccountType.ParseToAccountType(vencimiento.CuentaCredito);
                }

                if (vencimiento.CuentaDebito != null) {
                    installmentType.AccountToBeDebited = AccountType.ParseToAccountType(vencimiento.CuentaDebito);
                }

            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }

            return installmentType;
        }
        internal Vencimiento ParseToVencimiento() {
            Vencimiento payment = new Vencimiento();
            try {
                payment.InformacionAdicional = this.CollectionAdditionalInformation;
                payment.Importe = this.InstallmentAmount.Value;
                payment.FechaPago = this.InstallmentDueDate;
                payment.FormaPago = this.PaymentMeans;
                payment.ReferenciaPago = this.PaymentReconciliationReference;

                if (this.AccountToBeCredited != null) {
                    payment.CuentaCredito = this.AccountToBeCredited.ParseToCuentaBancaria();
                }

                if (this.AccountToBeDebited != null) {
                    payment.CuentaDebito = this.AccountToBeDebited.ParseToCuentaBancaria();
                }

            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return payment;
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2007/v3.0/Facturae")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class InvoiceType : IValidateData {
        private BatchType m_batch;

        private InvoiceHeaderType invoiceHeaderField;

        private InvoiceIssueDataType invoiceIssueDataField;

        private TaxType[] taxesOutputsField;

        private TaxType[] taxesWithheldField;

        private InvoiceTotalsType invoiceTotalsField;

        private InvoiceLineType[] itemsField;

        private InstallmentType[] paymentDetailsField;

        private string[] legalLiteralsField;

        private AdditionalDataType additionalDataField;
        public void Validate() {
            this.InvoiceHeader.Validate();

            this.InvoiceIssueData.Invoice = this;
            this.InvoiceIssueData.Validate();

            if (this.Items == null) {
                Util.LanzaExcepcion("Debe informar el nodo Items, ref- 3.1.6.");
            } else if (this.Items.Length == 0) {
                Util.LanzaExcepcion("No hay ninguna línea de factura informada, ref- 3.1.6.1.");
            } else {
                for (int i = 0; i < this.Items.Length; i++) {
                    Items[i].Invoice = this;
                    ((IValidateData)this.Items[i]).Validate();
                }
            }

            if (this.InvoiceTotals == null) {
                Util.LanzaExcepcion("Debe informar el nodo InvoiceTotals, ref- 3.1.5.");
            } else {
                InvoiceTotals.Invoice = this;
                this.InvoiceTotals.Validate();
            }


            if (this.PaymentDetails != null) {
                for (int i = 0; i < this.PaymentDetails.Length; i++) {
                    this.PaymentDetails[i].Validate();
                }
            }
        }

        /// <summary>
        /// Obtiene la base imponible acumulada por cada impuesto retenido de las líneas de la factura
        /// </summary>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal System.Collections.Hashtable ImpuestosRetenidosDetalle {
            get {
                System.Collections.Hashtable htFacturae = new System.Collections.Hashtable();

                for (int i = 0; i < Items.Length; i++) {
                    if (Items[i].TaxesWithheld != null) {
                        for (int j = 0; j < Items[i].TaxesWithheld.Length; j++) {
                            TaxType impuestoRetenido = Items[i].TaxesWithheld[j];
                            impuestoRetenido.Invoice = this;
                            string impuestoKey = impuestoRetenido.Key;
                            if (htFacturae.ContainsKey(impuestoKey)) {
                                htFacturae[impuestoKey] = (double)htFacturae[impuestoKey] + impuestoRetenido.BaseImponible;
                            } else {
                                htFacturae[impuestoKey] = impuestoRetenido.BaseImponible;
                            }
                            impuestoRetenido = null;
                        }
                    }
                }

                return htFacturae;
            }
        }

        /// <summary>
        /// Obtiene la base imponible acumulada por cada impuesto repercutido de las líneas de la factura
        /// </summary>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal System.Collections.Hashtable ImpuestosRepercutidosDetalle {
            get {
                System.Collections.Hashtable htFacturae = new System.Collections.Hashtable();

                for (int i = 0; i < Items.Length; i++) {
                    if (Items[i].TaxesOutputs != null) {
                        for (int j = 0; j < Items[i].TaxesOutputs.Length; j++) {
                            TaxType impuestoRepercutido = Items[i].TaxesOutputs[j];
                            impuestoRepercutido.Invoice = this;
                            string impuestoKey = impuestoRepercutido.Key;
                            if (htFacturae.ContainsKey(impuestoKey)) {
                                htFacturae[impuestoKey] = (double)htFacturae[impuestoKey] + impuestoRepercutido.BaseImponible;
                            } else {
                                htFacturae[impuestoKey] = impuestoRepercutido.BaseImponible;
                            }
                            impuestoRepercutido = null;
                        }
                    }
                }

                return htFacturae;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        internal BatchType Batch {
            get { return m_batch; }
            set { m_batch = value; }
        }

        public double GetTotalAmountGross() {
            double result = 0;
            for (int i = 0; i < Items.Length; i++) {
                result += ((BaseDoubleDecimalType)Items[i].GrossAmount);
            }

            return result;
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InvoiceHeaderType InvoiceHeader {
            get {
                return this.invoiceHeaderField;
            }
            set {
                this.invoiceHeaderField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InvoiceIssueDataType InvoiceIssueData {
            get {
                return this.invoiceIssueDataField;
            }
            set {
                this.invoiceIssueDataField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Tax", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public TaxType[] TaxesOutputs {
            get {
                return this.taxesOutputsField;
            }
            set {
                this.taxesOutputsField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Tax", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public TaxType[] TaxesWithheld {
            get {
                return this.taxesWithheldField;
            }
            set {
                this.taxesWithheldField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InvoiceTotalsType InvoiceTotals {
            get {
                return this.invoiceTotalsField;
            }
            set {
                this.invoiceTotalsField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("InvoiceLine", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public InvoiceLineType[] Items {
            get {
                return this.itemsField;
            }
            set {
                this.itemsField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Installment", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public InstallmentType[] PaymentDetails {
            get {
                return this.paymentDetailsField;
            }
            set {
                this.paymentDetailsField = value;
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("LegalReference", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public string[] LegalLiterals {
            get {
                return this.legalLiteralsField;
            }
            set {
                this.legalLiteralsField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AdditionalDataType AdditionalData {
            get {
                return this.additionalDataField;
            }
            set {
                this.additionalDataField = value;
            }
        }

        // conversiones desde Facturae generico a especifico Facturae 3.0
        internal static InvoiceType ParseToInvoiceType(Factura factura) {
            InvoiceType invoice = new InvoiceType();
            try {
                invoice.InvoiceHeader = InvoiceHeaderType.ParseToInvoiceHeaderType(factura);
                invoice.InvoiceIssueData = InvoiceIssueDataType.ParseToInvoiceIssueDataType(factura);
                if (factura.LineasFactura.Count > 0) {
                    invoice.Items = new InvoiceLineType[factura.LineasFactura.Count];
                    for (int i = 0; i < invoice.Items.Length; i++) {
                        invoice.Items[i] = InvoiceLineType.ParseToInvoiceLineType((LineaFactura)factura.LineasFactura[i]);
                    }
                }
                if (factura.ImpuestosRepercutidos.Count > 0) {
                    invoice.TaxesOutputs = new TaxType[factura.ImpuestosRepercutidos.Count];
                    int j = 0;
                    foreach (ImpuestoRepercutido impuestoRepercutido in factura.ImpuestosRepercutidos) {
                        invoice.TaxesOutputs[j] = TaxType.ParseToTaxType(impuestoRepercutido);
                        j++;
                    }
                }
                if (factura.ImpuestosRetenidos.Count > 0) {
                    invoice.TaxesWithheld = new TaxType[factura.ImpuestosRetenidos.Count];
                    int k = 0;
                    foreach (ImpuestoRetenido impuestoRetenido in factura.ImpuestosRetenidos) {
                        invoice.TaxesWithheld[k] = TaxType.ParseToTaxType(impuestoRetenido);
                        k++;
                    }
                }

                invoice.InvoiceTotals = InvoiceTotalsType.ParseToInvoiceTotalsType(factura);
                if (factura.Vencimientos.Count > 0) {
                    invoice.PaymentDetails = new InstallmentType[factura.Vencimientos.Count];
                    for (int k = 0; k < invoice.PaymentDetails.Length; k++) {
                        invoice.PaymentDetails[k] = InstallmentType.ParseToInstallmentType((Vencimiento)factura.Vencimientos[k]);
                    }
                }

                if (factura.ReferenciasLegales.Count > 0) {
                    invoice.LegalLiterals = new string[factura.ReferenciasLegales.Count];
                    for (int k = 0; k < invoice.LegalLiterals.Length; k++) {
                        invoice.LegalLiterals[k] = ((LiteralLegal)factura.ReferenciasLegales[k]).ReferenciaLegal;
                    }
                }

                invoice.AdditionalData = AdditionalDataType.ParseToAdditionalDataType(factura);

            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return invoice;
        }
        internal Factura ParseToFactura() {
            Factura factura = new Factura();
            try {
                this.InvoiceHeader.ParseToFactura(ref factura);

                this.InvoiceIssueData.ParseToFactura(ref factura);

                this.InvoiceTotals.ParseToFactura(ref factura);

                if (this.Items != null) {
                    for (int i = 0; i < this.Items.Length; i++) {
                        factura.AddLinea(this.Items[i].ParseToLineaFactura());
                    }
                }

                if (this.PaymentDetails != null) {
                    for (int i = 0; i < this.PaymentDetails.Length; i++) {
                        factura.AddVencimiento(this.PaymentDetails[i].ParseToVencimiento());
                    }
                }

                if (this.LegalLiterals != null) {
                    for (int i = 0; i < this.LegalLiterals.Length; i++) {
                        factura.AddLiteralLegal(this.LegalLiterals[i].ToString());
                    }
                }

                if (this.AdditionalData != null) {
                    this.AdditionalData.ParseToFactura(ref factura);
                }

            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }

            return factura;
        }
    }
}
