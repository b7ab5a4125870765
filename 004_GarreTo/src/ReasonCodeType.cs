using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;
using System.Runtime.InteropServices;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum ReasonCodeType
	{
		[XmlEnum("01")]
		Numero_de_la_factura,
		[XmlEnum("02")]
		Serie_de_la_factura,
		[XmlEnum("03")]
		Fecha_expedicion,
		[XmlEnum("04")]
		Nombre_y_apellidos_o_Razon_social__Emisor,
		[XmlEnum("05")]
		Nombre_y_apellidos_o_Razon_social__Receptor,
		[XmlEnum("06")]
		Identificacion_fiscal_Emisor_o_Obligado,
		[XmlEnum("07")]
		Identificacion_fiscal_Receptor,
		[XmlEnum("08")]
		Domicilio_Emisor_o_Obligado,
		[XmlEnum("09")]
		Domicilio_Receptor,
		[XmlEnum("10")]
		Detalle_Operacion,
		[XmlEnum("11")]
		Porcentaje_impositivo_a_aplicar,
		[XmlEnum("12")]
		Cuota_tributaria_a_aplicar,
		[XmlEnum("13")]
		Fecha_o_Periodo_a_aplicar,
		[XmlEnum("14")]
		Clase_de_factura,
		[XmlEnum("15")]
		Literales_legales,
		[XmlEnum("16")]
		Base_imponible,
		[XmlEnum("80")]
		Calculo_de_cuotas_repercutidas,
		[XmlEnum("81")]
		Calculo_de_cuotas_retenidas,
		[XmlEnum("82")]
		Base_imponible_modificada_por_devolucion_de_envases_o_embalajes,
		[XmlEnum("83")]
		Base_imponible_modificada_por_descuentos_y_bonificaciones,
		[XmlEnum("84")]
		Base_imponible_modificada_por_resolucion_firme_judicial_o_administrativa,
		[XmlEnum("85")]
		Base_imponible_modificada_cuotas_repercutidas_no_satisfechas
	}
}
