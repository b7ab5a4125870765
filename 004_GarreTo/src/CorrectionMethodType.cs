namespace GarreTo {

    using System.Xml.Serialization;


    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
    [System.Runtime.InteropServices.ComVisible(true)]
    public enum CorrectionMethodType {
        
        [System.Xml.Serialization.XmlEnumAttribute("01")]
        Rectificacion_integra,
        [System.Xml.Serialization.XmlIgnore] Rectificaciónporclaves = Rectificacion_integra,
        
        [System.Xml.Serialization.XmlEnumAttribute("02")]
        Rectificacion_por_diferencias,
        
        [System.Xml.Serialization.XmlEnumAttribute("03")]
        Rectificacion_por_descuento_por_volumen_de_operaciones_durante_un_periodo,
        
        [System.Xml.Serialization.XmlEnumAttribute("04")]
        Autorizadas_por_la_Agencia_Tributaria,
    }
}
