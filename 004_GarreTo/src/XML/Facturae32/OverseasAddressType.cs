using System;
using System.Xml.Serialization;

namespace GarreTo.XML.Facturae32
{

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class OverseasAddressType : IValidateData
    {

        private string addressField;

        private string postCodeAndTownField;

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
        public string PostCodeAndTown
        {
            get
            {
                return this.postCodeAndTownField;
            }
            set
            {
                this.postCodeAndTownField = value;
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
        }


        internal static OverseasAddressType ParseToOverseasAddressType(Direccion direccion)
        {
            OverseasAddressType overseasAddress = new OverseasAddressType();

            try
            {
                overseasAddress.Address = direccion.DireccionLugar;
                overseasAddress.CountryCode = direccion.Pais;
                overseasAddress.PostCodeAndTown = direccion.CodPostal + " " + direccion.Poblacion;
                overseasAddress.Province = direccion.Provincia;
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

            return overseasAddress;
        }

        internal Direccion ParserToDireccion()
        {
            Direccion direccion = new Direccion();

            try
            {
                direccion.DireccionLugar = Address;
                direccion.Pais = CountryCode;
                direccion.Provincia = Province;
                direccion.Poblacion = PostCodeAndTown;
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

            return direccion;
        }


    }
}
