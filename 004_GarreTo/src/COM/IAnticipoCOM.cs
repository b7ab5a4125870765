using System;
using System.Runtime.InteropServices;

namespace GarreTo.COM
{
	/// <summary>
	/// Early-bound COM interface for an advance payment; clients reach it through IUnknown, so
	/// member order is the binary contract.
	/// </summary>
	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IAnticipoCOM
	{

		// Campos de solo lectura
		LineaFactura LineaFactura{get;}
		Factura Factura{get;}

		// Campos de lectura y escritura
		System.Double Importe{get;set;}
		System.DateTime FechaAnticipo{get;set;}
		void SetImporteNull();
		void SetFechaAnticipoNull();
		bool IsImporteNull();
		bool IsFechaAnticipoNull();
	}
}
