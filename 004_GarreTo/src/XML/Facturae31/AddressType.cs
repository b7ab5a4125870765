using System;
using System.Xml.Serialization;

namespace GarreTo.XML.Facturae31
{

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class AddressType : IValidateData
    {

        private string addressField;

        private string postCodeField;

        private string townField;

        private string provinceField;

        private CountryType countryCodeField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Address
        {
            get
            {
                return this.addressField;
            }
            set
            {
                this.addressField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string PostCode
        {
            get
            {
                return this.postCodeField;
            }
            set
            {
                this.postCodeField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Town
        {
            get
            {
                return this.townField;
            }
            set
            {
                this.townField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Province
        {
            get
            {
                return this.provinceField;
            }
            set
            {
                this.provinceField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CountryType CountryCode
        {
            get
            {
                return this.countryCodeField;
            }
            set
            {
                this.countryCodeField = value;
            }
        }

        public void Validate()
        {

            if (this.CountryCode != CountryType.SPAIN)
            {
                Util.LanzaExcepcion("El código del pais de una dirección nacional debe ser ESP");
            }

        }

        internal static AddressType ParserToAddressType(Direccion direccion)
        {

            AddressType address = new AddressType();

            try
            {
                address.Address = direccion.DireccionLugar;
                address.CountryCode = direccion.Pais;
                address.PostCode = direccion.CodPostal;
                address.Province = direccion.Provincia;
                address.Town = direccion.Poblacion;
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

            return address;
        }

        internal Direccion ParserToDireccion()
        {
            Direccion direccion = new Direccion();

            try
            {
                direccion.DireccionLugar = Address;
                direccion.Pais = CountryCode;
                direccion.CodPostal = PostCode;
                direccion.Provincia = Province;
                direccion.Poblacion = Town;
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

            return direccion;
        }

    }

}
