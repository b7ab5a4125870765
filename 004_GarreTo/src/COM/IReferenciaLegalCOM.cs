/*
 * COM interface holding one required legal reference string, with read-only Factura and
 * LineaFactura links.
 */
using System;
using System.Runtime.InteropServices;

namespace GarreTo.COM
{
	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IReferenciaLegalCOM
	{

		// Campos de solo lectura
		LineaFactura LineaFactura{get;}
		Factura Factura{get;}

		// Campos obligatorios
		System.String ReferenciaLegal{get;set;}
	}
}
