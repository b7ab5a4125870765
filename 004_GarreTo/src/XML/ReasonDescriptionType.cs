using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;

namespace GarreTo.XML
{
	[Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum ReasonDescriptionType
	{
		[XmlEnum("Número de la factura")]
		Númerodelafactura,
		[XmlEnum("Serie de la factura")]
		Seriedelafactura,
		[XmlEnum("Fecha expedición")]
		Fechaexpedición,
		[XmlEnum("Nombre y apellidos/Razón Social-Emisor")]
		NombreyapellidosRazónSocialEmisor,
		[XmlEnum("Nombre y apellidos/Razón Social-Receptor")]
		NombreyapellidosRazónSocialReceptor,
		[XmlEnum("Identificación fiscal Emisor/obligado")]
		IdentificaciónfiscalEmisorobligado,
		[XmlEnum("Identificación fiscal Receptor")]
		IdentificaciónfiscalReceptor,
		[XmlEnum("Domicilio Emisor/Obligado")]
		DomicilioEmisorObligado,
		[XmlEnum("Domicilio Receptor")]
		DomicilioReceptor,
		[XmlEnum("Detalle Operación")]
		DetalleOperación,
		[XmlEnum("Porcentaje impositivo a aplicar")]
		Porcentajeimpositivoaaplicar,
		[XmlEnum("Cuota tributaria a aplicar")]
		Cuotatributariaaaplicar,
		[XmlEnum("Fecha/Periodo a aplicar")]
		FechaPeriodoaaplicar,
		[XmlEnum("Clase de factura")]
		Clasedefactura,
		[XmlEnum("Literales legales")]
		Literaleslegales,
		[XmlEnum("Base imponible")]
		Baseimponible,
		[XmlEnum("Cálculo de cuotas repercutidas")]
		Cálculodecuotasrepercutidas,
		[XmlEnum("Cálculo de cuotas retenidas")]
		Cálculodecuotasretenidas,
		[XmlEnum("Base imponible modificada por devolución de envases / embalajes")]
		Baseimponiblemodificadapordevolucióndeenvasesembalajes,
		[XmlEnum("Base imponible modificada por descuentos y bonificaciones")]
		Baseimponiblemodificadapordescuentosybonificaciones,
		[XmlEnum("Base imponible modificada por resolución firme, judicial o administrativa")]
		Baseimponiblemodificadaporresoluciónfirmejudicialoadministrativa,
		[XmlEnum("Base imponible modificada cuotas repercutidas no satisfechas. Auto de declaración de concurso")]
		BaseimponiblemodificadacuotasrepercutidasnosatisfechasAutodedeclaracióndeconcurso
	}
}
