using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;
using System.Runtime.InteropServices;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum PersonTypeCodeType
	{
		[XmlEnum("F")]
		Fisica,
		[XmlIgnore] F = Fisica, [XmlIgnore] Física = Fisica, [XmlIgnore] Physical = Fisica,
		[XmlEnum("J")]
		Juridica
	}
}
