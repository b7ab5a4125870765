/*
 * COM interface for a withheld tax: a required TipoTasa and Porcentaje, with read-only Factura and
 * LineaFactura links.
 */
using System;
using System.Runtime.InteropServices;

namespace GarreTo.COM
{
	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IImpuestoRetenidoCOM
	{
		// Campos de solo lectura
		Factura Factura{get;}
		LineaFactura LineaFactura {get;}

		// Campos obligatorios
		TaxTypeCodeType TipoTasa{get;set;}
		System.Double Porcentaje{get;set;}

	}
}
