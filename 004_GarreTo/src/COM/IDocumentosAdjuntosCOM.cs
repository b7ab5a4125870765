/*
 * COM interface for an attached document: set compression, format and description as plain
 * properties, then supply its content through LoadFile with a path or LoadStream with an open
 * stream.
 */
using System;
using System.IO;
using System.Runtime.InteropServices;

namespace GarreTo.COM
{
	[ComVisible(true), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IDocumentosAdjuntosCOM
	{
		// Campos de solo lectura
		Factura Factura{get;}
		LineaFactura LineaFactura{get;}

		// File son campos obligatorios
		AttachmentCompressionAlgorithmType TipoCompresion{get;set;}
		AttachmentFormatType FormatoDocumento{get;set;}
		string Descripcion{get;set;}

		void LoadFile(System.String path);
		void LoadStream(Stream inputStream);
	}
}
