/*
 * Extends Impuesto with two optional inputs, BaseImponibleEspecial and RecargoEquivalencia, and
 * exposes them to COM through IImpuestoRepercutidoCOM. Calculate runs the base calculation first.
 * It then derives ImporteEspecial and ImporteRecargo from whichever inputs are set and adds them
 * to Importe to give ImporteTotal. The result properties have internal setters, so callers set
 * inputs and call Calculate before reading results.
 */
namespace GarreTo
{
	using System;
	
	using System.Runtime.InteropServices;

	using GarreTo;
	using GarreTo.COM;
	
	[ClassInterface(ClassInterfaceType.AutoDual),
	ComDefaultInterface(typeof(IImpuestoRepercutidoCOM)),
	ComVisible(true)]
	[Serializable()]
	public class ImpuestoRepercutido : Impuesto, ICalculate, IImpuestoRepercutidoCOM
	{
		/// <summary>
		/// Null means unset; the IsXNull and SetXNull methods expose this state because the Double
		/// properties throw when read unset.
		/// </summary>
		private Double? n_baseimponibleespecial = null;
		private Double? n_recargoequivalencia = null;
		private Double? n_totalrecargo = null;
		private Double? n_totalespecial = null;
		private Double n_importeTotal;

		public bool IsBaseImponibleEspecialNull()
		{
			return !n_baseimponibleespecial.HasValue;
		}

		public void SetBaseImponibleEspecialNull()
		{
			n_baseimponibleespecial = null;
		}

		public bool IsRecargoEquivalenciaNull()
		{
			return !n_recargoequivalencia.HasValue;
		}

		public void SetRecargoEquivalenciaNull()
		{
			n_recargoequivalencia = null;
		}
		
		[ComVisible(false)]
		public override string ToString()
		{
			return base.ToString();
		}

		[ComVisible(false)]
		public override bool Equals(System.Object obj)
		{
			return base.Equals (obj);
		}

		[ComVisible(false)]
		public override int GetHashCode()
		{
			return base.GetHashCode ();
		}

		public ImpuestoRepercutido()
		{
		}

		public ImpuestoRepercutido (double porcentaje, TaxTypeCodeType tipo)
			: base(porcentaje, tipo)
		{

		}

		internal string Key
		{
			get
			{
				// An unset surcharge is formatted as 0, so unset and zero surcharges give the same
				// key.
				return this.TipoTasa.ToString() + "-" + Util.ParseTwoDecimals(this.Porcentaje) + "-" + Util.ParseTwoDecimals(!IsRecargoEquivalenciaNull() ? this.RecargoEquivalencia : 0);
			}
		}

		public double ImporteTotal
		{
			get
			{
				return n_importeTotal;
			}

			internal set
			{
				n_importeTotal = value;			
			}
		}

		public Double? ImporteEspecial
		{
			get
			{
				return n_totalespecial;
			}

			internal set
			{
				n_totalespecial = value;			
			}
		}

		public Double? ImporteRecargo
		{
			get
			{
				return n_totalrecargo;
			}

			internal set
			{
				n_totalrecargo = value;			
			}
		}

		public Double BaseImponibleEspecial
		{
			get
			{
				// Reading while unset throws InvalidOperationException; test
				// IsBaseImponibleEspecialNull first.
				return n_baseimponibleespecial.Value;
			}

			set
			{
				n_baseimponibleespecial = value;		
			}
		}		

		public Double RecargoEquivalencia
		{
			get
			{
				return n_recargoequivalencia.Value;
			}

			set
			{
				n_recargoequivalencia = value;
			}
		}		
		
		public virtual void Calculate()
		{
			base.Calculate();
			// Reset on every run so an input cleared since the last call leaves no stale amount.
			ImporteEspecial = null;
			ImporteRecargo = null;

			if (!IsBaseImponibleEspecialNull())
			{
				// For example, 100 × 0.21 gives 21.
				ImporteEspecial = this.BaseImponibleEspecial * this.Porcentaje;
			}

			if (!IsRecargoEquivalenciaNull())
			{
				// The surcharge applies to the ordinary BaseImponible, not the special base.
				ImporteRecargo = this.BaseImponible * this.RecargoEquivalencia;			
			}

			// Unset parts count as 0: Importe 21, no special amount and a surcharge of 5.2 give
			// 26.2.
			ImporteTotal = this.Importe + (ImporteEspecial.HasValue ? ImporteEspecial.Value : 0) + (ImporteRecargo.HasValue ? ImporteRecargo.Value : 0);			
		}
	}
}
