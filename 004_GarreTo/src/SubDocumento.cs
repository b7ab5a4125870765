using System;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Clase que guarda la línea de la factura que la ha creado o la propia factura cuando el subdocumento pertenece a otros niveles diferentes
    /// </summary>
    [Serializable]
    [ComVisibleAttribute(false)]
    [ClassInterface(ClassInterfaceType.None)]
    public class SubDocumento
    {
        [NonSerialized]
        private LineaFactura m_linea;
        [NonSerialized]
        private Factura m_factura;

        /// <summary>
        /// Factura a la que pertenece el subdocumento
        /// </summary>
        public Factura Factura
        {
            get { return m_factura; }
        }
        /// <summary>
        /// Línea de factura a la que pertenece el subdocumento
        /// </summary>
        public LineaFactura LineaFactura
        {
            get { return m_linea; }
        }
        internal void SetFactura(Factura factura)
        {
            m_factura = factura;
        }
        internal void SetLinea(LineaFactura linea)
        {
            if (linea.Factura != null)
            {
                m_factura = linea.Factura;
            }
            m_linea = linea;
        }

    }
}
