/*
 * Defines the two kinds of party that can act as seller or buyer: a legal person and a natural
 * person. On top of its base person type, each class adds an entity identification string and a
 * list of administrative centres, exposed to COM clients as IGTCollection. The code of the two
 * classes is the same.
 */
using System;
using System.Runtime.InteropServices;
using GarreTo.COM;

namespace GarreTo
{
    /// <summary>
    /// Persona jurídica que actúa como vendedor o comprador de la factura (SellerParty / BuyerParty).
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComDefaultInterface(typeof(IInterlocutorJuridicoCOM))]
    public class InterlocutorJuridico : PersonaJuridica, IInterlocutor, IInterlocutorJuridicoCOM
    {
        private string s_identificacionentidad;
        /// <summary>
        /// The list is created with the object, so Centros is never null and starts empty.
        /// </summary>
        private GTCollectionList<Centro> m_centros = new GTCollectionList<Centro>();

        public string IdentificacionEntidad
        {
            get { return s_identificacionentidad; }
            set { s_identificacionentidad = value; }
        }

        public IGTCollection Centros
        {
            get { return m_centros; }
        }

        /// <summary>
        /// A null centre is ignored without error. Duplicates are not checked, so adding the same
        /// Centro twice lists it twice.
        /// </summary>
        public void AddCentros(Centro centro)
        {
            if (centro != null)
            {
                m_centros.Add(centro);
            }
        }
    }

    /// <summary>
    /// Persona física que actúa como vendedor o comprador de la factura (SellerParty / BuyerParty).
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [ComDefaultInterface(typeof(IInterlocutorFisicoCOM))]
    public class InterlocutorFisico : PersonaFisica, IInterlocutor, IInterlocutorFisicoCOM
    {
        private string s_identificacionentidad;
        private GTCollectionList<Centro> m_centros = new GTCollectionList<Centro>();

        public string IdentificacionEntidad
        {
            get { return s_identificacionentidad; }
            set { s_identificacionentidad = value; }
        }

        public IGTCollection Centros
        {
            get { return m_centros; }
        }

        /// <summary>
        /// The same rule applies as for the legal person: null is skipped and duplicates are kept.
        /// </summary>
        public void AddCentros(Centro centro)
        {
            if (centro != null)
            {
                m_centros.Add(centro);
            }
        }
    }
}
