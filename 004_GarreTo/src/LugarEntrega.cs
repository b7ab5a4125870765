/*
 * Holds the place of issue of the invoice: a postal code and a free description, both plain
 * strings with no checks.
 */
using System;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Lugar de expedición de la factura (PlaceOfIssue).
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class LugarEntrega
    {
        private string s_codpostal;
        private string s_descripcion;

        /// <summary>
        /// Keeping the postal code as text keeps any leading zeros.
        /// </summary>
        public string CodPostal
        {
            get { return s_codpostal; }
            set { s_codpostal = value; }
        }

        public string Descripcion
        {
            get { return s_descripcion; }
            set { s_descripcion = value; }
        }
    }
}
