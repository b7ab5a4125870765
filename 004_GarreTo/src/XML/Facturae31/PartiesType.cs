namespace GarreTo.XML.Facturae31 {
    using System.Xml.Serialization;
    using System;
    using System.Xml;
    using System.Xml.Schema;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class PartiesType : IValidateData {
        
        private BusinessType sellerPartyField;
        
        private BusinessType buyerPartyField;
        
        public void Validate() {
            if (this.SellerParty == null) {
                Util.LanzaExcepcion("Debe informar el nodo SellerParty, ref- 2.1.");
            } else {
                try {
                    this.SellerParty.Validate();
                } catch (Exception ex) {
                    Util.LanzaExcepcion(ex.Message + ", ref- 2.1.");
                }
            }

            if (this.BuyerParty == null) {
                Util.LanzaExcepcion("Debe informar el nodo BuyerParty, ref- 2.2.");
            } else {
                try {
                    this.BuyerParty.Validate();
                } catch (Exception ex) {
                    Util.LanzaExcepcion(ex.Message + ", ref- 2.2.");
                }
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public BusinessType SellerParty {
            get {
                return this.sellerPartyField;
            }
            set {
                this.sellerPartyField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public BusinessType BuyerParty {
            get {
                return this.buyerPartyField;
            }
            set {
                this.buyerPartyField = value;
            }
        }
        
        internal static PartiesType ParseToPartiesType(GarreTo.Facturae facturae) {
            PartiesType partiesType = new PartiesType();
            try {
                partiesType.BuyerParty = BusinessType.ParseToBusinessType(facturae.Comprador);
                partiesType.SellerParty = BusinessType.ParseToBusinessType(facturae.Vendedor);
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return partiesType;
        }
        
        internal void ParseToFacturae(ref GarreTo.Facturae facturae) {
            try {
                facturae.Comprador = this.BuyerParty.ParseToInterlocutor();
                facturae.Vendedor = this.SellerParty.ParseToInterlocutor();
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
        }
    }
}
