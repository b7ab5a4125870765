/*
 * COM interface with an IUnknown-only layout over a nullable description and percentage, plus
 * read-only Factura and LineaFactura links.
 */
using System;
using System.Runtime.InteropServices;

namespace GarreTo.COM
{

	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IApunteCOM
	{
		/// <summary>
		/// Porcentaje is a double, so its null state is set here.
		/// </summary>
		void SetPorcentajeNull();

		// Campos permitidos NULL
		System.String Razon_Descripcion{get;set;}
		System.Double Porcentaje{get;set;}

		// Campos de solo lectura
		LineaFactura LineaFactura{get;}
		Factura Factura{get;}

	}
}
