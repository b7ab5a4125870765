using System;
using System.CodeDom.Compiler;
using System.Runtime.InteropServices;
using System.Xml.Serialization;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum InvoiceIssuerTypeType
	{
		[XmlEnum("EM")]
		Emisor,
		[XmlEnum("RE")]
		Receptor,
		[XmlEnum("TE")]
		Tercero
	}
}
