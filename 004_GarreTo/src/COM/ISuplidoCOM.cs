/*
 * COM interface for a suplido entry: series and number, client and supplier parts, an amount, and
 * read-only Factura and LineaFactura links.
 */
using System;
using System.Runtime.InteropServices;

namespace GarreTo.COM
{
	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface ISuplidoCOM
	{
		
		// Campos de solo lectura
		Factura Factura {get;}
		LineaFactura LineaFactura {get;}

		// Campos de lectura y escritura
		System.String NumeroSerie{get;set;}		
		System.String NumeroFactura{get;set;}
		SuplidoParte Cliente{get;set;}
		SuplidoParte Proveedor{get;set;}

		bool IsFechaFacturaNull();
		void SetFechaFacturaNull();

		/// <summary>
		/// Importe is a double, so IsImporteNull and SetImporteNull carry its null state.
		/// </summary>
		System.Double Importe{get;set;}
		bool IsImporteNull();
		void SetImporteNull();
	}
}
