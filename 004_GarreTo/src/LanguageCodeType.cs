using System;
using System.Xml.Serialization;
using System.CodeDom.Compiler;
using System.Runtime.InteropServices;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum LanguageCodeType
	{
		[XmlEnum("ar")]
		Arabe,
		[XmlEnum("be")]
		Bielorruso,
		[XmlEnum("bg")]
		Bulgaro,
		[XmlEnum("ca")]
		Catalan,
		[XmlEnum("cs")]
		Checo,
		[XmlEnum("da")]
		Danes,
		[XmlEnum("de")]
		Aleman,
		[XmlEnum("el")]
		Griego_moderno,
		[XmlEnum("en")]
		Ingles,
		[XmlEnum("es")]
		Español,
		[XmlIgnore] Spanish = Español,
		[XmlEnum("et")]
		Estonio,
		[XmlEnum("eu")]
		Vascuence,
		[XmlEnum("fi")]
		Finlandes,
		[XmlEnum("fr")]
		Frances,
		[XmlEnum("ga")]
		Gaelico_de_Irlanda,
		[XmlEnum("gl")]
		Gallego,
		[XmlEnum("hr")]
		Croata,
		[XmlEnum("hu")]
		Hungaro,
		[XmlEnum("is")]
		Islandes,
		[XmlEnum("it")]
		Italiano,
		[XmlEnum("lv")]
		Leton,
		[XmlEnum("lt")]
		Lituano,
		[XmlEnum("mk")]
		Macedonio,
		[XmlEnum("mt")]
		Maltes,
		[XmlEnum("nl")]
		Neerlandes,
		[XmlEnum("no")]
		Noruego,
		[XmlEnum("pl")]
		Polaco,
		[XmlEnum("pt")]
		Portugues,
		[XmlEnum("ro")]
		Rumano,
		[XmlEnum("ru")]
		Ruso,
		[XmlEnum("sk")]
		Eslovaco,
		[XmlEnum("sl")]
		Esloveno,
		[XmlEnum("sq")]
		Albanes,
		[XmlEnum("sr")]
		Serbio,
		[XmlEnum("sv")]
		Sueco,
		[XmlEnum("tr")]
		Turco,
		[XmlEnum("uk")]
		Ucraniano
	}
}
