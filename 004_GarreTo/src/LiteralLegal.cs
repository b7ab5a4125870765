/*
 * Holds one legal text of the invoice as a string. It can be built empty and filled through
 * ReferenciaLegal, or given the text in the constructor.
 */
using System;
using System.Runtime.InteropServices;
using GarreTo.COM;

namespace GarreTo
{
    /// <summary>
    /// Texto legal de la factura (LegalLiterals/LegalReference).
    /// </summary>
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComDefaultInterface(typeof(IReferenciaLegalCOM))]
    [ComVisible(true)]
    public class LiteralLegal : SubDocumento, IReferenciaLegalCOM
    {
        private string s_referencialegal;

        public LiteralLegal()
        {
        }

        /// <summary>
        /// The text is stored as given, null included.
        /// </summary>
        public LiteralLegal(string referencialegal)
        {
            s_referencialegal = referencialegal;
        }

        public string ReferenciaLegal
        {
            get { return s_referencialegal; }
            set { s_referencialegal = value; }
        }
    }
}
