using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;
using System.Runtime.InteropServices;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2009/v3.2/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum SpecialTaxableEventCodeType
	{

		[XmlEnum("")]
		None,
		
		[XmlEnum("01")]
		Sujeta_Exenta,
		[XmlEnum("02")]
		No_Sujeta
	}
}
