using System.Runtime.InteropServices;

namespace GarreTo
{
    ///<summary>
    ///All objets that have inside the invoce.xml file Seller and Buyer, must be aware of <i>these functions</i>
    ///</summary>
    [ComVisible(true)]
    public interface IInterlocutor
    {
        /// <summary>
        /// Tax identifier of the seller or buyer party.
        /// </summary>
        string IdentificacionFiscal
        {
            get;
            set;
        }
        string IdentificacionEntidad
        {
            get;
            set;
        }
        /// <summary>
        /// Centros is read-only, so centres are added only through AddCentros.
        /// </summary>
        void AddCentros(Centro centro);
        IGTCollection Centros
        {
            get;
        }
    }
}
