using System;
using System.IO;
using System.Xml;
using System.Xml.Serialization;


namespace GarreTo.XML.Facturae31
{
    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlRootAttribute("Facturae", Namespace = "http://www.facturae.es/Facturae/2007/v3.1/Facturae", IsNullable = false)]
    public class Facturae : IValidateData
    {
        [System.Xml.Serialization.XmlIgnore]
        public const string Namespace = "http://www.facturae.es/Facturae/2007/v3.1/Facturae";

        [System.Xml.Serialization.XmlIgnore]
        public const SchemaVersionType SchemaVersion = SchemaVersionType.Version31;

        private FileHeaderType fileHeaderField;

        private PartiesType partiesField;

        private InvoiceType[] invoicesField;

        private ExtensionsType extensionsField;

        public MemoryStream GetStream()
        {
            XmlSerializer xmlSerializer = new XmlSerializer(typeof(Facturae));

            MemoryStream memoryStream = new MemoryStream();
            XmlSerializerNamespaces xmlSerializerNamespaces = new XmlSerializerNamespaces();
            xmlSerializerNamespaces.Add(GarreTo.Properties.Resources.FACTURAE_NAMESPACE_NAME, Namespace);
            xmlSerializer.Serialize(memoryStream, this, xmlSerializerNamespaces);
            memoryStream.Seek(0, SeekOrigin.Begin);

            xmlSerializer = null;

            return memoryStream;
        }

        private void ValidateWithSchema()
        {

            XmlReaderSettings xmlReaderSettings = new XmlReaderSettings();

            xmlReaderSettings.Schemas.Add(Namespace, XmlReader.Create(new StringReader(Properties.Resources.Facturaev3_1), xmlReaderSettings));

            xmlReaderSettings.ValidationType = ValidationType.Schema;
            xmlReaderSettings.ValidationEventHandler += ValidacionEsquemaEventHandler;

            MemoryStream stream = GetStream();

            //parse the file and validate each of its nodes.
            using(XmlReader reader = XmlReader.Create(stream, xmlReaderSettings))
            {
                while(reader.Read()){}
                reader.Close();
            }
        }

        private static void ValidacionEsquemaEventHandler(object sender, System.Xml.Schema.ValidationEventArgs e)
        {
            if((e.Severity == System.Xml.Schema.XmlSeverityType.Warning))
            {
                Util.LanzaExcepcion(e.Message);
            }
            else if(e.Severity == System.Xml.Schema.XmlSeverityType.Error)
            {
                Util.LanzaExcepcion(e.Message);
            }
        }

        public void Validate()
        {


            double jsumainvoice = 0;
            double jsumaapagar = 0;
            double jsumaaejecutar = 0;

            Util.Logger(ExceptionType.Info, "Validacion de Schema facturaev3.1");
            ValidateWithSchema();
            Util.Logger(ExceptionType.Info, "Validacion de Schema facturaev3.1 Correcta!");


            if (this.FileHeader != null)
            {

                Util.Logger(ExceptionType.Info, "Inicio validación fileheader");

                if (this.FileHeader.Batch == null)
                {
                    Util.LanzaExcepcion("Debe informar el nodo Batch, ref- 1.5");
                }

                if (this.FileHeader.Modality == ModalityType.I)
                {
                    if (this.invoicesField.Length != 1)
                    {
                        Util.LanzaExcepcion("La modalidad es I pero el número de total de facturas no es 1, ref- 1.5.2.");
                    }
                }
                else
                {
                    if (this.invoicesField.Length <= 1)
                    {
                        Util.LanzaExcepcion("La modalidad es L pero el número de total de facturas no es mayor que 1, ref- 1.5.2.");
                    }

                    if (this.FileHeader.Batch.InvoicesCount != this.invoicesField.Length)
                    {
                        Util.LanzaExcepcion("El contador de facturas no coincide con el número de facturas del lote, debería ser : " + this.invoicesField.Length.ToString() + ", ref - 1.5.2.");
                    }
                }

                if (this.FileHeader.InvoiceIssuerType == InvoiceIssuerTypeType.Tercero)
                {

                    if (this.FileHeader.ThirdParty == null)
                    {
                        Util.LanzaExcepcion("El tipo de emisor es Tercero pero no existen los datos del tercero,ref- 1.4.");
                    }
                    else
                    {

                        if (this.FileHeader.ThirdParty.TaxIdentification == null)
                        {
                            Util.LanzaExcepcion("Debe informar el nodo FileHeader.ThirdParty.TaxIdentification,ref- 1.4.1");
                        }
                        else
                        {

                            if (this.FileHeader.ThirdParty.TaxIdentification.PersonTypeCode == PersonTypeCodeType.Physical)
                            {
                                if (this.FileHeader.ThirdParty.Item == null || !(this.FileHeader.ThirdParty.Item is IndividualType))
                                {
                                    Util.LanzaExcepcion("Si TipoPersona de Tercero es F debe venir el nodo PersonaFisica,ref- 1.4.2.2");
                                }
                                else
                                {
                                    ((IndividualType)this.FileHeader.ThirdParty.Item).Validate();
                                }
                            }
                            else
                            {
                                if (this.FileHeader.ThirdParty.Item == null || !(this.FileHeader.ThirdParty.Item is LegalEntityType))
                                {
                                    Util.LanzaExcepcion("Si TipoPersona de Tercero es J debe venir el nodo PersonaJuridica,ref- 1.4.2.1");
                                }
                                else
                                {
                                    ((LegalEntityType)this.FileHeader.ThirdParty.Item).Validate();
                                }
                            }//if.. else TaxIdentification.PersonTypeCode

                        }//if TaxIndentification


                    }//if.. else - ThirdParty

                }//if InvoiceIssuerType == Tercero

                if (this.FileHeader.Batch == null)
                {
                    Util.LanzaExcepcion("Debe informar el nodo Lote, ref- 1.5.");
                }
                else
                {
                    this.FileHeader.Batch.Validate();
                }

                if (this.FileHeader.FactoringAssignmentData != null)
                {
                    if (this.FileHeader.FactoringAssignmentData.Assignee == null)
                    {
                        Util.LanzaExcepcion("Debe especificar los datos del cesionario, ref- 1.6.1");
                    }
                    else
                    {

                        if (this.FileHeader.FactoringAssignmentData.Assignee.TaxIdentification == null)
                        {
                            Util.LanzaExcepcion("Debe especificar los datos de identificación fiscal del cesionario, ref- 1.6.1.1.");
                        }
                        else
                        {

                            if (this.FileHeader.FactoringAssignmentData.Assignee.TaxIdentification.PersonTypeCode == PersonTypeCodeType.Physical)
                            {

                                if (this.FileHeader.FactoringAssignmentData.Assignee.Item == null || !(this.FileHeader.FactoringAssignmentData.Assignee.Item is IndividualType))
                                {
                                    Util.LanzaExcepcion("Si TipoPersona de DatosCesionFactoring es F debe venir el nodo Individual, ref- 1.6.1.2.2.");
                                }
                                else if (((IndividualType)this.FileHeader.FactoringAssignmentData.Assignee.Item).Item != null)
                                {
                                    ((IValidateData)((IndividualType)this.FileHeader.FactoringAssignmentData.Assignee.Item).Item).Validate();
                                }

                            }
                            else
                            {

                                if (this.FileHeader.FactoringAssignmentData.Assignee.Item == null || !(this.FileHeader.FactoringAssignmentData.Assignee.Item is LegalEntityType))
                                {
                                    Util.LanzaExcepcion("Si TipoPersona de DatosCesionFactoring es J debe venir el nodo LegalEntity, ref- 1.6.1.2.1.");
                                }
                                else if (((LegalEntityType)this.FileHeader.FactoringAssignmentData.Assignee.Item).Item != null)
                                {
                                    ((IValidateData)((LegalEntityType)this.FileHeader.FactoringAssignmentData.Assignee.Item).Item).Validate();
                                }

                            }//if.. else PersonaFisica


                        }//if.. else TaxIdentification == null


                    }//if.. else

                }//if FactoringAssignmentData

            }
            else
            {
                Util.LanzaExcepcion("Debe informar el nodo FileHeader, ref- 1.");

            }

            Util.Logger(ExceptionType.Info, "FileHeader validado correctamente");


            //Parties
            if (this.Parties != null)
            {
                Util.Logger(ExceptionType.Info, "Inicio validación Parties");
                this.Parties.Validate();
            }
            else
            {
                Util.LanzaExcepcion("Debe informar el nodo Parties, ref- 2.");
            }

            Util.Logger(ExceptionType.Info, "Parties validado correctamente");


            //Invoice
            if (this.Invoices != null)
            {
                Util.Logger(ExceptionType.Info, "Inicio validación Invoices");
                if (this.Invoices.Length == 0)
                {
                    Util.LanzaExcepcion("No hay ninguna factura informada, ref- 3.");
                }
                else
                {
                    for (int jcontador = 0; jcontador < this.invoicesField.Length; jcontador++)
                    {
                        this.invoicesField[jcontador].Batch = this.FileHeader.Batch;
                        this.invoicesField[jcontador].Validate();
                        jsumaapagar = jsumaapagar + this.invoicesField[jcontador].InvoiceTotals.TotalOutstandingAmount;
                        jsumaaejecutar = jsumaaejecutar + this.invoicesField[jcontador].InvoiceTotals.TotalExecutableAmount;
                        jsumainvoice = jsumainvoice + this.invoicesField[jcontador].InvoiceTotals.InvoiceTotal;

                    }//for: Invoices
                }//if.. else
            }
            else
            {
                Util.LanzaExcepcion("Debe informar el nodo Invoices, ref- 3.");
            }

            Util.Logger(ExceptionType.Info, "Invoices validado correctamente");

            if (this.FileHeader.Batch.TotalInvoicesAmount.TotalAmount.EsIgual(jsumainvoice) == false)
            {
                Util.LanzaExcepcion("El importe total de TotalFacturas del lote no coincide con la suma de los importes de cada factura, deberia ser : " + Util.ParseTwoDecimals(jsumainvoice));
            }

            if (this.FileHeader.Batch.TotalExecutableAmount.TotalAmount.EsIgual(jsumaaejecutar) == false)
            {
                Util.LanzaExcepcion("El importe total de TotalAEjecutar del lote no coincide con la suma de los importes de cada factura, deberia ser : " + Util.ParseTwoDecimals(jsumaaejecutar));
            }

            if (this.FileHeader.Batch.TotalOutstandingAmount.TotalAmount.EsIgual(jsumaapagar) == false)
            {
                Util.LanzaExcepcion("El importe total de TotalAPagar del lote no coincide con la suma de los importes de cada factura, deberia ser : " + Util.ParseTwoDecimals(jsumaapagar));
            }


            Util.Logger(ExceptionType.Info, "Datos validados correctamente");

        }//Validate

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public FileHeaderType FileHeader
        {
            get
            {
                return this.fileHeaderField;
            }
            set
            {
                this.fileHeaderField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PartiesType Parties
        {
            get
            {
                return this.partiesField;
            }
            set
            {
                this.partiesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlArrayAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("Invoice", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable = false)]
        public InvoiceType[] Invoices
        {
            get
            {
                return this.invoicesField;
            }
            set
            {
                this.invoicesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public ExtensionsType Extensions
        {
            get
            {
                return this.extensionsField;
            }
            set
            {
                this.extensionsField = value;
            }
        }

        internal static Facturae ParseToFacturae(GarreTo.Facturae facturae)
        {
            Facturae fxml = new Facturae();

            fxml.ToFacturae(facturae);

            return fxml;
        }

        protected virtual void ToFacturae(GarreTo.Facturae facturae)
        {
            try
            {
                this.Parties = PartiesType.ParseToPartiesType(facturae);
                this.Invoices = new InvoiceType[facturae.Facturas.Count];
                for (int i = 0; i < facturae.Facturas.Count; i++)
                {
                    this.Invoices[i] = InvoiceType.ParseToInvoiceType(((Factura)facturae.Facturas[i]));
                }
                this.FileHeader = FileHeaderType.ParseToFileHeaderType(facturae);

                if (facturae.Extension != null)
                {
                    this.Extensions = new ExtensionsType();
                    this.Extensions.Any = facturae.Extension;
                }
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }
        }//ToFacturae

        internal virtual GarreTo.Facturae ParseToFacturae()
        {

            GarreTo.Facturae facturae = new GarreTo.Facturae();

            try
            {
                this.FileHeader.ParseToFacturae(ref facturae);
                this.Parties.ParseToFacturae(ref facturae);

                if (this.Invoices != null)
                {
                    for (int i = 0; i < this.Invoices.Length; i++)
                    {
                        facturae.AddFactura(this.Invoices[i].ParseToFactura());
                    }
                }

                if (this.Extensions != null)
                {
                    facturae.Extension = Extensions.Any;
                }
            }
            catch (Exception ex)
            {
                Util.LanzaExcepcion(ex.Message);
            }

            return facturae;

        }//ParseToFacturae
    }
}
