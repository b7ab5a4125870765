using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;
using System.Runtime.InteropServices;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum TaxTypeCodeType
	{
		[XmlEnum("01")]
		IVA,
		[XmlEnum("02")]
		IPSI,
		[XmlEnum("03")]
		IGIC,
		[XmlEnum("04")]
		IRPF,


		//Conceptos impositivos

		[XmlEnum("05")]
		Otro,
		[XmlEnum("06")]
		ITPAJD,
		[XmlEnum("07")]
		IE,
		[XmlEnum("08")]
		Ra,
		[XmlEnum("09")]
		IGTECM,
		[XmlEnum("10")]
		IECDPCAC,
		[XmlEnum("11")]
		IIIMAB,
		[XmlEnum("12")]
		ICIO,
		[XmlEnum("13")]
		IMVDN,
		[XmlEnum("14")]
		IMSN,
		[XmlEnum("15")]
		IMGSN,
		[XmlEnum("16")]
		IMPN,
		[XmlEnum("17")]
		REIVA,
		[XmlEnum("18")]
		REIGIC,
		[XmlEnum("19")]
		REIPSI
	}
}
