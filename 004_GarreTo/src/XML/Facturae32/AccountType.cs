#pragma warning disable 1591

namespace GarreTo.XML.Facturae32 {
    using System.Xml.Serialization;
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class AccountType : IValidateData {
        
        private string itemField;
        
        private ItemChoiceType itemElementNameField;
        
        private string bankCodeField;
        
        private string branchCodeField;
        
        private object item1Field;
        
        private string bICField;

        public void Validate() {
            if (Item1 != null && Item1 is AddressType && ((AddressType)Item1).CountryCode != CountryType.SPAIN) {
                Util.LanzaExcepcion("El código del pais de una dirección nacional debe ser ESP");
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("AccountNumber", typeof(string), Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlElementAttribute("IBAN", typeof(string), Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")]
        public string Item {
            get {
                return this.itemField;
            }
            set {
                this.itemField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public ItemChoiceType ItemElementName {
            get {
                return this.itemElementNameField;
            }
            set {
                this.itemElementNameField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string BankCode {
            get {
                return this.bankCodeField;
            }
            set {
                this.bankCodeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string BranchCode {
            get {
                return this.branchCodeField;
            }
            set {
                this.branchCodeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("BranchInSpainAddress", typeof(AddressType), Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlElementAttribute("OverseasBranchAddress", typeof(OverseasAddressType), Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public object Item1 {
            get {
                return this.item1Field;
            }
            set {
                this.item1Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string BIC {
            get {
                return this.bICField;
            }
            set {
                this.bICField = value;
            }
        }

        internal static AccountType ParseToAccountType(CuentaBancaria cuenta) {
            AccountType account = new AccountType();
            try {
                if (string.IsNullOrEmpty(cuenta.IBAN)) {
                    account.ItemElementName = ItemChoiceType.AccountNumber;
                    account.Item = cuenta.CodigoCuenta;
                } else {
                    account.ItemElementName = ItemChoiceType.IBAN;
                    account.Item = cuenta.IBAN;
                }
                account.BankCode = cuenta.CodigoEntidad;
                account.BranchCode = cuenta.CodigoOficina;
                account.BIC = cuenta.BIC;
                if (cuenta.Direccion != null) {
                    if (cuenta.Direccion.IsAddressType) {
                        account.Item1 = AddressType.ParserToAddressType(cuenta.Direccion);
                    } else {
                        account.Item1 = OverseasAddressType.ParseToOverseasAddressType(cuenta.Direccion);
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
                if (this.ItemElementName == ItemChoiceType.IBAN) {
                    cuenta.IBAN = this.Item;
                } else {
                    cuenta.CodigoCuenta = this.Item;
                }
                cuenta.BIC = this.BIC;
                cuenta.CodigoEntidad = this.BankCode;
                cuenta.CodigoOficina = this.BranchCode;
                if (this.Item1 != null) {
                    if (this.Item1 is AddressType) {
                        cuenta.Direccion = ((AddressType)this.Item1).ParserToDireccion();
                    } else if (this.Item1 is OverseasAddressType) {
                        cuenta.Direccion = ((OverseasAddressType)this.Item1).ParserToDireccion();
                    }
                }

            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return cuenta;
        }
    }
}

#pragma warning restore 1591
