namespace GarreTo.XML.Facturae31 {
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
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
}
