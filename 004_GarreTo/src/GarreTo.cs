using System;
using System.IO;
using System.Xml;
using System.Collections;
using System.Security;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Runtime.InteropServices;

#if !(COMPACT_FRAMEWORK)
#endif

namespace GarreTo
{
	/// <summary>
	/// Clase : Entidad
	/// Clase base : Interface : IEntidad
	/// 
	/// Descripción:
	///		Representa la clase base de las entidades tanto emisoras como receptoras de la factura (COMUN)
	///		
	/// </summary>
	public class Entidad : IEntidad
	{
		private string s_identificacionfiscal;
		private ResidenceTypeCodeType m_tiporesidencia = ResidenceTypeCodeType.Residente;
		private Direccion m_direccion;
		private DatosContacto m_datoscontacto;

		/// <summary>
		/// Propiedad Identificacionfiscal
		///		Cadena de caracteres que contiene el NIF del ente ( de derecho o fisico )
		///		Obligatorio
		/// 
		/// Tamaño de la cadena = 9
		///		(Incluyendo en la cadena las letras en mayusculas del NIF ) 
		///	
		/// </summary>
		public string IdentificacionFiscal
		{
			get {return s_identificacionfiscal;}
			set {s_identificacionfiscal = value;} // Ver tamaño como propiedades publicas
		}
		
		/// <summary>
		/// Propiedad TipoResideciancia
		///		Información adicional:
		///		https://www.facturae.es/politica_de_firma/v1._9/facturae_ResidenceTypeCodeType_v1._9.htm
		///		
		/// </summary>
		public ResidenceTypeCodeType TipoResidencia
		{
			get {return m_tiporesidencia;}
			set {m_tiporesidencia = value;}
		}

		/// <summary>
		/// Propiedad Direccion
		///		 Residente de esta entidad emisora de la factura (objeto tipo Direccon)
		///			Obligatorio
		///		
		/// </summary>
		public Direccion Direccion
		{
			get{return m_direccion;}
			set{m_direccion=value;}
		}

		/// <summary>
		/// Propiedad datoscontacto
		///		( Opcional )
		/// </summary>
		public DatosContacto DatosContacto
		{
			get {return m_datoscontacto;}
			set {m_datoscontacto = value;}
		}
	}
	
	/// <summary>
	/// Clase : PersonaJuridica
	/// Clase base : Entidad ( IEntidad )
	/// 
	/// Descripción:
	///		Representa la clase base de las personas jurídicas tanto emisoras como receptoras de la factura.
	///		Es una entidad.
	///		
	/// </summary>
	public class PersonaJuridica : Entidad
	{
		private string s_razonsocial;
		private string s_nombrecomercial;
		private string s_libro;
		private string s_registromercantil;
		private string s_hoja;
		private string s_folio;
		private string s_seccion;
		private string s_tomo;
		private string s_datosadicionalregistro;
		
		/// <summary>
		/// Propiedad RazonSocial
		///		Indica la razón social ( nombre de la empresa )
		///		Obligatorio
		/// </summary>
		public string RazonSocial
		{
			get { return s_razonsocial; }
			set { s_razonsocial = value; }
		}

		/// <summary>
		/// Propiedad NombreComercial
		/// </summary>
		public string NombreComercial
		{
			get { return s_nombrecomercial; }
			set { s_nombrecomercial = value; }
		}
	
		public string Libro
		{
			get {return s_libro;}
			set {s_libro = value;}
		}
		
		public string RegistroMercantil
		{
			get {return s_registromercantil;}
			set {s_registromercantil = value;}
		}

		public string Hoja
		{
			get {return s_hoja;}
			set {s_hoja = value;}
		}
		
		public string Folio
		{
			get {return s_folio;}
			set {s_folio = value;}
		}

		public string Seccion
		{
			get {return s_seccion;}
			set {s_seccion = value;}
		}
		
		public string Tomo
		{
			get {return s_tomo;}
			set {s_tomo = value;}
		}
		
		public string DatosAdicionalRegistroMercantil
		{
			get {return s_datosadicionalregistro;}
			set {s_datosadicionalregistro = value;}
		}
	}

	/// <summary>
	/// Clase : PersonaFisica
	/// Clase base : Entidad ( IEntidad )
	/// 
	/// Descripción:
	///		Representa la clase base de las personas físicas tanto emisoras como receptoras de la factura.
	///		Es una entidad.
	///		
	/// </summary>
	public class PersonaFisica : Entidad
	{
		private string s_nombre;
		private string s_apellidoI;
		private string s_apellidoII;
		
		/// <summary>
		/// Nombre = Propiedad Nombre
		///			Obligatorio
		/// </summary>
		public string Nombre
		{
			get {return s_nombre;}
			set {s_nombre = value;}
		}

		/// <summary>
		/// Apellido1 = Propiedad ApellidoI
		///			Obligatorio
		/// </summary>
		public string ApellidoI
		{
			get {return s_apellidoI;}
			set {s_apellidoI = value;}
		}

		/// <summary>
		/// Apellido2 = Propiedad ApellidoII
		///			Opcional
		/// </summary>
		public string ApellidoII
		{
			get {return s_apellidoII;}
			set {s_apellidoII = value;}
		}
	}

	/*++++++++++++++++++++++++++++++++++++++++++++++++++++
	 *		Clases para el COM y Factura
	 *
	 *		CLASE : Factura
	 *             : LineaFactura
	 *             : DocumentosAdjuntos
	 *             : SubDocumento
	 *             : Cargo
	 *             : Descuento
	 *             : Impuesto
	 *             : ImpuestoRepercutido
	 *             : ImpuestoRetenido
	 *             : LiteralLegal
	 *             : Referencia
	 *             : MedioPago	
	 *             : CuentaBanco
	 *             : Anticipo
	 *             : GTCollectionList
	 *             : Retenciones
	 *             : Rectificacion
	 *             : LugarEntrega
	 *             : Vencimientos
	 *             
	 *-----------------------------------------------------*/
	
	/// <summary>
	/// Clase: Factura
	/// Implements: interface ICalculate
	/// 
	/// Descripcion:
	///		Representa los importes de la factura
	///		Representa los elementos de la factura:
	///			Cuerpo (lineas de la factura)
	///			LineaFacutra
	///				Los cálculos de los bruto, bruto, total y coste.
	///			Cargo, Descuento, Subvencion, Anticipos
	///			Vencimientos 
	///			RectificacionFactura
	///			
	/// </summary>
	/// 
	/// Clase COM Visible
	[ComVisible(true),ClassInterface(ClassInterfaceType.AutoDual)]
	[Serializable]
	public class Factura : ICalculate
	{
		private string s_numerofactura;
		private string s_numeroserie;
		
		private InvoiceClassType m_clasefactura;
		private InvoiceDocumentTypeType m_tipofactura;
		private Rectificacion m_rectificacion;
		
		private System.Nullable<DateTime> f_fechaexpedicion = new Nullable<DateTime>();
		private System.Nullable<DateTime> f_fechaoperacion = new Nullable<DateTime>();
		private LugarEntrega m_lugarentrega;
		private Periodo m_periodofacturacion;
		
		private CurrencyCodeType m_tipomoneda = CurrencyCodeType.EUR;
		private System.Nullable<DateTime> f_cambiomoneda = new Nullable<DateTime>();
		private LanguageCodeType m_lenguajefactura = LanguageCodeType.Español;

		private string s_informacionadicional;
		private System.Xml.XmlElement[] m_extension;
		private double n_gastosfinancieros=0;

		private System.Nullable <double>n_totaldescuentos= null;
		private System.Nullable <double>n_totalcargos= null;
		private System.Nullable <double>n_totalrepercutidos= null;
		
		private System.Nullable <double>n_totalanticipos= null;
		private System.Nullable <double>n_totalsuplidos= null;
		private System.Nullable <double>n_totalsubvenciones = null;
		private System.Nullable <double>n_totalretencion = null;

		private Retenciones m_retencion;
		private Facturae m_Facturae;
		
		private Hashtable m_listarepercutidos;
		private Hashtable m_listaretenidos;
		private GTCollectionList<LineaFactura>			m_lineas;
		private GTCollectionList<Cargo>					m_listacargos;
		private GTCollectionList<Descuento>				m_listadescuentos;
		private GTCollectionList<Subvencion>			m_listasubvenciones;
		private GTCollectionList<Anticipo>				m_listaanticipos;
		private GTCollectionList<Vencimiento>			m_listavencimientos;
		private GTCollectionList<DocumentosAdjuntos>	m_listadocumentos;
		private GTCollectionList<LiteralLegal>			m_listareferenciaslegales;
		private GTCollectionList<Suplido>               m_listasuplidos;

		
		
		//+++++++++++++++++++++++++++++++++++++++++++++++
		//  Zona para el estado de las Clases
		//+++++++++++++++++++++++++++++++++++++++++++++++

		/// <summary>
		/// Comprueba si existe la fecha de Expedición
		/// </summary>
		public bool IsFechaExpedicionNull()
		{
			return (!f_fechaexpedicion.HasValue);
		}

		/// <summary>
		/// Establece la fecha de Expedición como nula o "NULL" en Factura
		/// </summary>
		public void SetFechaExpedicionNull()
		{
			f_fechaexpedicion = default(System.Nullable<DateTime>);
		}

		/// <summary>
		/// Comprueba si existe la fecha de Operación en Factura
		/// </summary>
		public bool IsFechaOperacionNull()
		{
			return (!f_fechaoperacion.HasValue);
		}

		/// <summary>
		/// Establece la fecha de operación como nula o "NULL" en Factura
		/// </summary>
		public void SetFechaOperacionNull()
		{
			f_fechaoperacion = default(System.Nullable<DateTime>);
		}
		
		/// <summary>
		/// Comprueba si la fecha del Cambio de Moneda es nulo
		/// </summary>
		public bool IsFechaCambioMonedaNull()
		{
			return (!f_cambiomoneda.HasValue);
		}

		/// <summary>
		/// Establece la FechaCambioMoneda como nula
		/// </summary>
		public void SetFechaCambioMonedaNull()
		{
		    f_cambiomoneda = default(System.Nullable<DateTime>);
		}


		[ComVisible(false)]
		public override string ToString()
		{
			return base.ToString();
		}

		[ComVisible(false)]
		public override bool Equals(Object obj) 
		{
			return base.Equals(obj); 
		}

		[ComVisible(false)]
		public override int GetHashCode()
		{
			return base.GetHashCode();
		}

		
		public IGTCollection LineasFactura
		{
		    get {return m_lineas;}
		}

		public IGTCollection Descuentos
		{
		    get {return m_listadescuentos;}
		}

		public IGTCollection Cargos
		{
		    get {return m_listacargos;}
		}

		public IGTCollection Subvenciones
		{
		    get {return m_listasubvenciones;}
		}

		public IGTCollection Anticipos
		{
		    get {return m_listaanticipos;}
		}

		public IGTCollection Vencimientos
		{
		    get {return m_listavencimientos;}
		}

		public IGTCollection DocumentosAdjuntos
		{
		    get {return m_listadocumentos;}
		}

		public IGTCollection ReferenciasLegales 
		{
		    get {return m_listareferenciaslegales;}
		}

		public IGTCollection Suplidos
		{
		    get {return m_listasuplidos;}
		}
		
				
		/// <summary>
		/// Constructor:
		/// Factura()
		/// Inicializa algunas listas
		/// </summary>
		public Factura()
		{	
			// Inicializa las listas principales
			m_lineas = new GTCollectionList<LineaFactura>();

			m_listadescuentos			= new GTCollectionList<Descuento>();
			m_listacargos				= new GTCollectionList<Cargo>();
			m_listasubvenciones			= new GTCollectionList<Subvencion>();
			m_listaanticipos			= new GTCollectionList<Anticipo>();
			
			m_listavencimientos			= new GTCollectionList<Vencimiento>();
			m_listadocumentos			= new GTCollectionList<DocumentosAdjuntos>();
			m_listareferenciaslegales	= new GTCollectionList<LiteralLegal>();
			m_listasuplidos             = new GTCollectionList<Suplido>();

			m_listarepercutidos = new Hashtable();
			m_listaretenidos    = new Hashtable();
		}
		
		/// <summary>
		/// Total a Ejecutar
		/// </summary>
		public double TotalAEjecutar
		{
			get {return n_totalejecutar;}
			internal set {n_totalejecutar = value;}
		}

		/// <summary>
		/// Total a Pagar
		/// </summary>
		public double TotalAPagar
		{
			get {return n_totalpagar;}
			internal set {n_totalpagar = value;}
		}

		/// <summary>
		/// Total Factura
		/// </summary>
		public double TotalFactura
		{
			get {return n_totalfactura;}
			internal set{n_totalfactura = value;}
		}

		/// <summary>
		/// Total Bruto Antes de Tasas
		/// </summary>
		public double TotalBrutoAntesdeTasas
		{
			get {return n_totalbrutoantestasas;}
			internal set {n_totalbrutoantestasas = value;}
		}

		private double n_totalejecutar;
		private double n_totalpagar;
		private double n_totalfactura;
		private double n_totalbrutoantestasas;

		/// <summary>
		/// Total Bruto en Factura
		/// </summary>
		public double TotalBruto
		{
			get {return n_totalbruto;}
			internal set {n_totalbruto = value;}
		}
		private double n_totalbruto;

		/// <summary>
		/// Total de Descuentos
		/// </summary>
		public System.Nullable <double> TotalDescuentos
		{
			get {return n_totaldescuentos;}
			internal set {n_totaldescuentos = value;}
		}

		public System.Nullable <double>TotalCargos
		{
			get {return n_totalcargos;}
			internal set {n_totalcargos = value;}
		}

		public System.Nullable <double>TotalImpuestoRepercutidos
		{
			get {return n_totalrepercutidos;}
			internal set {n_totalrepercutidos = value;}
		}

		public double TotalImpuestoRetenidos
		{
			get {return n_totalretenidos;}
			internal set {n_totalretenidos = value;}
		}

		private double n_totalretenidos;

		public System.Nullable<double> TotalAnticipos
		{
			get {return n_totalanticipos;}
			internal set {n_totalanticipos = value;}
		}
		
		public System.Nullable<double>TotalSuplidos
		{
			get {return n_totalsuplidos;}
			internal set {n_totalsuplidos = value;}
		}

		public System.Nullable<double> TotalSubvenciones
		{
			get {return n_totalsubvenciones;}
			internal set {n_totalsubvenciones=value;}
		}

		public System.Nullable< double> TotalRetencion
		{
			get {return n_totalretencion;}
			internal set {n_totalretencion = value;}
		}
		

		/// <summary>
		/// Escritura en la Factura explicita que es la Factura Raiz
		/// 
		/// Propiedad
		/// </summary>
		internal Facturae Facturae
		{
			get {return m_Facturae;}
			set {m_Facturae = value;}
		}

		internal System.Nullable<double> ValorCambioMoneda
		{
			get {return(new System.Nullable<double>(m_Facturae.ValorCambioMoneda));}
		}

		/// <summary>
		/// Número de Factura
		/// Propiedad tipo Cadena de caracteres (string)
		/// </summary>
		public string NumeroFactura
		{
			get {return s_numerofactura;}
			set {s_numerofactura = value;}
		}

		/// <summary>
		/// Número serie de la factura
		/// Propiedad tipo cadena de caracteres
		/// </summary>
		public string NumeroSerie
		{
			get {return s_numeroserie;}
			set {s_numeroserie = value;}
		}
	
		/// <summary>
		///Propiedad Clase de la Factura
		///Factura,Rectificacion
		/// </summary>
		public InvoiceClassType ClaseFactura
		{
			get {return m_clasefactura;}
			set {m_clasefactura = value;}
		}
		
		/// <summary>
		/// Propiedad tipo de Factura
		/// Fac1,Fac2
		/// </summary>
		public InvoiceDocumentTypeType TipoFactura 
		{
			get {return m_tipofactura;}
			set {m_tipofactura = value;}
		}

		/// <summary>
		/// Propiedad Rectificacion de la Factura
		/// </summary>
		public Rectificacion Rectificacion
		{
		    get {return m_rectificacion;}
		    set {m_rectificacion = value;}
		}

		/// <summary>
		/// Propiedad FechaExpedicion
		/// </summary>
		public DateTime FechaExpedicion
		{ 
			get 
			{
				return f_fechaexpedicion.Value;
			}
			set 
			{
				f_fechaexpedicion = value;
			}
		}

		/// <summary>
		/// Propiedad FechaOperacion 
		/// </summary>
		public DateTime FechaOperacion
		{
			get 
			{
				return f_fechaoperacion.Value;
			}
			set 
			{
				f_fechaoperacion = value;
			}
		}
	
		/// <summary>
		/// Propiedad de Lugar de Entrega
		/// </summary>
		public LugarEntrega LugarEntrega
		{
		    get {return m_lugarentrega;}
		    set {m_lugarentrega = value;}
		}

		/// <summary>
		/// Propiedad Periodo de la Facturacion
		/// </summary>
		public Periodo PeriodoFacturacion
		{
		    get {return m_periodofacturacion;}
		    set {m_periodofacturacion = value;}
		}
	
		/// <summary>
		/// Propiedad Moneda Facturacion en EUR
		/// </summary>
		public CurrencyCodeType TipoMoneda
		{
			get {return m_tipomoneda;}
			set {m_tipomoneda = value;}
		}

		/// <summary>
		/// Fecha Cambio Moneda
		/// </summary>
		public DateTime FechaCambioMoneda
		{
			get 
			{
				return f_cambiomoneda.Value;
			}
			set 
			{
				f_cambiomoneda = value;
			}
		}

		/// <summary>
		/// Lenguaje en la Facturación en ESP
		/// </summary>
		public LanguageCodeType LenguajeFactura
		{
			get {return m_lenguajefactura;}
			set {m_lenguajefactura = value;}
		}

		public string InformacionAdicional
		{
			get {return s_informacionadicional;}
			set {s_informacionadicional = value;}
		}

		/// <summary>
		/// Establece una Retencion en la Factura
		/// Propiedad Retenciones
		/// </summary>
		public Retenciones Retencion
		{
		    get {return m_retencion;}
		    set {m_retencion = value;}
		}

		/// <summary>
		/// Extensiones
		/// Propiedad tipo array
		/// </summary>
		public System.Xml.XmlElement[] Extension
		{
		    get {return m_extension;}
		    set {m_extension = value;}
		}

		/// <summary>
		/// Gastos Financieros en Facturación
		///Propiedad 
		/// </summary>
		public double GastosFinancieros
		{
			get {return n_gastosfinancieros;}
			set {n_gastosfinancieros = value;}
		}

		//+++++++++++++++++++++++++++++++++++++++++++++++++++++
		// Matodos de Añadir (Add)
		//+++++++++++++++++++++++++++++++++++++++++++++++++++++
	
		/// <summary>
		/// AddDescuento(Descuento) 
		/// </summary>
		public void AddDescuento(Descuento descuento)
		{
			descuento.SetFactura(this);
			m_listadescuentos.Add(descuento);
		}

		/// <summary>
		/// AddCargo(Cargo)
		/// </summary>
		public void AddCargo(Cargo cargo)
		{
			cargo.SetFactura(this);
			m_listacargos.Add(cargo);
		}

		internal System.Collections.ICollection ImpuestosRepercutidos
		{
		    get {return m_listarepercutidos.Values;}
		}

		internal System.Collections.ICollection ImpuestosRetenidos
		{
		    get {return m_listaretenidos.Values;}
		}

		internal void AddImpuestoRepercutido(ImpuestoRepercutido impuesto)
		{
			if (m_listarepercutidos.ContainsKey(impuesto.Key))
			{
				((ImpuestoRepercutido)m_listarepercutidos[impuesto.Key]).BaseImponible+=impuesto.BaseImponible;
				return;
			}
			impuesto.SetFactura(this);
			ImpuestoRepercutido nuevo = (ImpuestoRepercutido)impuesto.Clone();
			nuevo.SetFactura(this);
			m_listarepercutidos.Add(nuevo.Key,nuevo);
			nuevo=null;
		}

		internal void AddImpuestoRetenido(ImpuestoRetenido impuesto)
		{
			if (m_listaretenidos.ContainsKey(impuesto.Key))
			{
				((ImpuestoRetenido)m_listaretenidos[impuesto.Key]).BaseImponible+=impuesto.BaseImponible;
				return;
			}
			impuesto.SetFactura(this);
			ImpuestoRetenido nuevo = (ImpuestoRetenido)impuesto.Clone();
			nuevo.SetFactura(this);
			m_listaretenidos.Add(nuevo.Key,nuevo);
			nuevo=null;
		}

		/// <summary>
		///  Añadir LiteralLegal
		/// </summary>
		public void AddLiteralLegal(string LiteralLegal)
		{
			if (LiteralLegal != null)
			{
				m_listareferenciaslegales.Add(new LiteralLegal(LiteralLegal));
			}
		}

		/// <summary>
		/// AddLinea
		/// Añadir LineaFactura
		/// </summary>
		/// <param name="lineafactura">El Método acopla la Clase Factura en la linea de la factura</param>
		public void AddLinea(LineaFactura lineafactura)
		{
			if (lineafactura != null)
			{
				lineafactura.setFactura(this);
				m_lineas.Add(lineafactura);
			}
		}

		/// <summary>
		/// AddSubvencion
		/// Añadir Subvencion
		/// </summary>
		public void AddSubvencion(Subvencion subvencion)
		{
			if (subvencion != null)
			{
				subvencion.SetFactura(this);
				m_listasubvenciones.Add(subvencion);
			}
		}


		/// <summary>
		/// AddAnticipo
		/// Añadir Anticipo
		/// </summary>
		public void AddAnticipo(DateTime fecha, double importe)
		{
			Anticipo anticipo = new Anticipo();
			anticipo.FechaAnticipo = fecha;
			anticipo.Importe = importe;
			AddAnticipo(anticipo);
			anticipo = null;
		}

		/// <summary>
		/// AddAnticipo
		/// Añadir Anticipo
		/// </summary>
		public void AddAnticipo(Anticipo anticipo)
		{
			anticipo.SetFactura(this);
			m_listaanticipos.Add(anticipo);
		}

		/// <summary>
		/// AddSuplido
		/// Añadir Suplido
		/// </summary>
		public void AddSuplido(Suplido suplido)
		{
			suplido.SetFactura(this);
			m_listasuplidos.Add(suplido);
		}
		
		/// <summary>
		/// AddVencimiento
		/// </summary>
		public void AddVencimiento(Vencimiento vencimiento)
		{
			if (vencimiento != null)
			{
				vencimiento.SetFactura(this);
				m_listavencimientos.Add(vencimiento);
			}
		}


		/// <summary>
		/// AddDocumentosAdjuntos
		/// </summary>
		public void AddDocumentosAdjuntos(DocumentosAdjuntos documentos)
		{
			if (documentos != null)
			{
				if (documentos.IsValid == true)
				{
					documentos.SetFactura(this);
					m_listadocumentos.Add(documentos);					
				}
				else
				{
					Util.LanzaExcepcion("No hay ningun documento cargado para adjuntar");
				}
				
			}
		}

		/// <summary>
		/// -------------------------
		///          CALCULATE
		/// (Implements : ICalculate)
		/// -------------------------
		/// 
		/// Calcula los resultados de las líneas E imppuestos de una factura.
		/// </summary>		
		public void Calculate()
		{
			System.Nullable<double>_resultado;
			_resultado= null;

			TotalBruto = 0;
			foreach (LineaFactura lineafactura in LineasFactura)
			{
				//Calcula todos los parametros de las lineas de la factura.
				lineafactura.Calculate();
				TotalBruto += lineafactura.TotalBruto;
			}
			_resultado = null; 
			foreach (Cargo cargo in m_listacargos)
			{
				cargo.BaseImponible = TotalBruto;
				cargo.Calculate();
				_resultado = (_resultado ?? 0) + cargo.Importe.Value;
			}
			TotalCargos = _resultado;
			_resultado= null; 
			foreach (Descuento descuento in m_listadescuentos)
			{
				descuento.BaseImponible = TotalBruto;
				descuento.Calculate();
				_resultado = (_resultado ?? 0) + descuento.Importe.Value;
			}
			TotalDescuentos = _resultado;
			// Obtener los Totales Generales de la factura usando los impuestos.
			m_listarepercutidos.Clear();
			m_listaretenidos.Clear();
			//Recopilar los impuestos de las distintas lineas de la factura.
			foreach (LineaFactura linea in LineasFactura)
			{
				foreach (ImpuestoRepercutido lineaimpuestorepercutido in linea.ImpuestosRepercutidos)
				{
					AddImpuestoRepercutido(lineaimpuestorepercutido);
				}
				foreach (ImpuestoRetenido lineaimpuestoretenido in linea.ImpuestosRetenidos)
				{
					AddImpuestoRetenido(lineaimpuestoretenido);
				}
			}
			// Efectua el recuento del total de impuestos repercutidos en toda la factura.
			_resultado = null; 
			foreach (ImpuestoRepercutido impuesto in m_listarepercutidos.Values)
			{
				impuesto.Calculate();
				_resultado = (_resultado ?? 0) + impuesto.ImporteTotal;
			}
			TotalImpuestoRepercutidos = _resultado;
			_resultado = 0; 
			foreach (ImpuestoRetenido impuesto in m_listaretenidos.Values)
			{
				impuesto.Calculate();
				_resultado = _resultado + impuesto.Importe;
			}
			TotalImpuestoRetenidos = _resultado.Value;
			_resultado= null; 
			foreach(Subvencion _subvencion in Subvenciones)
			{
				_subvencion.BaseImponible = TotalBruto;
				_subvencion.Calculate();
				if (_subvencion.Importe != null)
				{_resultado = (_resultado ?? 0) + _subvencion.Importe.Value;}
			}
			TotalSubvenciones = _resultado;
			_resultado= null; 
			foreach (Suplido suplido in Suplidos)
			{
				_resultado = (_resultado ?? 0) + suplido.Importe;
			}
			TotalSuplidos = _resultado;
			_resultado= null; 
			foreach (Anticipo anticipo in Anticipos)
			{
				_resultado = (_resultado ?? 0) + anticipo.Importe;
			}
			TotalAnticipos = _resultado;
			//Recuento del total de la factura.
			TotalBrutoAntesdeTasas = TotalBruto + (TotalCargos==null?0:TotalCargos.Value) - (TotalDescuentos==null?0:TotalDescuentos.Value);
			TotalFactura = TotalBrutoAntesdeTasas + (TotalImpuestoRepercutidos==null?0:TotalImpuestoRepercutidos.Value) - TotalImpuestoRetenidos;
			TotalAPagar = TotalFactura - ((TotalSubvenciones==null?0:TotalSubvenciones.Value) + (TotalAnticipos==null?0:TotalAnticipos.Value));
			if (Retencion != null)
			{
				Retencion.BaseImponible = TotalAPagar;
				Retencion.Calculate();
				TotalRetencion = Retencion.Importe;
			}
			TotalAEjecutar = TotalAPagar - (TotalRetencion==null?0:TotalRetencion.Value) + GastosFinancieros + (TotalSuplidos==null?0:TotalSuplidos.Value) ;

		}

	}

	/// <summary>
	/// Clase : DocumentosAdjuntos
	/// Clase Base : SubDocumento
	/// 
	/// </summary>
	[ComVisible(true),ClassInterface(ClassInterfaceType.AutoDual)]
	[ComDefaultInterface(typeof(GarreTo.COM.IDocumentosAdjuntosCOM))]
	public class DocumentosAdjuntos : SubDocumento,GarreTo.COM.IDocumentosAdjuntosCOM
	{
		private AttachmentCompressionAlgorithmType m_tipocompresion = AttachmentCompressionAlgorithmType.NONE;
		private AttachmentFormatType m_formatodocumento = AttachmentFormatType.none;
		private string s_descripcion;
		private System.IO.MemoryStream stream;

		[ComVisible(false)]
		public override string ToString()
		{
			return base.ToString();
		}

		[ComVisible(false)]
		public override bool Equals(Object obj) 
		{
			return base.Equals(obj);
		}

		[ComVisible(false)]
		public override int GetHashCode()
		{
			return base.GetHashCode();
		}

		internal bool IsValid
		{
			get {
				bool rt = false;
				if (stream != null)
					rt = true;
				return rt;}
		}

		public AttachmentCompressionAlgorithmType TipoCompresion
		{
		    get {return m_tipocompresion;}
		    set {m_tipocompresion = value;}
		}

		/// <summary>
		/// Propiedad FormatoDocumento
		/// </summary>
		public AttachmentFormatType FormatoDocumento
		{
		    get {return m_formatodocumento;}
		    set {m_formatodocumento = value;}
		}

		public string Descripcion
		{
		    get {return s_descripcion;}
		    set {s_descripcion = value;}
		}

		public System.IO.MemoryStream Data
		{
		    get {return stream;}
		}

		private void SaveMemoryStream(MemoryStream ms, string FileName)
		{
			FileStream inStream = File.OpenRead(FileName);
			ms.SetLength(inStream.Length);
			inStream.Read(ms.GetBuffer(), 0, (int)inStream.Length);
			ms.Flush();

			inStream.Close();
		}

        /// <summary>
        /// (COM Visible)
        /// Carga en memoria el contenido del fichero indicado
        /// 
        /// </summary>
        /// <param name="path"></param>
		public void LoadFile(String path)
		{
			try
			{
				if (File.Exists(path))
				{
					stream = new MemoryStream();
					SaveMemoryStream(stream, path);
				}
				else
				{
					Util.LanzaExcepcion("No se pudo cargar el fichero\n El fichero no existe");
				}
			}
			catch (Exception ex)
			{
				stream = null;
				Util.LanzaExcepcion("No se pudo cargar el fichero\n" + ex.Message);				
				
			}
		}

		/// <summary>
		/// Metodo para cargar un Stream de entrada
		/// Parche para arreglar problemas con interoperabilidad COM
		/// </summary>
		/// <param name="inputStream"></param>
		public void LoadStream(System.IO.Stream inputStream)
		{
			try
			{
				stream= new MemoryStream();
				stream.SetLength(inputStream.Length);
			
				//reserva 
				byte[] buffer = new byte[inputStream.Length];
				//Se lee el archivo desde el principio
				inputStream.Seek(0,SeekOrigin.Begin);
				inputStream.Read(buffer,0,buffer.Length);				
				stream.Write(buffer,0,(int)stream.Length); 
					   
				inputStream.Flush();
				stream.Flush();
			}
			catch (Exception ex)
			{
				stream = null;
				Util.LanzaExcepcion("No se pudo cargar el fichero\n" + ex.Message);				
			}
		}

		/// <summary>
		/// constructor
		/// </summary>
		public DocumentosAdjuntos() : base()
		{
		}
	}
}
