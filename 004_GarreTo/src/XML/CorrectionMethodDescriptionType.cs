using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;

namespace GarreTo.XML
{
	[Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum CorrectionMethodDescriptionType
	{
		[XmlEnum("Rectificación íntegra")]
		Rectificacióníntegra,
		[XmlEnum("Rectificación por diferencias")]
		Rectificaciónpordiferencias,
		[XmlEnum("Rectificación por descuento por volumen de operaciones durante un periodo")]
		Rectificaciónpordescuentoporvolumendeoperacionesduranteunperiodo,
		[XmlEnum("Autorizadas por la Agencia Tributaria")]
		AutorizadasporlaAgenciaTributaria
	}
}
