using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;

namespace GarreTo.XML
{
	[Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2009/v3.2/Facturae", IncludeInSchema=false)]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum ItemChoiceType
	{
		[XmlEnum(":AccountNumber")]
		AccountNumber,
		[XmlEnum(":IBAN")]
		IBAN
	}
}
