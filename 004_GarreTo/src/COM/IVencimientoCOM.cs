using System;
using System.Runtime.InteropServices;

namespace GarreTo.COM
{
	/// <summary>
	/// Instalment contract; the amount is the base on which the instalment is due, for example 100.
	/// </summary>
	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IVencimientoCOM
	{
		// Campos de solo lectura
		Factura Factura{get;}
		LineaFactura LineaFactura{get;}

		// Campos de lectura y escritura
		System.DateTime FechaPago{get;set;}
		//Precio sobre el que se devenga el vencimiento
		//Ejemplo: 100
		System.Double Importe{get;set;}
		PaymentMeansType FormaPago{get;set;}
		/// <summary>
		/// The credit and debit accounts are carried as separate values.
		/// </summary>
		CuentaBancaria CuentaCredito{get;set;}
		CuentaBancaria CuentaDebito{get;set;}
	
		// Campos permitidos NULL
		System.String ReferenciaPago{get;set;}
		System.String InformacionAdicional{get;set;}
		System.String ReferenciaCliente{get;set;}
		System.String CodigoEstadistico{get;set;}

	}
}
