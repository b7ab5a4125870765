using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;
using System.Runtime.InteropServices;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum PaymentMeansType
	{
		[XmlEnum("01")]
		Al_contado,
		[XmlIgnore] Efectivo = Al_contado,
		[XmlEnum("02")]
		Recibo_Domiciliado,
		[XmlEnum("03")]
		Recibo,
		[XmlEnum("04")]
		Transferencia,
		[XmlEnum("05")]
		Letra_Aceptada,
		[XmlEnum("06")]
		Credito_Documentario,
		[XmlEnum("07")]
		Contrato_Adjudicacion,
		[XmlEnum("08")]
		Letra_de_cambio,
		[XmlEnum("09")]
		Pagare_a_la__Orden,
		[XmlIgnore] Pagare = Pagare_a_la__Orden,
		[XmlEnum("10")]
		Pagare_No_a_la_Orden,
		[XmlEnum("11")]
		Cheque,
		[XmlEnum("12")]
		Reposicion,
		[XmlEnum("13")]
		Especiales,
		[XmlEnum("14")]
		Compensacion,
		[XmlEnum("15")]
		Giro_postal,
		[XmlEnum("16")]
		Cheque_conformado,
		[XmlEnum("17")]
		Cheque_bancario,
		[XmlEnum("18")]
		Pago_contra_reembolso,
		[XmlEnum("19")]
		Pago_mediante_tarjeta
	}
}
