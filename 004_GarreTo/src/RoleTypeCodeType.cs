using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;
using System.Runtime.InteropServices;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum RoleTypeCodeType
	{

		Desconocido,
		
		[XmlEnum("01")]
		Fiscal,
		[XmlEnum("02")]
		Receptor,
		[XmlEnum("03")]
		Pagador,
		[XmlEnum("04")]
		Comprador,
		[XmlEnum("05")]
		Cobrador,
		[XmlEnum("06")]
		Vendedor,
		[XmlEnum("07")]
		Receptor_pago,
		[XmlEnum("08")]
		Receptor_cobro,
		[XmlEnum("09")]
		Emisor
	}
}
