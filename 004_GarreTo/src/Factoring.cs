using System;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Clase que mantiene todo lo relativo a los datos del factoring de la factura
    /// </summary>
    [ComVisible(true)]
    [ClassInterfaceAttribute(ClassInterfaceType.AutoDual)]
    public class Factoring
    {
        private IEntidad m_Entidad;
        private DateTime? f_fechapago = null;
        private String s_formapago;
        private String s_iban;
        private String s_refpago;
        private String s_textoclausula;

        private GTCollectionList<Vencimiento> m_vencimientos;

        /// <summary>
        /// Determina si el objeto FechaPago no tiene ningún valor establecido
        /// </summary>
        /// <returns> Si el objeto FechaPago no tiene ningún valor establecido </returns>
        public bool IsFechaPagoNull()
        {
            return f_fechapago.HasValue == false;
        }

        /// <summary>
        /// Establece en nulo la propiedad FechaPago
        /// </summary>
        public void SetFechaPagoNull()
        {
            f_fechapago = null;
        }

        [System.Runtime.InteropServices.ComVisible(false)]
        public override string ToString()
        {
            return base.ToString();
        }

        [System.Runtime.InteropServices.ComVisible(false)]
        public override bool Equals(object obj)
        {
            return base.Equals(obj);
        }

        [System.Runtime.InteropServices.ComVisible(false)]
        public override int GetHashCode()
        {
            return base.GetHashCode();
        }

        /// <summary>
        /// Establece o devuelve el Cesionario del Factoring
        /// </summary>
        public IEntidad Cesionario
        {
            get { return m_Entidad; }
            set { m_Entidad = value; }
        }
        /// <summary>
        /// Devuelve la colección de vencimientos
        /// </summary>
        public IGTCollection Vencimientos
        {
            get { return m_vencimientos; }
        }
        /// <summary>
        /// Establece o devuelve la fecha límite de pago en la entidad del factoring
        /// </summary>
        public DateTime FechaPago
        {
            get { return f_fechapago.Value; }
            set { f_fechapago = value; }
        }
        /// <summary>
        /// Establece o devuelve la Forma de Pago
        /// </summary>
        public String FormaPago
        {
            get { return s_formapago; }
            set { s_formapago = value; }
        }
        /// <summary>
        /// Establece o devuelve el número de cuenta IBAN
        /// </summary>
        public String IBAN
        {
            get { return s_iban; }
            set { s_iban = value; }
        }
        /// <summary>
        /// Establece o devuelve la Referencia de Pago
        /// </summary>
        public String ReferenciaPago
        {
            get { return s_refpago; }
            set { s_refpago = value; }
        }
        /// <summary>
        /// Establece o devuelve el Texto de la cláusula de pago
        /// </summary>
        public String TextoClausulaPago
        {
            get { return s_textoclausula; }
            set { s_textoclausula = value; }
        }
        /// <summary>
        /// Inicializa una nueva instancia del objeto Factoring
        /// </summary>
        public Factoring()
        {
            m_vencimientos = new GTCollectionList<Vencimiento>();
        }
        /// <summary>
        /// Añade una nuevo vencimiento
        /// </summary>
        /// <param name="vencimiento">Vencimiento que se añade</param>
        public void AddVencimiento(Vencimiento vencimiento)
        {
            m_vencimientos.Add(vencimiento);
        }
    }
}
