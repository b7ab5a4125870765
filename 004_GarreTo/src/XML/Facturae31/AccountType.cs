using System;
using System.Xml.Serialization;

namespace GarreTo.XML.Facturae31
{

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class AccountType : IValidateData
    {

        private string iBANField;

        private string bankCodeField;

        private string branchCodeField;

        private object itemField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string IBAN
        {
            get
            {
                return this.iBANField;
            }
            set
            {
                this.iBANField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string BankCode
        {
            get
            {
                return this.bankCodeField;
            }
            set
            {
                this.bankCodeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string BranchCode
        {
            get
            {
                return this.branchCodeField;
            }
            set
            {
                this.branchCodeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("OverseasBranchAddress", typeof(OverseasAddressType), Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlElementAttribute("BranchInSpainAddress", typeof(AddressType), Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public object Item
        {
            get
            {
                return this.itemField;
            }
            set
            {
                this.itemField = value;
            }
        }

        public void Validate()
        {

            if (this.Item != null && this.Item is AddressType)
            {

                if (((AddressType)this.Item).CountryCode != CountryType.SPAIN)
                {
                    Util.LanzaExcepcion("El código del pais de una dirección nacional debe ser ESP");
                }

            }//if..


        }


        internal static AccountType ParseToAccountType(CuentaBancaria cuenta)
        {
            AccountType account = new AccountType();

            try
            {
                account.IBAN = cuenta.IBAN;
                account.BankCode = cuenta.CodigoEntidad;
                account.BranchCode = cuenta.CodigoOficina;

                if (cuenta.Direccion != null)
                {

                    if (cuenta.Direccion.IsAddressType)
                        account.Item = AddressType.ParserToAddressType(cuenta.Direccion);
                    else
                        account.Item = OverseasAddressType.ParseToOverseasAddressType(cuenta.Direccion);

                }
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

            return account;
        }

        internal CuentaBancaria ParseToCuentaBancaria()
        {

            CuentaBancaria cuenta = new CuentaBancaria();

            try
            {

                cuenta.IBAN = this.IBAN;
                cuenta.CodigoEntidad = this.BankCode;
                cuenta.CodigoOficina = this.BranchCode;

                if (this.Item != null)
                {

                    if (this.Item is AddressType)
                    {
                        cuenta.Direccion = ((AddressType)this.Item).ParserToDireccion();
                    }
                    else if (this.Item is OverseasAddressType)
                    {
                        cuenta.Direccion = ((OverseasAddressType)this.Item).ParserToDireccion();
                    }

                }
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

            return cuenta;

        }


    }
}
