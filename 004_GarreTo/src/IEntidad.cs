/*
 * COM-visible contract for an entity exposing tax identification, residence type, address and
 * contact data, all read-write.
 */
using System;
using System.Runtime.InteropServices;

namespace GarreTo
{
    [ComVisible(true)]
    public interface IEntidad
    {
        /// <summary>
        /// Plain string; this contract enforces no format.
        /// </summary>
        System.String IdentificacionFiscal
        {
            get;
            set;
        }
        ResidenceTypeCodeType TipoResidencia
        {
            get;
            set;
        }
        Direccion Direccion
        {
            get;
            set;
        }
        DatosContacto DatosContacto
        {
            get;
            set;
        }
    }
}
