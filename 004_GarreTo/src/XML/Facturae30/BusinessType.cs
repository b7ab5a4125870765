namespace GarreTo.XML.Facturae30 {
    using System.Xml.Serialization;
    using System;
    using System.Xml;
    using System.Xml.Schema;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.facturae.es/Facturae/2007/v3.0/Facturae")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class BusinessType : IValidateData {
        
        private TaxIdentificationType taxIdentificationField;
        
        private string partyIdentificationField;
        
        private AdministrativeCentreType[] administrativeCentresField;
        
        private object itemField;
        
        public void Validate() {
            if ((this.AdministrativeCentres != null)
                        && (this.AdministrativeCentres.Length > 0)) {
                for (int i = 0; (i < this.AdministrativeCentres.Length); i = (i + 1)) {
                    this.AdministrativeCentres[i].Validate();
                }
            }

            if (this.TaxIdentification == null) {
                Util.LanzaExcepcion("Debe especificar los datos de identificación fiscal del cesionario");
            } else {
                if (this.TaxIdentification.PersonTypeCode == PersonTypeCodeType.Física) {
                    if ((this.Item == null)
                                || (this.Item is IndividualType == false)) {
                        Util.LanzaExcepcion("Si TipoPersona  es F debe venir el nodo Individual");
                    } else {
                        ((IValidateData)(this.Item)).Validate();
                    }
                } else {
                    if ((this.Item == null)
                                || (this.Item is LegalEntityType == false)) {
                        Util.LanzaExcepcion("Si TipoPersona esJ debe venir el nodo LegalEntity");
                    } else {
                        ((IValidateData)(this.Item)).Validate();
                    }
                }
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TaxIdentificationType TaxIdentification {
            get {
                return this.taxIdentificationField;
            }
            set {
                this.taxIdentificationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string PartyIdentification {
            get {
                return this.partyIdentificationField;
            }
            set {
                this.partyIdentificationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("AdministrativeCentre", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
        public AdministrativeCentreType[] AdministrativeCentres {
            get {
                return this.administrativeCentresField;
            }
            set {
                this.administrativeCentresField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("LegalEntity", typeof(LegalEntityType), Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlElementAttribute("Individual", typeof(IndividualType), Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public object Item {
            get {
                return this.itemField;
            }
            set {
                this.itemField = value;
            }
        }
        
        internal static BusinessType ParseToBusinessType(IInterlocutor interlocutor) {
            BusinessType businessType = new BusinessType();
            try {
                if (interlocutor is InterlocutorFisico) {
                    businessType.Item = IndividualType.ParseToIndividualType((PersonaFisica)interlocutor);
                } else if (interlocutor is InterlocutorJuridico) {
                    businessType.Item = LegalEntityType.ParseToLegalEntityType((PersonaJuridica)interlocutor);
                }

                businessType.TaxIdentification = TaxIdentificationType.ParseToTaxIdentificationType((IEntidad)interlocutor);
                businessType.PartyIdentification = interlocutor.IdentificacionEntidad;
                if (interlocutor.Centros.Count > 0) {
                    businessType.AdministrativeCentres = new AdministrativeCentreType[interlocutor.Centros.Count];
                    for (int i = 0; i < businessType.AdministrativeCentres.Length; i++) {
                        businessType.AdministrativeCentres[i] = AdministrativeCentreType.ParseToAdministrativeCentreType((Centro)interlocutor.Centros[i]);
                    }
                }
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return businessType;
        }
        
        internal IInterlocutor ParseToInterlocutor() {
            IInterlocutor interlocutor = null;
            try {
                if (this.Item is IndividualType) {
                    interlocutor = ((IndividualType)(this.Item)).ParseToPersonaFisica();
                } else if (this.Item is LegalEntityType) {
                    interlocutor = (InterlocutorJuridico)((LegalEntityType)(this.Item)).ParseToPersonaJuridica();
                }
                IEntidad e = (IEntidad)interlocutor;
                this.TaxIdentification.ParseToEntidad(ref e);
                e = null;
                interlocutor.IdentificacionEntidad = this.PartyIdentification;
                if (this.AdministrativeCentres != null) {
                    for (int i = 0; i < this.AdministrativeCentres.Length; i++) {
                        interlocutor.AddCentros(this.AdministrativeCentres[i].ParseToCentro());
                    }
                }
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return interlocutor;
        }
    }
}
