using System;
using GarreTo.XML;
using System.Runtime.InteropServices;

namespace GarreTo.COM
{
	/// <summary>
	/// Interface for a natural person acting as customer, payer or collector; shares its common
	/// fields with the legal-entity interface.
	/// </summary>
	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IInterlocutorFisicoCOM
	{

		// Campos comunes para ser Cliente, Pagador o Cobrador
		System.String IdentificacionFiscal{get;set;}
		ResidenceTypeCodeType TipoResidencia{get;set;}
		Direccion Direccion{get;set;}
		DatosContacto DatosContacto{get;set;}

		// Registro de persona física
		System.String Nombre{get;set;}
		System.String ApellidoI{get;set;}
		System.String ApellidoII{get;set;}

		// Campo opcional tanto en persona física como jurídica.
		System.String IdentificacionEntidad{get;set;}

		// Campos de colección y sus métodos
		GarreTo.IGTCollection Centros{get;}
		/// <summary>
		/// Centres are added one at a time; the collection getter is read-only.
		/// </summary>
		void AddCentros(Centro centro);

	}
}
