namespace GarreTo {

    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
    [System.Runtime.InteropServices.ComVisible(true)]
    public enum InvoiceClassType
    {
        [System.Xml.Serialization.XmlEnumAttribute("OO")]
        Original,
        [System.Xml.Serialization.XmlEnumAttribute("OR")]
        Rectificativa,
        [System.Xml.Serialization.XmlEnumAttribute("OC")]
        Recapitulativa,
        [System.Xml.Serialization.XmlEnumAttribute("CO")]
        Copia_original,
        [System.Xml.Serialization.XmlIgnore] Duplicate = Copia_original,
        [System.Xml.Serialization.XmlEnumAttribute("CR")]
        Copia_rectificativa,
        [System.Xml.Serialization.XmlEnumAttribute("CC")]
        Copia_recapitulativa,
    }
}
