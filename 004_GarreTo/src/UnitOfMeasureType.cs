using System;
using System.CodeDom.Compiler;
using System.Runtime.InteropServices;
using System.Xml.Serialization;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	[GeneratedCode("xsd", "2.0.50727.42")]
	public enum UnitOfMeasureType
	{

		Desconocido,
		
		[XmlEnum("01")]
		Unidades,
		[XmlEnum("02")]
		HorasHUR,
		[XmlEnum("03")]
		KilogramosKGM,
		[XmlEnum("04")]
		LitrosLTR,
		[XmlEnum("05")]
		Otros,
		[XmlEnum("06")]
		CajasBX,
		[XmlEnum("07")]
		BandejasDS,
		[XmlEnum("08")]
		BarrilesBA,
		[XmlEnum("09")]
		BidonesJY,
		[XmlEnum("10")]
		BolsasBG,
		[XmlEnum("11")]
		BombonasCO,
		[XmlEnum("12")]
		BotellasBO,
		[XmlEnum("13")]
		BotesCI,
		[XmlEnum("14")]
		Tetra_Briks,
		[XmlEnum("15")]
		CentilitrosCLT,
		[XmlEnum("16")]
		CentimetrosCMT,
		[XmlEnum("17")]
		CubosBI,
		[XmlEnum("18")]
		Docenas,
		[XmlEnum("19")]
		EstuchesCS,
		[XmlEnum("20")]
		GarrafasDJ,
		[XmlEnum("21")]
		GramosGRM,
		[XmlEnum("22")]
		KilometrosKMT,
		[XmlEnum("23")]
		LatasCA,
		[XmlEnum("24")]
		ManojosBH,
		[XmlEnum("25")]
		MetrosMTR,
		[XmlEnum("26")]
		MilimetrosMMT,
		[XmlEnum("27")]
		SeisPacks,
		[XmlEnum("28")]
		PaquetesPK,
		[XmlEnum("29")]
		Raciones,
		[XmlEnum("30")]
		RollosRO,
		[XmlEnum("31")]
		SobresEN,
		[XmlEnum("32")]
		TarrinasTB,
		[XmlEnum("33")]
		Metro_cubico,
		[XmlEnum("34")]
		Segundo,
		[XmlEnum("35")]
		Vatio,



	}
}
