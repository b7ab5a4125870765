using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;
using System.Runtime.InteropServices;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum SchemaVersionType
	{
		Desconocido,
		[XmlEnum("3.0")]
		Version30,
		[XmlEnum("3.1")]
		Version31,
		[XmlEnum("3.2")]
		Version32,
		[XmlIgnore] V_3_2 = Version32
	}
}
