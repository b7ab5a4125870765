/*
 * File formats allowed for an invoice attachment, serialized under the Facturae 3.1 namespace.
 */
using System;
using System.Xml.Serialization;
using System.Runtime.InteropServices;

namespace GarreTo
{
	[ComVisible(true), Serializable(), XmlType(Namespace="http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
	public enum AttachmentFormatType
	{
		/// <summary>
		/// none, the zero default, is left out of XML serialization.
		/// </summary>
		[XmlIgnore]
		none,
		xml,
		doc,
		gif,
		rtf,
		pdf,
		xls,
		jpg,
		bmp,
		tiff,
		html
	}
}
