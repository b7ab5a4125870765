/*
 * Holds the contact details of a party: telephone, fax, web address, email and contact persons.
 * All of them are free strings with no format checks or defaults.
 */
using System;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Datos de contacto de una entidad (ContactDetails).
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class DatosContacto
    {
        private string s_telefono;
        private string s_fax;
        private string s_web;
        private string s_email;
        private string s_personascontacto;

        public string Telefono
        {
            get { return s_telefono; }
            set { s_telefono = value; }
        }

        public string Fax
        {
            get { return s_fax; }
            set { s_fax = value; }
        }

        public string Web
        {
            get { return s_web; }
            set { s_web = value; }
        }

        public string Email
        {
            get { return s_email; }
            set { s_email = value; }
        }

        /// <summary>
        /// PersonasContacto is a single string, so several contact people share one text value.
        /// </summary>
        public string PersonasContacto
        {
            get { return s_personascontacto; }
            set { s_personascontacto = value; }
        }
    }
}
