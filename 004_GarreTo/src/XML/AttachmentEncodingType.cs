using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;

namespace GarreTo.XML
{
	[Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum AttachmentEncodingType
	{
		BASE64,
		BER,
		DER,
		NONE
	}
}
