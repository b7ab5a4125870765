/*
 * Defines the Facturae 3.2 XmlSerializer classes for the file header, third parties, addresses,
 * contact and registry data, corrections, periods, exchange rates, invoice lines with their
 * discounts, charges and taxes, and additional data. Writing goes top-down: a static
 * ParseTo...Type builds a node from a GarreTo model object and calls the same kind of method on
 * its children. The instance methods go the other way and rebuild model objects from a
 * deserialized tree. Choice elements live in object Item properties whose runtime type picks the
 * XML element name. Optional value-type elements are paired with XmlIgnore ...Specified flags, and
 * InvoiceLineType.Validate needs its Invoice back-reference set before it runs.
 */
namespace GarreTo.XML.Facturae32 {
    using System;
    using System.Xml;
    using System.Xml.Schema;
    using System.Xml.Serialization;

    // Tipos del esquema Facturae que completan los de los ficheros de esta carpeta: cada uno pasa
    // del modelo de GarreTo al XML (ParseTo...Type) y del XML al modelo (ParseTo...), y comprueba
    // sus datos (Validate).

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class FileHeaderType : IValidateData {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public SchemaVersionType SchemaVersion { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public ModalityType Modality { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public InvoiceIssuerTypeType InvoiceIssuerType { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public ThirdPartyType ThirdParty { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public BatchType Batch { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public FactoringAssignmentDataType FactoringAssignmentData { get; set; }

        public void Validate() {
            // SchemaVersion is compared with the static Facturae.SchemaVersion, the same value
            // ParseToFileHeaderType writes. A header built by this class therefore passes, and
            // only a deserialized file carrying another version fails.
            if (SchemaVersion != Facturae.SchemaVersion) {
                Util.LanzaExcepcion("La versión del esquema no es la del documento, ref- 1.1.");
            }
        }

        internal static FileHeaderType ParseToFileHeaderType(GarreTo.Facturae facturae) {
            FileHeaderType header = new FileHeaderType();
            try {
                header.SchemaVersion = Facturae.SchemaVersion;
                // Modality is derived from the invoice count. Exactly one invoice gives I; any
                // other count, two or more and also zero, gives L. Example: a batch of 3 invoices
                // writes L.
                header.Modality = facturae.Facturas.Count == 1 ? ModalityType.I : ModalityType.L;
                header.InvoiceIssuerType = facturae.TipodeEmisor;
                // ThirdParty and FactoringAssignmentData are optional. When the model has no third
                // party or factoring, the property stays null and XmlSerializer leaves the element
                // out.
                if (facturae.TerceraParte != null) {
                    header.ThirdParty = ThirdPartyType.ParseToThirdPartyType(facturae.TerceraParte);
                }
                // Batch is always built, so the header carries the batch totals, currency and
                // invoice count even for a single invoice.
                header.Batch = BatchType.ParseToBatchType(facturae);
                if (facturae.Factoring != null) {
                    header.FactoringAssignmentData = FactoringAssignmentDataType.ParseToFactoringAssignmentDataType(facturae.Factoring);
                }
            } catch (Exception ex) {
                // Any exception thrown while building is handed to Util.LanzaExcepcion with just
                // its message; every try block in this file follows the same pattern.
                Util.LanzaExcepcion(ex.Message);
            }
            return header;
        }

        /// <summary>
        /// Reading back copies the issuer type, the optional third party and factoring, and lets
        /// BatchType write its own fields into the same Facturae. SchemaVersion and Modality have
        /// no counterpart in the model here.
        /// </summary>
        internal void ParseToFacturae(ref GarreTo.Facturae facturae) {
            try {
                facturae.TipodeEmisor = InvoiceIssuerType;
                if (ThirdParty != null) {
                    facturae.TerceraParte = ThirdParty.ParseToEntidad();
                }
                // Batch is null-checked because a deserialized file may lack the element.
                // BatchType.ParseToFacturae then sets the model's currency from
                // InvoiceCurrencyCode.
                if (Batch != null) {
                    Batch.ParseToFacturae(ref facturae);
                }
                if (FactoringAssignmentData != null) {
                    facturae.Factoring = FactoringAssignmentData.ParseToFactoring();
                }
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
        }
    }

    /// <summary>
    /// Tercero que emite la factura o cesionario del factoring: identificación fiscal y persona.
    /// </summary>
    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class ThirdPartyType : IValidateData {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public TaxIdentificationType TaxIdentification { get; set; }
        /// <summary>
        /// Item holds either a LegalEntityType or an IndividualType. XmlSerializer writes it as a
        /// LegalEntity or Individual element according to its runtime type, and on reading it
        /// creates the type that matches the element name.
        /// </summary>
        [XmlElement("LegalEntity", typeof(LegalEntityType), Form = XmlSchemaForm.Unqualified)]
        [XmlElement("Individual", typeof(IndividualType), Form = XmlSchemaForm.Unqualified)]
        public object Item { get; set; }

        /// <summary>
        /// Both parts are optional here, and each is validated only when present. Item is cast to
        /// IValidateData, which both candidate types implement.
        /// </summary>
        public void Validate() {
            if (TaxIdentification != null) {
                TaxIdentification.Validate();
            }
            if (Item != null) {
                ((IValidateData)Item).Validate();
            }
        }

        internal static ThirdPartyType ParseToThirdPartyType(IEntidad entidad) {
            ThirdPartyType party = new ThirdPartyType();
            party.TaxIdentification = TaxIdentificationType.ParseToTaxIdentificationType(entidad);
            // The entity's runtime type chooses the element: PersonaFisica becomes Individual and
            // PersonaJuridica becomes LegalEntity. An entity of neither type leaves Item null,
            // while TaxIdentification is still filled.
            if (entidad is PersonaFisica) {
                party.Item = IndividualType.ParseToIndividualType((PersonaFisica)entidad);
            } else if (entidad is PersonaJuridica) {
                party.Item = LegalEntityType.ParseToLegalEntityType((PersonaJuridica)entidad);
            }
            return party;
        }

        /// <summary>
        /// Rebuilding goes the other way: the Item type picks which person class is created.
        /// entidad stays null when Item is null or of another type.
        /// </summary>
        internal IEntidad ParseToEntidad() {
            IEntidad entidad = null;
            if (Item is IndividualType) {
                entidad = ((IndividualType)Item).ParseToPersonaFisica();
            } else if (Item is LegalEntityType) {
                entidad = ((LegalEntityType)Item).ParseToPersonaJuridica();
            }
            // Tax data is applied after the person object exists because
            // TaxIdentificationType.ParseToEntidad writes into it through ref. That call sets the
            // identifier and residence type, while the person type follows from which class was
            // created.
            if (entidad != null && TaxIdentification != null) {
                TaxIdentification.ParseToEntidad(ref entidad);
            }
            return entidad;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class FactoringAssignmentDataType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public ThirdPartyType Assignee { get; set; }
        [XmlArray(Form = XmlSchemaForm.Unqualified)]
        [XmlArrayItem("Installment", Form = XmlSchemaForm.Unqualified, IsNullable = false)]
        public InstallmentType[] PaymentDetails { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string FactoringAssignmentClauses { get; set; }

        /// <summary>
        /// Converts a Factoring model into the assignment node. The assignee is optional and reuses
        /// ThirdPartyType, so it gets the same person and tax mapping as the header's third party.
        /// </summary>
        internal static FactoringAssignmentDataType ParseToFactoringAssignmentDataType(Factoring factoring) {
            FactoringAssignmentDataType data = new FactoringAssignmentDataType();
            if (factoring.Cesionario != null) {
                data.Assignee = ThirdPartyType.ParseToThirdPartyType(factoring.Cesionario);
            }
            // PaymentDetails is created only when there are due dates, so an empty Vencimientos
            // list leaves the property null and no empty PaymentDetails wrapper is written. Each
            // entry is cast to Vencimiento, and installments keep list order: index 0 becomes the
            // first Installment.
            if (factoring.Vencimientos.Count > 0) {
                data.PaymentDetails = new InstallmentType[factoring.Vencimientos.Count];
                for (int i = 0; i < data.PaymentDetails.Length; i++) {
                    data.PaymentDetails[i] = InstallmentType.ParseToInstallmentType((Vencimiento)factoring.Vencimientos[i]);
                }
            }
            data.FactoringAssignmentClauses = factoring.TextoClausulaPago;
            return data;
        }

        /// <summary>
        /// The reverse adds each Installment through AddVencimiento in array order, so the model's
        /// due dates come back in document order.
        /// </summary>
        internal Factoring ParseToFactoring() {
            Factoring factoring = new Factoring();
            if (Assignee != null) {
                factoring.Cesionario = Assignee.ParseToEntidad();
            }
            if (PaymentDetails != null) {
                for (int i = 0; i < PaymentDetails.Length; i++) {
                    factoring.AddVencimiento(PaymentDetails[i].ParseToVencimiento());
                }
            }
            factoring.TextoClausulaPago = FactoringAssignmentClauses;
            return factoring;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class TaxIdentificationType : IValidateData {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public PersonTypeCodeType PersonTypeCode { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public ResidenceTypeCodeType ResidenceTypeCode { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string TaxIdentificationNumber { get; set; }

        /// <summary>
        /// Only the number is checked, and both null and the empty string fail. The person and
        /// residence codes are not validated here.
        /// </summary>
        public void Validate() {
            if (string.IsNullOrEmpty(TaxIdentificationNumber)) {
                Util.LanzaExcepcion("Debe informar la identificación fiscal (TaxIdentificationNumber)");
            }
        }

        /// <summary>
        /// The person and residence codes are derived from the entity by
        /// GarreTo.Facturae.getTipoPersona and getTipoResidencia rather than read from stored
        /// fields.
        /// </summary>
        internal static TaxIdentificationType ParseToTaxIdentificationType(IEntidad entidad) {
            TaxIdentificationType tax = new TaxIdentificationType();
            tax.PersonTypeCode = GarreTo.Facturae.getTipoPersona(entidad);
            tax.ResidenceTypeCode = GarreTo.Facturae.getTipoResidencia(entidad);
            tax.TaxIdentificationNumber = entidad.IdentificacionFiscal;
            return tax;
        }

        /// <summary>
        /// Takes the entity by ref and writes the identifier and residence type into it.
        /// PersonTypeCode has no target here, so the caller sets the person kind through the class
        /// it creates.
        /// </summary>
        internal void ParseToEntidad(ref IEntidad entidad) {
            entidad.IdentificacionFiscal = TaxIdentificationNumber;
            entidad.TipoResidencia = ResidenceTypeCode;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class RegistrationDataType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string Book { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string RegisterOfCompaniesLocation { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string Sheet { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string Folio { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string Section { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string Volume { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string AdditionalRegistrationData { get; set; }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class ContactDetailsType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string Telephone { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string TeleFax { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string WebAddress { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string ElectronicMail { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string ContactPersons { get; set; }

        /// <summary>
        /// Returns null for a null DatosContacto so the ContactDetails element is omitted.
        /// Otherwise each of the five fields is copied one to one, with nulls allowed.
        /// </summary>
        internal static ContactDetailsType ParseToContactDetailsType(DatosContacto datos) {
            if (datos == null) {
                return null;
            }
            ContactDetailsType contact = new ContactDetailsType();
            contact.Telephone = datos.Telefono;
            contact.TeleFax = datos.Fax;
            contact.WebAddress = datos.Web;
            contact.ElectronicMail = datos.Email;
            contact.ContactPersons = datos.PersonasContacto;
            return contact;
        }

        /// <summary>
        /// Always returns a new object; both callers in this file call it only when ContactDetails
        /// is present.
        /// </summary>
        internal DatosContacto ParseToDatosContacto() {
            DatosContacto datos = new DatosContacto();
            datos.Telefono = Telephone;
            datos.Fax = TeleFax;
            datos.Web = WebAddress;
            datos.Email = ElectronicMail;
            datos.PersonasContacto = ContactPersons;
            return datos;
        }
    }

    /// <summary>
    /// Dirección nacional o extranjera de una persona o centro.
    /// </summary>
    internal static class Direcciones {
        internal static object ParseToAddress(Direccion direccion) {
            // A null Direccion gives a null Item, so the owning type writes no address element.
            if (direccion == null) {
                return null;
            }
            // IsAddressType chooses the schema branch. True gives an AddressType with separate
            // postcode and town, written as AddressInSpain. False gives an OverseasAddressType,
            // whose PostCodeAndTown joins postcode, a space and town, so 1000 and Brussels become
            // 1000 Brussels.
            if (direccion.IsAddressType) {
                return AddressType.ParserToAddressType(direccion);
            }
            return OverseasAddressType.ParseToOverseasAddressType(direccion);
        }

        /// <summary>
        /// Dispatches on the deserialized Item's runtime type; null or any other object yields a
        /// null Direccion. Overseas addresses come back with the whole PostCodeAndTown text in
        /// Poblacion, because OverseasAddressType.ParserToDireccion does not split it.
        /// </summary>
        internal static Direccion ParseToDireccion(object address) {
            if (address is AddressType) {
                return ((AddressType)address).ParserToDireccion();
            }
            if (address is OverseasAddressType) {
                return ((OverseasAddressType)address).ParserToDireccion();
            }
            return null;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class LegalEntityType : IValidateData {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string CorporateName { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string TradeName { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public RegistrationDataType RegistrationData { get; set; }
        /// <summary>
        /// The address choice is held as object: AddressType is written as AddressInSpain and
        /// OverseasAddressType as OverseasAddress. The instance comes from
        /// Direcciones.ParseToAddress.
        /// </summary>
        [XmlElement("AddressInSpain", typeof(AddressType), Form = XmlSchemaForm.Unqualified)]
        [XmlElement("OverseasAddress", typeof(OverseasAddressType), Form = XmlSchemaForm.Unqualified)]
        public object Item { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public ContactDetailsType ContactDetails { get; set; }

        /// <summary>
        /// Requires a corporate name and an address, then delegates to the address's own Validate.
        /// AddressType demands the SPAIN country code, while OverseasAddressType's Validate has no
        /// checks.
        /// </summary>
        public void Validate() {
            if (string.IsNullOrEmpty(CorporateName)) {
                Util.LanzaExcepcion("Debe informar la razón social (CorporateName) de la persona jurídica");
            }
            if (Item == null) {
                Util.LanzaExcepcion("Debe informar la dirección de la persona jurídica " + CorporateName);
            }
            ((IValidateData)Item).Validate();
        }

        internal static LegalEntityType ParseToLegalEntityType(PersonaJuridica persona) {
            LegalEntityType legal = new LegalEntityType();
            legal.CorporateName = persona.RazonSocial;
            legal.TradeName = persona.NombreComercial;
            // RegistrationData is created when any one of the seven registry fields is non-empty,
            // so a company with none of them gets no RegistrationData element. Example: with only
            // Tomo set, the node has Volume filled and its other six values null.
            if (!string.IsNullOrEmpty(persona.RegistroMercantil) || !string.IsNullOrEmpty(persona.Libro)
                || !string.IsNullOrEmpty(persona.Hoja) || !string.IsNullOrEmpty(persona.Folio)
                || !string.IsNullOrEmpty(persona.Seccion) || !string.IsNullOrEmpty(persona.Tomo)
                || !string.IsNullOrEmpty(persona.DatosAdicionalRegistroMercantil)) {
                legal.RegistrationData = new RegistrationDataType();
                legal.RegistrationData.Book = persona.Libro;
                legal.RegistrationData.RegisterOfCompaniesLocation = persona.RegistroMercantil;
                legal.RegistrationData.Sheet = persona.Hoja;
                legal.RegistrationData.Folio = persona.Folio;
                legal.RegistrationData.Section = persona.Seccion;
                legal.RegistrationData.Volume = persona.Tomo;
                legal.RegistrationData.AdditionalRegistrationData = persona.DatosAdicionalRegistroMercantil;
            }
            legal.Item = Direcciones.ParseToAddress(persona.Direccion);
            legal.ContactDetails = ContactDetailsType.ParseToContactDetailsType(persona.DatosContacto);
            return legal;
        }

        internal PersonaJuridica ParseToPersonaJuridica() {
            // Builds an InterlocutorJuridico and returns it through the PersonaJuridica return
            // type. Registry fields are copied only when the RegistrationData node was present;
            // otherwise they keep the new object's defaults.
            InterlocutorJuridico persona = new InterlocutorJuridico();
            persona.RazonSocial = CorporateName;
            persona.NombreComercial = TradeName;
            if (RegistrationData != null) {
                persona.Libro = RegistrationData.Book;
                persona.RegistroMercantil = RegistrationData.RegisterOfCompaniesLocation;
                persona.Hoja = RegistrationData.Sheet;
                persona.Folio = RegistrationData.Folio;
                persona.Seccion = RegistrationData.Section;
                persona.Tomo = RegistrationData.Volume;
                persona.DatosAdicionalRegistroMercantil = RegistrationData.AdditionalRegistrationData;
            }
            // Direcciones.ParseToDireccion returns null when the XML had no address element, so
            // persona.Direccion can be null after reading.
            persona.Direccion = Direcciones.ParseToDireccion(Item);
            if (ContactDetails != null) {
                persona.DatosContacto = ContactDetails.ParseToDatosContacto();
            }
            return persona;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class IndividualType : IValidateData {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string Name { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string FirstSurname { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string SecondSurname { get; set; }
        [XmlElement("AddressInSpain", typeof(AddressType), Form = XmlSchemaForm.Unqualified)]
        [XmlElement("OverseasAddress", typeof(OverseasAddressType), Form = XmlSchemaForm.Unqualified)]
        public object Item { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public ContactDetailsType ContactDetails { get; set; }

        /// <summary>
        /// Name and first surname are both required, but the second surname is not. The address
        /// check then runs the chosen address type's Validate, which for AddressInSpain rejects any
        /// country other than SPAIN.
        /// </summary>
        public void Validate() {
            if (string.IsNullOrEmpty(Name) || string.IsNullOrEmpty(FirstSurname)) {
                Util.LanzaExcepcion("Debe informar el nombre y el primer apellido de la persona física");
            }
            if (Item == null) {
                Util.LanzaExcepcion("Debe informar la dirección de la persona física " + Name + " " + FirstSurname);
            }
            ((IValidateData)Item).Validate();
        }

        /// <summary>
        /// Mirrors ParseToLegalEntityType without registry data. It copies the names, builds the
        /// address through Direcciones.ParseToAddress, and sets contact details that become null
        /// when the model has none.
        /// </summary>
        internal static IndividualType ParseToIndividualType(PersonaFisica persona) {
            IndividualType individual = new IndividualType();
            individual.Name = persona.Nombre;
            individual.FirstSurname = persona.ApellidoI;
            individual.SecondSurname = persona.ApellidoII;
            individual.Item = Direcciones.ParseToAddress(persona.Direccion);
            individual.ContactDetails = ContactDetailsType.ParseToContactDetailsType(persona.DatosContacto);
            return individual;
        }

        /// <summary>
        /// Returns an InterlocutorFisico, which ThirdPartyType.ParseToEntidad stores as IEntidad;
        /// that caller applies the tax identification afterwards.
        /// </summary>
        internal InterlocutorFisico ParseToPersonaFisica() {
            InterlocutorFisico persona = new InterlocutorFisico();
            persona.Nombre = Name;
            persona.ApellidoI = FirstSurname;
            persona.ApellidoII = SecondSurname;
            persona.Direccion = Direcciones.ParseToDireccion(Item);
            if (ContactDetails != null) {
                persona.DatosContacto = ContactDetails.ParseToDatosContacto();
            }
            return persona;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class AdministrativeCentreType : IValidateData {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string CentreCode { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public RoleTypeCodeType RoleTypeCode { get; set; }
        /// <summary>
        /// By XmlSerializer's Specified convention, this flag decides whether RoleTypeCode is
        /// written. When it is false the element is left out, and on reading it stays false if the
        /// element is absent.
        /// </summary>
        [XmlIgnore]
        public bool RoleTypeCodeSpecified { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string Name { get; set; }
        [XmlElement("AddressInSpain", typeof(AddressType), Form = XmlSchemaForm.Unqualified)]
        [XmlElement("OverseasAddress", typeof(OverseasAddressType), Form = XmlSchemaForm.Unqualified)]
        public object Item { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string CentreDescription { get; set; }

        /// <summary>
        /// Only the address is validated, and only when present; code, name and role are not
        /// checked.
        /// </summary>
        public void Validate() {
            if (Item != null) {
                ((IValidateData)Item).Validate();
            }
        }

        internal static AdministrativeCentreType ParseToAdministrativeCentreType(Centro centro) {
            AdministrativeCentreType centre = new AdministrativeCentreType();
            centre.CentreCode = centro.CodigoCentro;
            centre.RoleTypeCode = centro.TipoRol;
            // Desconocido marks an unset role, so the flag is false for it and a centre with an
            // unknown role writes no RoleTypeCode element.
            centre.RoleTypeCodeSpecified = centro.TipoRol != RoleTypeCodeType.Desconocido;
            centre.Name = centro.Nombre;
            centre.Item = Direcciones.ParseToAddress(centro.Direccion);
            centre.CentreDescription = centro.Descripcion;
            return centre;
        }

        internal Centro ParseToCentro() {
            Centro centro = new Centro();
            centro.CodigoCentro = CentreCode;
            // When the file had no RoleTypeCode, the model keeps the TipoRol that new Centro()
            // gives it.
            if (RoleTypeCodeSpecified) {
                centro.TipoRol = RoleTypeCode;
            }
            centro.Nombre = Name;
            centro.Direccion = Direcciones.ParseToDireccion(Item);
            centro.Descripcion = CentreDescription;
            return centro;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class CorrectiveType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string InvoiceNumber { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string InvoiceSeriesCode { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public ReasonCodeType ReasonCode { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public ReasonDescriptionType ReasonDescription { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public PeriodDates TaxPeriod { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public CorrectionMethodType CorrectionMethod { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public CorrectionMethodDescriptionType CorrectionMethodDescription { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string AdditionalReasonDescription { get; set; }

        /// <summary>
        /// Copies the correction data field for field in both directions, with only the tax period
        /// optional. A missing PeriodoImpositivo leaves TaxPeriod null, so no TaxPeriod element is
        /// written.
        /// </summary>
        internal static CorrectiveType ParseToCorrectiveType(Rectificacion rectificacion) {
            CorrectiveType corrective = new CorrectiveType();
            corrective.InvoiceNumber = rectificacion.NumeroFactura;
            corrective.InvoiceSeriesCode = rectificacion.NumeroSerie;
            corrective.ReasonCode = rectificacion.CodigoRazon;
            corrective.ReasonDescription = rectificacion.DescripcionRazon;
            if (rectificacion.PeriodoImpositivo != null) {
                corrective.TaxPeriod = PeriodDates.ParseToPeriodDates(rectificacion.PeriodoImpositivo);
            }
            corrective.CorrectionMethod = rectificacion.MetodoCorreccion;
            corrective.CorrectionMethodDescription = rectificacion.DescripcionMetodoCorreccion;
            corrective.AdditionalReasonDescription = rectificacion.InformacionAdicional;
            return corrective;
        }

        internal Rectificacion ParseToRectificacion() {
            Rectificacion rectificacion = new Rectificacion();
            rectificacion.NumeroFactura = InvoiceNumber;
            rectificacion.NumeroSerie = InvoiceSeriesCode;
            rectificacion.CodigoRazon = ReasonCode;
            rectificacion.DescripcionRazon = ReasonDescription;
            if (TaxPeriod != null) {
                rectificacion.PeriodoImpositivo = TaxPeriod.ParseToPeriodo();
            }
            rectificacion.MetodoCorreccion = CorrectionMethod;
            rectificacion.DescripcionMetodoCorreccion = CorrectionMethodDescription;
            rectificacion.InformacionAdicional = AdditionalReasonDescription;
            return rectificacion;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class PlaceOfIssueType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string PostCode { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string PlaceOfIssueDescription { get; set; }

        internal static PlaceOfIssueType ParseToPlaceOfIssueType(LugarEntrega lugar) {
            PlaceOfIssueType place = new PlaceOfIssueType();
            place.PostCode = lugar.CodPostal;
            place.PlaceOfIssueDescription = lugar.Descripcion;
            return place;
        }

        internal LugarEntrega ParseToLugarEntrega() {
            LugarEntrega lugar = new LugarEntrega();
            lugar.CodPostal = PostCode;
            lugar.Descripcion = PlaceOfIssueDescription;
            return lugar;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class PeriodDates {
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime StartDate { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime EndDate { get; set; }

        /// <summary>
        /// Each bound is copied only when the model reports it set. An unset bound keeps DateTime's
        /// default value, which has no Specified flag and is therefore still serialized as the
        /// default date.
        /// </summary>
        internal static PeriodDates ParseToPeriodDates(Periodo periodo) {
            PeriodDates period = new PeriodDates();
            if (!periodo.IsDesdeNull()) {
                period.StartDate = periodo.Desde;
            }
            if (!periodo.IsHastaNull()) {
                period.EndDate = periodo.Hasta;
            }
            return period;
        }

        /// <summary>
        /// Util.IsXmlDateNull decides whether a deserialized date counts as absent. Such dates
        /// leave Desde or Hasta unset in the new Periodo instead of copying the default value.
        /// </summary>
        internal Periodo ParseToPeriodo() {
            Periodo periodo = new Periodo();
            if (!Util.IsXmlDateNull(StartDate)) {
                periodo.Desde = StartDate;
            }
            if (!Util.IsXmlDateNull(EndDate)) {
                periodo.Hasta = EndDate;
            }
            return periodo;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class ExchangeRateDetailsType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleSixDecimalType ExchangeRate { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime ExchangeRateDate { get; set; }

        /// <summary>
        /// Solo para facturas en otra moneda que el euro; con euros no hay cambio que escribir.
        /// </summary>
        internal static ExchangeRateDetailsType ParseToExchangeRateDetails(Factura factura) {
            if (factura.TipoMoneda == CurrencyCodeType.EUR) {
                return null;
            }
            ExchangeRateDetailsType exchange = new ExchangeRateDetailsType();
            // The rate is wrapped in a DoubleSixDecimalType. The date is optional and stays at the
            // DateTime default when FechaCambioMoneda is unset.
            exchange.ExchangeRate = new DoubleSixDecimalType(factura.ValorCambioMoneda.Value);
            if (!factura.IsFechaCambioMonedaNull()) {
                exchange.ExchangeRateDate = factura.FechaCambioMoneda;
            }
            return exchange;
        }

        /// <summary>
        /// Sets FechaCambioMoneda only when Util.IsXmlDateNull does not judge the date absent. The
        /// ExchangeRate value is not written to the Factura in this method.
        /// </summary>
        internal void ParseToFactura(ref Factura factura) {
            if (!Util.IsXmlDateNull(ExchangeRateDate)) {
                factura.FechaCambioMoneda = ExchangeRateDate;
            }
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class DeliveryNoteType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string DeliveryNoteNumber { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime DeliveryNoteDate { get; set; }
        /// <summary>
        /// Paired with DeliveryNoteDate by XmlSerializer's Specified convention, so the date
        /// element is written only when this is true.
        /// </summary>
        [XmlIgnore]
        public bool DeliveryNoteDateSpecified { get; set; }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class SpecialTaxableEventType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public SpecialTaxableEventCodeType SpecialTaxableEventCode { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string SpecialTaxableEventReason { get; set; }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class InvoiceLineType : IValidateData {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string IssuerContractReference { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime IssuerContractDate { get; set; }
        [XmlIgnore]
        public bool IssuerContractDateSpecified { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string IssuerTransactionReference { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime IssuerTransactionDate { get; set; }
        [XmlIgnore]
        public bool IssuerTransactionDateSpecified { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string ReceiverContractReference { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime ReceiverContractDate { get; set; }
        [XmlIgnore]
        public bool ReceiverContractDateSpecified { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string ReceiverTransactionReference { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime ReceiverTransactionDate { get; set; }
        [XmlIgnore]
        public bool ReceiverTransactionDateSpecified { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string FileReference { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime FileDate { get; set; }
        [XmlIgnore]
        public bool FileDateSpecified { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public double SequenceNumber { get; set; }
        /// <summary>
        /// SequenceNumber is a double whose presence is controlled by this flag, the same pattern
        /// used for each optional date of the line.
        /// </summary>
        [XmlIgnore]
        public bool SequenceNumberSpecified { get; set; }
        [XmlArray(Form = XmlSchemaForm.Unqualified)]
        [XmlArrayItem("DeliveryNote", Form = XmlSchemaForm.Unqualified, IsNullable = false)]
        public DeliveryNoteType[] DeliveryNotesReferences { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string ItemDescription { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public double Quantity { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public UnitOfMeasureType UnitOfMeasure { get; set; }
        [XmlIgnore]
        public bool UnitOfMeasureSpecified { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleSixDecimalType UnitPriceWithoutTax { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleSixDecimalType TotalCost { get; set; }
        [XmlArray(Form = XmlSchemaForm.Unqualified)]
        [XmlArrayItem("Discount", Form = XmlSchemaForm.Unqualified, IsNullable = false)]
        public DiscountType[] DiscountsAndRebates { get; set; }
        [XmlArray(Form = XmlSchemaForm.Unqualified)]
        [XmlArrayItem("Charge", Form = XmlSchemaForm.Unqualified, IsNullable = false)]
        public ChargeType[] Charges { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleSixDecimalType GrossAmount { get; set; }
        [XmlArray(Form = XmlSchemaForm.Unqualified)]
        [XmlArrayItem("Tax", Form = XmlSchemaForm.Unqualified, IsNullable = false)]
        public TaxType[] TaxesWithheld { get; set; }
        [XmlArray(Form = XmlSchemaForm.Unqualified)]
        [XmlArrayItem("Tax", Form = XmlSchemaForm.Unqualified, IsNullable = false)]
        public TaxOutputType[] TaxesOutputs { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public PeriodDates LineItemPeriod { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime TransactionDate { get; set; }
        [XmlIgnore]
        public bool TransactionDateSpecified { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string AdditionalLineItemInformation { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public SpecialTaxableEventType SpecialTaxableEvent { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string ArticleCode { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public ExtensionsType Extensions { get; set; }

        /// <summary>
        /// Back-reference to the owning invoice, ignored by XmlSerializer. Validate reads
        /// Invoice.InvoiceHeader.InvoiceNumber for its messages and hands Invoice to each tax, so
        /// it must be set before Validate is called.
        /// </summary>
        [XmlIgnore]
        internal InvoiceType Invoice { get; set; }

        /// <summary>
        /// Coste total = cantidad x precio unitario; importe bruto = coste total - descuentos +
        /// cargos, y cada descuento o cargo con porcentaje es ese porcentaje del coste total.
        /// </summary>
        public void Validate() {
            // Checks run in a fixed order: description, total cost, each discount and charge,
            // gross amount, then output and withheld taxes. Each failing check calls
            // Util.LanzaExcepcion with a message naming the line or invoice.
            if (string.IsNullOrEmpty(ItemDescription)) {
                Util.LanzaExcepcion("Debe informar la descripción (ItemDescription) de las líneas de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + ", ref- 3.1.6.1.13.");
            }
            // The wrappers convert to double for this arithmetic, and EsIgual compares the stored
            // value with the recomputed one. Example: Quantity 3 and UnitPriceWithoutTax 12.5 give
            // 37.5, so TotalCost must match 37.5, and the message shows the expected value through
            // Util.ParseTwoDecimals.
            double calculo = Quantity * UnitPriceWithoutTax;
            if (!TotalCost.EsIgual(calculo)) {
                Util.LanzaExcepcion("El coste total del detalle '" + ItemDescription + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es cantidad por precio unitario, debería ser : " + Util.ParseTwoDecimals(calculo));
            }
            // bruto starts from the stored TotalCost, not from calculo, so the gross check is made
            // against the figure the line carries.
            double bruto = TotalCost;
            if (DiscountsAndRebates != null) {
                for (int i = 0; i < DiscountsAndRebates.Length; i++) {
                    // A zero rate skips the percentage test, so a fixed-amount discount is only
                    // subtracted. Example: TotalCost 37.5 and DiscountRate 10 require
                    // DiscountAmount to match 3.75, which is then taken off bruto.
                    if ((double)DiscountsAndRebates[i].DiscountRate != 0 && !DiscountsAndRebates[i].DiscountAmount.EsIgual(TotalCost * DiscountsAndRebates[i].DiscountRate / 100d)) {
                        Util.LanzaExcepcion("El importe del descuento '" + DiscountsAndRebates[i].DiscountReason + "' del detalle '" + ItemDescription + "' no coincide con su porcentaje sobre el coste total");
                    }
                    bruto -= DiscountsAndRebates[i].DiscountAmount;
                }
            }
            if (Charges != null) {
                for (int i = 0; i < Charges.Length; i++) {
                    // Charges follow the same rule but add to bruto. Continuing the example, a 2
                    // percent charge must be 0.75, and bruto becomes 37.5 - 3.75 + 0.75 = 34.5.
                    if ((double)Charges[i].ChargeRate != 0 && !Charges[i].ChargeAmount.EsIgual(TotalCost * Charges[i].ChargeRate / 100d)) {
                        Util.LanzaExcepcion("El importe del cargo '" + Charges[i].ChargeReason + "' del detalle '" + ItemDescription + "' no coincide con su porcentaje sobre el coste total");
                    }
                    bruto += Charges[i].ChargeAmount;
                }
            }
            // GrossAmount must match that running result; in the example above, any GrossAmount
            // other than 34.5 by EsIgual fails.
            if (!GrossAmount.EsIgual(bruto)) {
                Util.LanzaExcepcion("El importe bruto del detalle '" + ItemDescription + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no es coste total - descuentos + cargos, debería ser : " + Util.ParseTwoDecimals(bruto));
            }
            // At least one output tax is required, and both a null array and an empty one fail.
            if (TaxesOutputs == null || TaxesOutputs.Length == 0) {
                Util.LanzaExcepcion("El detalle '" + ItemDescription + "' de la factura número " + Invoice.InvoiceHeader.InvoiceNumber + " no tiene impuestos repercutidos, ref- 3.1.6.1.21.");
            }
            // Each output tax receives the invoice and this line as context before its own
            // Validate is called. Withheld taxes are optional and get the same treatment below
            // when present.
            for (int i = 0; i < TaxesOutputs.Length; i++) {
                TaxesOutputs[i].Invoice = Invoice;
                TaxesOutputs[i].InvoiceLine = this;
                TaxesOutputs[i].Validate();
            }
            if (TaxesWithheld != null) {
                for (int i = 0; i < TaxesWithheld.Length; i++) {
                    TaxesWithheld[i].Invoice = Invoice;
                    TaxesWithheld[i].InvoiceLine = this;
                    TaxesWithheld[i].Validate();
                }
            }
        }

        /// <summary>
        /// Copies a LineaFactura into the XML line. Each optional date is copied only when the
        /// model reports it set, and its Specified flag is raised at the same time so XmlSerializer
        /// writes the element. Unset dates keep the flag false and are omitted.
        /// </summary>
        internal static InvoiceLineType ParseToInvoiceLineType(LineaFactura linea) {
            InvoiceLineType line = new InvoiceLineType();
            try {
                line.IssuerContractReference = linea.ReferenciaContratoEmisor;
                if (!linea.IsFechaContratoEmisorNull()) {
                    line.IssuerContractDate = linea.FechaContratoEmisor;
                    line.IssuerContractDateSpecified = true;
                }
                line.IssuerTransactionReference = linea.ReferenciaOperacionEmisor;
                if (!linea.IsFechaOperacionEmisorNull()) {
                    line.IssuerTransactionDate = linea.FechaOperacionEmisor;
                    line.IssuerTransactionDateSpecified = true;
                }
                line.ReceiverContractReference = linea.ReferenciaContratoRecepctor;
                if (!linea.IsFechaContratoReceptorNull()) {
                    line.ReceiverContractDate = linea.FechaContratoReceptor;
                    line.ReceiverContractDateSpecified = true;
                }
                line.ReceiverTransactionReference = linea.ReferenciaOperacionRecepctor;
                if (!linea.IsFechaOperacionReceptorNull()) {
                    line.ReceiverTransactionDate = linea.FechaOperacionReceptor;
                    line.ReceiverTransactionDateSpecified = true;
                }
                line.FileReference = linea.ReferenciaExpediente;
                if (!linea.IsFechaExpedienteNull()) {
                    line.FileDate = linea.FechaExpediente;
                    line.FileDateSpecified = true;
                }
                // The sequence number is written when IsNumeroPedidoNull reports false, and its
                // value is taken from NumeroSecuencia.
                if (!linea.IsNumeroPedidoNull()) {
                    line.SequenceNumber = linea.NumeroSecuencia;
                    line.SequenceNumberSpecified = true;
                }
                // Delivery notes, discounts, charges and both tax lists become arrays only when
                // their model list has entries, so empty lists produce no wrapper element. Entries
                // are cast to their model type and keep list order.
                if (linea.Albaranes.Count > 0) {
                    line.DeliveryNotesReferences = new DeliveryNoteType[linea.Albaranes.Count];
                    for (int i = 0; i < linea.Albaranes.Count; i++) {
                        Albaran albaran = (Albaran)linea.Albaranes[i];
                        line.DeliveryNotesReferences[i] = new DeliveryNoteType();
                        line.DeliveryNotesReferences[i].DeliveryNoteNumber = albaran.NumeroAlbaran;
                        if (!albaran.IsFechaAlbaranNull()) {
                            line.DeliveryNotesReferences[i].DeliveryNoteDate = albaran.FechaAlbaran;
                            line.DeliveryNotesReferences[i].DeliveryNoteDateSpecified = true;
                        }
                    }
                }
                line.ItemDescription = linea.DescripcionArticulo;
                // An unset quantity or unit price becomes 0 rather than being omitted, since
                // neither has a Specified flag. TotalCost and GrossAmount are taken from the
                // model's TotalCoste and TotalBruto.
                line.Quantity = linea.IsCantidadNull() ? 0 : linea.Cantidad;
                line.UnitOfMeasure = linea.UnidadMedida;
                // Desconocido marks an unset unit, so it leaves UnitOfMeasureSpecified false and
                // no UnitOfMeasure element is written.
                line.UnitOfMeasureSpecified = linea.UnidadMedida != UnitOfMeasureType.Desconocido;
                line.UnitPriceWithoutTax = new DoubleSixDecimalType(linea.IsPrecioUnitarioSinImpuestoNull() ? 0 : linea.PrecioUnitarioSinImpuesto);
                line.TotalCost = new DoubleSixDecimalType(linea.TotalCoste);
                if (linea.Descuentos.Count > 0) {
                    line.DiscountsAndRebates = new DiscountType[linea.Descuentos.Count];
                    for (int i = 0; i < linea.Descuentos.Count; i++) {
                        line.DiscountsAndRebates[i] = DiscountType.ParseToDiscountType((Descuento)linea.Descuentos[i]);
                    }
                }
                if (linea.Cargos.Count > 0) {
                    line.Charges = new ChargeType[linea.Cargos.Count];
                    for (int i = 0; i < linea.Cargos.Count; i++) {
                        line.Charges[i] = ChargeType.ParseToChargeType((Cargo)linea.Cargos[i]);
                    }
                }
                line.GrossAmount = new DoubleSixDecimalType(linea.TotalBruto);
                if (linea.ImpuestosRetenidos.Count > 0) {
                    line.TaxesWithheld = new TaxType[linea.ImpuestosRetenidos.Count];
                    for (int i = 0; i < linea.ImpuestosRetenidos.Count; i++) {
                        line.TaxesWithheld[i] = TaxType.ParseToTaxType((ImpuestoRetenido)linea.ImpuestosRetenidos[i]);
                    }
                }
                if (linea.ImpuestosRepercutidos.Count > 0) {
                    line.TaxesOutputs = new TaxOutputType[linea.ImpuestosRepercutidos.Count];
                    for (int i = 0; i < linea.ImpuestosRepercutidos.Count; i++) {
                        line.TaxesOutputs[i] = TaxOutputType.ParseToTaxOutputType((ImpuestoRepercutido)linea.ImpuestosRepercutidos[i]);
                    }
                }
                if (linea.Periodo != null) {
                    line.LineItemPeriod = PeriodDates.ParseToPeriodDates(linea.Periodo);
                }
                if (!linea.IsFechaTransaccionNull()) {
                    line.TransactionDate = linea.FechaTransaccion;
                    line.TransactionDateSpecified = true;
                }
                line.AdditionalLineItemInformation = linea.InformacionAdicional;
                // SpecialTaxableEventCodeType.None means no special event. Any other code creates
                // the node with its code and reason.
                if (linea.TipoTasaEspecial != SpecialTaxableEventCodeType.None) {
                    line.SpecialTaxableEvent = new SpecialTaxableEventType();
                    line.SpecialTaxableEvent.SpecialTaxableEventCode = linea.TipoTasaEspecial;
                    line.SpecialTaxableEvent.SpecialTaxableEventReason = linea.RazonTasaEspecial;
                }
                line.ArticleCode = linea.CodigoArticulo;
                // The model's Extension is placed in ExtensionsType.Any, so its elements are
                // written as they are inside Extensions.
                if (linea.Extension != null) {
                    line.Extensions = new ExtensionsType();
                    line.Extensions.Any = linea.Extension;
                }
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return line;
        }

        /// <summary>
        /// Rebuilds a LineaFactura. Each ...Specified flag gates its value, so absent XML elements
        /// leave the model field unset instead of storing a default date or number.
        /// </summary>
        internal LineaFactura ParseToLineaFactura() {
            LineaFactura linea = new LineaFactura();
            try {
                linea.ReferenciaContratoEmisor = IssuerContractReference;
                if (IssuerContractDateSpecified) linea.FechaContratoEmisor = IssuerContractDate;
                linea.ReferenciaOperacionEmisor = IssuerTransactionReference;
                if (IssuerTransactionDateSpecified) linea.FechaOperacionEmisor = IssuerTransactionDate;
                linea.ReferenciaContratoRecepctor = ReceiverContractReference;
                if (ReceiverContractDateSpecified) linea.FechaContratoReceptor = ReceiverContractDate;
                linea.ReferenciaOperacionRecepctor = ReceiverTransactionReference;
                if (ReceiverTransactionDateSpecified) linea.FechaOperacionReceptor = ReceiverTransactionDate;
                linea.ReferenciaExpediente = FileReference;
                if (FileDateSpecified) linea.FechaExpediente = FileDate;
                if (SequenceNumberSpecified) linea.NumeroSecuencia = SequenceNumber;
                if (DeliveryNotesReferences != null) {
                    for (int i = 0; i < DeliveryNotesReferences.Length; i++) {
                        Albaran albaran = new Albaran();
                        albaran.NumeroAlbaran = DeliveryNotesReferences[i].DeliveryNoteNumber;
                        if (DeliveryNotesReferences[i].DeliveryNoteDateSpecified) {
                            albaran.FechaAlbaran = DeliveryNotesReferences[i].DeliveryNoteDate;
                        }
                        linea.AddAlbaran(albaran);
                    }
                }
                linea.DescripcionArticulo = ItemDescription;
                linea.Cantidad = Quantity;
                if (UnitOfMeasureSpecified) linea.UnidadMedida = UnitOfMeasure;
                linea.PrecioUnitarioSinImpuesto = UnitPriceWithoutTax;
                if (DiscountsAndRebates != null) {
                    for (int i = 0; i < DiscountsAndRebates.Length; i++) {
                        linea.AddDescuento(DiscountsAndRebates[i].ParseToDescuento());
                    }
                }
                if (Charges != null) {
                    for (int i = 0; i < Charges.Length; i++) {
                        linea.AddCargo(Charges[i].ParseToCargo());
                    }
                }
                if (TaxesWithheld != null) {
                    for (int i = 0; i < TaxesWithheld.Length; i++) {
                        // Withheld taxes are created as ImpuestoRetenido but handled as Impuesto
                        // because TaxType.ParseToImpuesto fills an Impuesto by ref. The cast back
                        // holds because the object was created as ImpuestoRetenido.
                        Impuesto impuesto = new ImpuestoRetenido();
                        TaxesWithheld[i].ParseToImpuesto(ref impuesto);
                        linea.AddImpuestoRetenido((ImpuestoRetenido)impuesto);
                    }
                }
                if (TaxesOutputs != null) {
                    for (int i = 0; i < TaxesOutputs.Length; i++) {
                        // Output taxes use TaxOutputType's own method, which returns the
                        // ImpuestoRepercutido directly.
                        linea.AddImpuestoRepercutido(TaxesOutputs[i].ParseToImpuestoRepercutido());
                    }
                }
                if (LineItemPeriod != null) linea.Periodo = LineItemPeriod.ParseToPeriodo();
                if (TransactionDateSpecified) linea.FechaTransaccion = TransactionDate;
                linea.InformacionAdicional = AdditionalLineItemInformation;
                if (SpecialTaxableEvent != null) {
                    linea.TipoTasaEspecial = SpecialTaxableEvent.SpecialTaxableEventCode;
                    linea.RazonTasaEspecial = SpecialTaxableEvent.SpecialTaxableEventReason;
                }
                linea.CodigoArticulo = ArticleCode;
                if (Extensions != null) linea.Extension = Extensions.Any;
            } catch (Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return linea;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class DiscountType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string DiscountReason { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleFourDecimalType DiscountRate { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType DiscountAmount { get; set; }

        /// <summary>
        /// The rate is set only when the model has a percentage, leaving DiscountRate unset for
        /// fixed-amount discounts. A null Importe is written as 0.
        /// </summary>
        internal static DiscountType ParseToDiscountType(Descuento descuento) {
            DiscountType discount = new DiscountType();
            discount.DiscountReason = descuento.Razon_Descripcion;
            if (!descuento.IsPorcentajeNull()) {
                discount.DiscountRate = new DoubleFourDecimalType(descuento.Porcentaje);
            }
            discount.DiscountAmount = new DoubleTwoDecimalType(descuento.Importe ?? 0);
            return discount;
        }

        /// <summary>
        /// Carries the reason and the rate back to a new Descuento; the rate assignment relies on
        /// DiscountRate converting to the model's Porcentaje type.
        /// </summary>
        internal Descuento ParseToDescuento() {
            Descuento descuento = new Descuento();
            descuento.Razon_Descripcion = DiscountReason;
            descuento.Porcentaje = DiscountRate;
            return descuento;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class ChargeType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string ChargeReason { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleFourDecimalType ChargeRate { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType ChargeAmount { get; set; }

        /// <summary>
        /// Has the same shape as DiscountType: an optional rate, an amount that defaults to 0 when
        /// Importe is null, and a reason and rate carried back by ParseToCargo.
        /// </summary>
        internal static ChargeType ParseToChargeType(Cargo cargo) {
            ChargeType charge = new ChargeType();
            charge.ChargeReason = cargo.Razon_Descripcion;
            if (!cargo.IsPorcentajeNull()) {
                charge.ChargeRate = new DoubleFourDecimalType(cargo.Porcentaje);
            }
            charge.ChargeAmount = new DoubleTwoDecimalType(cargo.Importe ?? 0);
            return charge;
        }

        internal Cargo ParseToCargo() {
            Cargo cargo = new Cargo();
            cargo.Razon_Descripcion = ChargeReason;
            cargo.Porcentaje = ChargeRate;
            return cargo;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class SubsidyType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string SubsidyDescription { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleFourDecimalType SubsidyRate { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType SubsidyAmount { get; set; }

        /// <summary>
        /// Subsidies follow the discount and charge pattern, converting Subvencion both ways with
        /// an optional rate and a default amount of 0.
        /// </summary>
        internal static SubsidyType ParseToSubsidyType(Subvencion subvencion) {
            SubsidyType subsidy = new SubsidyType();
            subsidy.SubsidyDescription = subvencion.Razon_Descripcion;
            if (!subvencion.IsPorcentajeNull()) {
                subsidy.SubsidyRate = new DoubleFourDecimalType(subvencion.Porcentaje);
            }
            subsidy.SubsidyAmount = new DoubleTwoDecimalType(subvencion.Importe ?? 0);
            return subsidy;
        }

        internal Subvencion ParseToSubvencion() {
            Subvencion subvencion = new Subvencion();
            subvencion.Razon_Descripcion = SubsidyDescription;
            subvencion.Porcentaje = SubsidyRate;
            return subvencion;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class PaymentOnAccountType {
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime PaymentOnAccountDate { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType PaymentOnAccountAmount { get; set; }

        internal static PaymentOnAccountType ParseToPaymentOnAccountType(Anticipo anticipo) {
            PaymentOnAccountType payment = new PaymentOnAccountType();
            // The advance date is copied when set and otherwise left at the DateTime default, and
            // a null amount becomes 0. ParseToAnticipo treats a date that Util.IsXmlDateNull
            // judges absent as unset.
            if (!anticipo.IsFechaAnticipoNull()) {
                payment.PaymentOnAccountDate = anticipo.FechaAnticipo;
            }
            payment.PaymentOnAccountAmount = new DoubleTwoDecimalType(anticipo.IsImporteNull() ? 0 : anticipo.Importe);
            return payment;
        }

        internal Anticipo ParseToAnticipo() {
            Anticipo anticipo = new Anticipo();
            if (!Util.IsXmlDateNull(PaymentOnAccountDate)) {
                anticipo.FechaAnticipo = PaymentOnAccountDate;
            }
            anticipo.Importe = PaymentOnAccountAmount;
            return anticipo;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class AmountsWithheldType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string WithholdingReason { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleFourDecimalType WithholdingRate { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType WithholdingAmount { get; set; }

        internal static AmountsWithheldType ParseToAmountsWithheldType(Retenciones retencion) {
            AmountsWithheldType withheld = new AmountsWithheldType();
            withheld.WithholdingReason = retencion.Razon_Descripcion;
            // Unlike discounts, the withholding rate is always written, with 0 standing for a
            // missing percentage; the amount also defaults to 0.
            withheld.WithholdingRate = new DoubleFourDecimalType(retencion.IsPorcentajeNull() ? 0 : retencion.Porcentaje);
            withheld.WithholdingAmount = new DoubleTwoDecimalType(retencion.Importe ?? 0);
            return withheld;
        }

        internal Retenciones ParseToRetenciones() {
            Retenciones retencion = new Retenciones();
            retencion.Razon_Descripcion = WithholdingReason;
            retencion.Porcentaje = WithholdingRate;
            return retencion;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class ReimbursableExpensesType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public TaxIdentificationType ReimbursableExpensesSellerParty { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public TaxIdentificationType ReimbursableExpensesBuyerParty { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime IssueDate { get; set; }
        [XmlIgnore]
        public bool IssueDateSpecified { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string InvoiceNumber { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string InvoiceSeriesCode { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public DoubleTwoDecimalType ReimbursableExpensesAmount { get; set; }

        /// <summary>
        /// Maps a SuplidoParte straight to a TaxIdentificationType, copying its stored person and
        /// residence codes. A null party stays null, so the element is omitted, and
        /// ParseToSuplidoParte below does the reverse with the same null rule.
        /// </summary>
        private static TaxIdentificationType ParseToParte(SuplidoParte parte) {
            if (parte == null) {
                return null;
            }
            TaxIdentificationType tax = new TaxIdentificationType();
            tax.PersonTypeCode = parte.TipoPersona;
            tax.ResidenceTypeCode = parte.TipoResidencia;
            tax.TaxIdentificationNumber = parte.IdentificacionFiscal;
            return tax;
        }

        private static SuplidoParte ParseToSuplidoParte(TaxIdentificationType tax) {
            if (tax == null) {
                return null;
            }
            SuplidoParte parte = new SuplidoParte();
            parte.TipoPersona = tax.PersonTypeCode;
            parte.TipoResidencia = tax.ResidenceTypeCode;
            parte.IdentificacionFiscal = tax.TaxIdentificationNumber;
            return parte;
        }

        /// <summary>
        /// Seller and buyer come from Proveedor and Cliente. The issue date uses IssueDateSpecified
        /// so it is written only when set, and a null amount becomes 0.
        /// </summary>
        internal static ReimbursableExpensesType ParseToReimbursableExpensesType(Suplido suplido) {
            ReimbursableExpensesType expenses = new ReimbursableExpensesType();
            expenses.ReimbursableExpensesSellerParty = ParseToParte(suplido.Proveedor);
            expenses.ReimbursableExpensesBuyerParty = ParseToParte(suplido.Cliente);
            if (!suplido.IsFechaFacturaNull()) {
                expenses.IssueDate = suplido.FechaFactura;
                expenses.IssueDateSpecified = true;
            }
            expenses.InvoiceNumber = suplido.NumeroFactura;
            expenses.InvoiceSeriesCode = suplido.NumeroSerie;
            expenses.ReimbursableExpensesAmount = new DoubleTwoDecimalType(suplido.IsImporteNull() ? 0 : suplido.Importe);
            return expenses;
        }

        internal Suplido ParseToSuplido() {
            Suplido suplido = new Suplido();
            suplido.Proveedor = ParseToSuplidoParte(ReimbursableExpensesSellerParty);
            suplido.Cliente = ParseToSuplidoParte(ReimbursableExpensesBuyerParty);
            if (IssueDateSpecified) {
                suplido.FechaFactura = IssueDate;
            }
            suplido.NumeroFactura = InvoiceNumber;
            suplido.NumeroSerie = InvoiceSeriesCode;
            suplido.Importe = ReimbursableExpensesAmount;
            return suplido;
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class AttachmentType {
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public AttachmentCompressionAlgorithmType AttachmentCompressionAlgorithm { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public AttachmentFormatType AttachmentFormat { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public AttachmentEncodingType AttachmentEncoding { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string AttachmentDescription { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string AttachmentData { get; set; }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class AdditionalDataType {
        [XmlArray(Form = XmlSchemaForm.Unqualified)]
        [XmlArrayItem("Attachment", Form = XmlSchemaForm.Unqualified, IsNullable = false)]
        public AttachmentType[] RelatedDocuments { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public string InvoiceAdditionalInformation { get; set; }
        [XmlElement(Form = XmlSchemaForm.Unqualified)]
        public ExtensionsType Extensions { get; set; }

        /// <summary>
        /// Documentos adjuntos (en Base64), información adicional y extensiones de la factura; sin
        /// ninguno de ellos no se escribe el nodo.
        /// </summary>
        internal static AdditionalDataType ParseToAdditionalDataType(Factura factura) {
            // All three sources are checked before anything is built. The attachment list is read
            // through Count, so it is expected to exist even when empty, while the information
            // text and extension may be null.
            if (factura.DocumentosAdjuntos.Count == 0 && factura.InformacionAdicional == null && factura.Extension == null) {
                return null;
            }
            AdditionalDataType data = new AdditionalDataType();
            if (factura.DocumentosAdjuntos.Count > 0) {
                data.RelatedDocuments = new AttachmentType[factura.DocumentosAdjuntos.Count];
                for (int i = 0; i < data.RelatedDocuments.Length; i++) {
                    DocumentosAdjuntos documento = (DocumentosAdjuntos)factura.DocumentosAdjuntos[i];
                    AttachmentType attachment = new AttachmentType();
                    attachment.AttachmentCompressionAlgorithm = documento.TipoCompresion;
                    attachment.AttachmentFormat = documento.FormatoDocumento;
                    // The encoding is always BASE64 because AttachmentData is produced with
                    // Convert.ToBase64String from the document's bytes.
                    attachment.AttachmentEncoding = AttachmentEncodingType.BASE64;
                    attachment.AttachmentDescription = documento.Descripcion;
                    // Example: the three bytes 0x41 0x42 0x43 become the text QUJD.
                    attachment.AttachmentData = Convert.ToBase64String(documento.Data.ToArray());
                    data.RelatedDocuments[i] = attachment;
                }
            }
            data.InvoiceAdditionalInformation = factura.InformacionAdicional;
            if (factura.Extension != null) {
                data.Extensions = new ExtensionsType();
                data.Extensions.Any = factura.Extension;
            }
            return data;
        }

        internal void ParseToFactura(ref Factura factura) {
            if (RelatedDocuments != null) {
                for (int i = 0; i < RelatedDocuments.Length; i++) {
                    DocumentosAdjuntos documento = new DocumentosAdjuntos();
                    documento.TipoCompresion = RelatedDocuments[i].AttachmentCompressionAlgorithm;
                    documento.FormatoDocumento = RelatedDocuments[i].AttachmentFormat;
                    documento.Descripcion = RelatedDocuments[i].AttachmentDescription;
                    // Decodes AttachmentData with Convert.FromBase64String, which throws
                    // FormatException for text that is not valid Base64; this method has no try
                    // block, so that exception reaches the caller. The decoded bytes reach the
                    // DocumentosAdjuntos through a MemoryStream passed to LoadStream.
                    documento.LoadStream(new System.IO.MemoryStream(Convert.FromBase64String(RelatedDocuments[i].AttachmentData)));
                    factura.AddDocumentosAdjuntos(documento);
                }
            }
            // InformacionAdicional is always assigned, so a missing element sets it to null.
            // Extension is replaced only when the element was present.
            factura.InformacionAdicional = InvoiceAdditionalInformation;
            if (Extensions != null) {
                factura.Extension = Extensions.Any;
            }
        }
    }

    [XmlType(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    public class ExtensionsType {
        /// <summary>
        /// XmlAnyElement makes XmlSerializer put every child element of Extensions into this array
        /// on reading and write them back unchanged.
        /// </summary>
        [XmlAnyElement()]
        public XmlElement[] Any { get; set; }
    }
}
