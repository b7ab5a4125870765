#pragma warning disable 1591

namespace GarreTo.XML.Facturae32 {
    using System.Xml.Serialization;
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae", IsNullable = false)]
    public class Facturae : IValidateData {
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnore()]
        public const string Namespace = "http://www.facturae.es/Facturae/2009/v3.2/Facturae";

        [System.Xml.Serialization.XmlIgnore()]
        public const SchemaVersionType SchemaVersion = SchemaVersionType.Version32;

        private FileHeaderType fileHeaderField;
        
        private PartiesType partiesField;
        
        private InvoiceType[] invoicesField;
        
        private ExtensionsType extensionsField;


        public System.IO.MemoryStream GetStream() {
            XmlSerializer serializer = new XmlSerializer(typeof(Facturae));
            System.IO.MemoryStream memoryStream = new System.IO.MemoryStream();
            XmlSerializerNamespaces ns = new XmlSerializerNamespaces();
            ns.Add(Properties.Resources.FACTURAE_NAMESPACE_NAME, Namespace);
            serializer.Serialize(memoryStream, this, ns);
            memoryStream.Seek(0, System.IO.SeekOrigin.Begin);
            serializer = null;
            return memoryStream;
        }

        private void ValidateWithSchema() {
            System.Xml.XmlReaderSettings settings = new System.Xml.XmlReaderSettings();
            settings.Schemas.Add(Namespace, System.Xml.XmlReader.Create(new System.IO.StringReader(Properties.Resources.Facturaev3_2), settings));
            settings.ValidationType = System.Xml.ValidationType.Schema;
            settings.ValidationEventHandler += new System.Xml.Schema.ValidationEventHandler(ValidacionEsquemaEventHandler);
            System.IO.MemoryStream memoryStream = GetStream();
            using (System.Xml.XmlReader reader = System.Xml.XmlReader.Create(memoryStream, settings)) {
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
            double totalFacturas = 0;
            double totalAEjecutar = 0;
            double totalAPagar = 0;
            Util.Logger(ExceptionType.Info, "Validacion de Schema facturaev3.1");
            ValidateWithSchema();
            Util.Logger(ExceptionType.Info, "Validacion de Schema facturaev3.1 Correcta!");
            if (FileHeader != null) {
                Util.Logger(ExceptionType.Info, "Inicio validación fileheader");
                if (FileHeader.Batch == null) {
                    Util.LanzaExcepcion("Debe informar el nodo Batch, ref- 1.5");
                }
                if (FileHeader.Modality == ModalityType.I) {
                    if (invoicesField.Length != 1) {
                        Util.LanzaExcepcion("La modalidad es I pero el número de total de facturas no es 1, ref- 1.5.2.");
                    }
                } else {
                    if (invoicesField.Length <= 1) {
                        Util.LanzaExcepcion("La modalidad es L pero el número de total de facturas no es mayor que 1, ref- 1.5.2.");
                    }
                    if (FileHeader.Batch.InvoicesCount != invoicesField.Length) {
                        Util.LanzaExcepcion("El contador de facturas no coincide con el número de facturas del lote, debería ser : " + invoicesField.Length + ", ref - 1.5.2.");
                    }
                }

                if (FileHeader.InvoiceIssuerType == InvoiceIssuerTypeType.Tercero) {
                    if (FileHeader.ThirdParty == null) {
                        Util.LanzaExcepcion("El tipo de emisor es Tercero pero no existen los datos del tercero,ref- 1.4.");
                    } else if (FileHeader.ThirdParty.TaxIdentification == null) {
                        Util.LanzaExcepcion("Debe informar el nodo FileHeader.ThirdParty.TaxIdentification,ref- 1.4.1");
                    } else if (FileHeader.ThirdParty.TaxIdentification.PersonTypeCode == PersonTypeCodeType.F) {
                        if (FileHeader.ThirdParty.Item == null || !(FileHeader.ThirdParty.Item is IndividualType)) {
                            Util.LanzaExcepcion("Si TipoPersona de Tercero es F debe venir el nodo PersonaFisica,ref- 1.4.2.2");
                        } else {
                            ((IndividualType)FileHeader.ThirdParty.Item).Validate();
                        }
                    } else {
                        if (FileHeader.ThirdParty.Item == null || !(FileHeader.ThirdParty.Item is LegalEntityType)) {
                            Util.LanzaExcepcion("Si TipoPersona de Tercero es J debe venir el nodo PersonaJuridica,ref- 1.4.2.1");
                        } else {
                            ((LegalEntityType)FileHeader.ThirdParty.Item).Validate();
                        }
                    }
                }
                if (FileHeader.Batch == null) {
                    Util.LanzaExcepcion("Debe informar el nodo Lote, ref- 1.5.");
                } else {
                    FileHeader.Batch.Validate();
                }
                if (FileHeader.FactoringAssignmentData != null) {
                    if (FileHeader.FactoringAssignmentData.Assignee == null) {
                        Util.LanzaExcepcion("Debe especificar los datos del cesionario, ref- 1.6.1");
                    } else if (FileHeader.FactoringAssignmentData.Assignee.TaxIdentification == null) {
                        Util.LanzaExcepcion("Debe especificar los datos de identificación fiscal del cesionario, ref- 1.6.1.1.");
                    } else if (FileHeader.FactoringAssignmentData.Assignee.TaxIdentification.PersonTypeCode == PersonTypeCodeType.F) {
                        if (FileHeader.FactoringAssignmentData.Assignee.Item == null || !(FileHeader.FactoringAssignmentData.Assignee.Item is IndividualType)) {
                            Util.LanzaExcepcion("Si TipoPersona de DatosCesionFactoring es F debe venir el nodo Individual, ref- 1.6.1.2.2.");
                        } else if (((IndividualType)FileHeader.FactoringAssignmentData.Assignee.Item).Item != null) {
                            ((IValidateData)((IndividualType)FileHeader.FactoringAssignmentData.Assignee.Item).Item).Validate();
                        }
                    } else {
                        if (FileHeader.FactoringAssignmentData.Assignee.Item == null || !(FileHeader.FactoringAssignmentData.Assignee.Item is LegalEntityType)) {
                            Util.LanzaExcepcion("Si TipoPersona de DatosCesionFactoring es J debe venir el nodo LegalEntity, ref- 1.6.1.2.1.");
                        } else if (((LegalEntityType)FileHeader.FactoringAssignmentData.Assignee.Item).Item != null) {
                            ((IValidateData)((LegalEntityType)FileHeader.FactoringAssignmentData.Assignee.Item).Item).Validate();
                        }
                    }
                }
            } else {
                Util.LanzaExcepcion("Debe informar el nodo FileHeader, ref- 1.");
            }
            Util.Logger(ExceptionType.Info, "FileHeader validado correctamente");
            if (Parties != null) {
                Util.Logger(ExceptionType.Info, "Inicio validación Parties");
                Parties.Validate();
            } else {
                Util.LanzaExcepcion("Debe informar el nodo Parties, ref- 2.");
            }
            Util.Logger(ExceptionType.Info, "Parties validado correctamente");
            if (Invoices != null) {
                Util.Logger(ExceptionType.Info, "Inicio validación Invoices");
                if (Invoices.Length == 0) {
                    Util.LanzaExcepcion("No hay ninguna factura informada, ref- 3.");
                } else {
                    for (int i = 0; i < invoicesField.Length; i++) {
                        invoicesField[i].Batch = FileHeader.Batch;
                        invoicesField[i].Validate();
                        totalFacturas += (double)invoicesField[i].InvoiceTotals.InvoiceTotal;
                        totalAEjecutar += (double)invoicesField[i].InvoiceTotals.TotalExecutableAmount;
                        totalAPagar += (double)invoicesField[i].InvoiceTotals.TotalOutstandingAmount;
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
                Util.LanzaExcepcion("El importe total de TotalAEjecutar del lote no coincide con la suma de los importes de cada factura, deberia ser : " + Util.ParseTwoDecimals(totalAEjecutar));
            }
            if (!this.FileHeader.Batch.TotalOutstandingAmount.TotalAmount.EsIgual(totalAPagar)) {
                Util.LanzaExcepcion("El importe total de TotalAPagar del lote no coincide con la suma de los importes de cada factura, deberia ser : " + Util.ParseTwoDecimals(totalAPagar));
            }
            Util.Logger(ExceptionType.Info, "Datos validados correctamente");
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public FileHeaderType FileHeader {
            get {
                return this.fileHeaderField;
            }
            set {
                this.fileHeaderField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PartiesType Parties {
            get {
                return this.partiesField;
            }
            set {
                this.partiesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlArrayItemAttribute("Invoice", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable=false)]
        [System.Xml.Serialization.XmlArrayAttribute(Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InvoiceType[] Invoices {
            get {
                return this.invoicesField;
            }
            set {
                this.invoicesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public ExtensionsType Extensions {
            get {
                return this.extensionsField;
            }
            set {
                this.extensionsField = value;
            }
        }

        internal static Facturae ParseToFacturae(GarreTo.Facturae facturae) {
            Facturae fac = new Facturae();
            fac.ToFacturae(facturae);
            return fac;
        }

        protected virtual void ToFacturae(GarreTo.Facturae facturae) {
            try {
                #region Parties
                Parties = PartiesType.ParseToPartiesType(facturae);
                #endregion
                #region Invoices
                Invoices = new InvoiceType[facturae.Facturas.Count];
                for (int i = 0; i < facturae.Facturas.Count; i++) {
                    Invoices[i] = InvoiceType.ParseToInvoiceType((Factura)facturae.Facturas[i]);
                }
                #endregion
                FileHeader = FileHeaderType.ParseToFileHeaderType(facturae);
                if (facturae.Extension != null) {
                    Extensions = new ExtensionsType();
                    Extensions.Any = facturae.Extension;
                }
            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
        }

        internal virtual GarreTo.Facturae ParseToFacturae() {
            GarreTo.Facturae facturae = new GarreTo.Facturae();
            try {
                FileHeader.ParseToFacturae(ref facturae);
                Parties.ParseToFacturae(ref facturae);
                if (Invoices != null) {
                    for (int i = 0; i < Invoices.Length; i++) {
                        facturae.AddFactura(Invoices[i].ParseToFactura());
                    }
                }

                if (Extensions != null) {
                    facturae.Extension = Extensions.Any;
                }
            } catch (System.Exception ex) {
                Util.LanzaExcepcion(ex.Message);
            }
            return facturae;
        }
    }
}

#pragma warning restore 1591
