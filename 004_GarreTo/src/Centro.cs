/*
 * Describes an administrative centre of a party: its code, role, name, postal address and
 * description. It only holds data and checks nothing; a party keeps its centres in a list filled
 * through AddCentros.
 */
using System;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Centro administrativo de un interlocutor (AdministrativeCentre): oficina contable, órgano
    /// gestor, unidad tramitadora...
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class Centro
    {
        private string s_codigocentro;
        /// <summary>
        /// TipoRol starts as Desconocido until a role is assigned.
        /// </summary>
        private RoleTypeCodeType m_tiporol = RoleTypeCodeType.Desconocido;
        private string s_nombre;
        /// <summary>
        /// Direccion is null until assigned; nothing here creates one.
        /// </summary>
        private Direccion m_direccion;
        private string s_descripcion;

        public string CodigoCentro
        {
            get { return s_codigocentro; }
            set { s_codigocentro = value; }
        }

        public RoleTypeCodeType TipoRol
        {
            get { return m_tiporol; }
            set { m_tiporol = value; }
        }

        public string Nombre
        {
            get { return s_nombre; }
            set { s_nombre = value; }
        }

        public Direccion Direccion
        {
            get { return m_direccion; }
            set { m_direccion = value; }
        }

        public string Descripcion
        {
            get { return s_descripcion; }
            set { s_descripcion = value; }
        }
    }
}
