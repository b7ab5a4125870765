/*
 * COM interface for a charged tax: the required rate type and percentage, two optional amounts,
 * and read-only Factura and LineaFactura links.
 */
using System;
using System.Runtime.InteropServices;

namespace GarreTo.COM
{
	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IImpuestoRepercutidoCOM
	{
		// Campos de solo lectura
		Factura Factura{get;}
		LineaFactura LineaFactura {get;}

		// Campos obligatorios
		TaxTypeCodeType TipoTasa{get;set;}
		System.Double Porcentaje{get;set;} //TipoImponible

		// Campos que pueden estar NULL
		System.Double BaseImponibleEspecial{get;set;}
		System.Double RecargoEquivalencia{get;set;}
		/// <summary>
		/// Both optional amounts are doubles, which cannot hold null, so their null state is read
		/// and set through these paired methods.
		/// </summary>
		bool IsBaseImponibleEspecialNull();
		void SetBaseImponibleEspecialNull();
		bool IsRecargoEquivalenciaNull();
		void SetRecargoEquivalenciaNull();

	}
}
