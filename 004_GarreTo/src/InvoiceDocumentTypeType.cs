namespace GarreTo {

    using System.Xml.Serialization;


    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
    [System.Runtime.InteropServices.ComVisible(true)]
    public enum InvoiceDocumentTypeType {
        
        [System.Xml.Serialization.XmlEnumAttribute("FC")]
        Completa,

        [System.Xml.Serialization.XmlIgnore] Factura = Completa,
        
        [System.Xml.Serialization.XmlEnumAttribute("FA")]
        Abreviada,
        
        [System.Xml.Serialization.XmlEnumAttribute("AF")]
        AutoFactura,
    }
}
