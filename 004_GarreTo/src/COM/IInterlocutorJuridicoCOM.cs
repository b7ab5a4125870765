using System;
using GarreTo.XML;
using System.Runtime.InteropServices;

namespace GarreTo.COM
{
	/// <summary>
	/// Interface for a legal entity acting as customer, payer or collector; the common fields match
	/// the natural-person interface.
	/// </summary>
	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IInterlocutorJuridicoCOM
	{

		// Campos comunes para ser Cliente, Pagador o Cobrador
		System.String IdentificacionFiscal{get;set;}
		ResidenceTypeCodeType TipoResidencia{get;set;}
		Direccion Direccion{get;set;}
		DatosContacto DatosContacto{get;set;}

		// Registro de persona jurídica
		System.String RazonSocial{get;set;}
		/// <summary>
		/// The following fields hold the company name, trade name and commercial register details.
		/// </summary>
		System.String NombreComercial{get;set;}
		System.String Libro{get;set;}
		System.String RegistroMercantil{get;set;}
		System.String Hoja{get;set;}
		System.String Folio{get;set;}
		System.String Seccion{get;set;}
		System.String Tomo{get;set;}
		System.String DatosAdicionalRegistroMercantil{get;set;}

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
