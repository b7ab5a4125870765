/*
 * Holds a date range whose two ends can each be set, cleared and tested on their own, exposed to
 * COM with an automatic dual interface. The ToString, Equals and GetHashCode overrides are hidden
 * from COM and keep base behaviour.
 */
namespace GarreTo
{
	using System;
	using System.Runtime.InteropServices;
	
	[ClassInterface(ClassInterfaceType.AutoDual),
	ComVisible(true)]
	public class Periodo
	{
		/// <summary>
		/// Both ends start unset. Reading Desde or Hasta while unset throws
		/// InvalidOperationException, so test IsDesdeNull or IsHastaNull first. The two-date
		/// constructor sets both without comparing them.
		/// </summary>
		private Nullable<DateTime> f_desde = null;
		private Nullable<DateTime> f_hasta = null;
		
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

		public bool IsDesdeNull()
		{
			return !f_desde.HasValue;
		}

		public void SetDesdeNull()
		{
			f_desde = null;
		}

		public bool IsHastaNull()
		{
			return !f_hasta.HasValue;
		}

		public void SetHastaNull()
		{
			f_hasta = null;
		}

		public Periodo()
		{
		}

		public Periodo (DateTime desde, DateTime hasta)
		{
			f_desde = desde;
			f_hasta = hasta;
		}

		public DateTime Desde
		{
			get
			{
				return f_desde.Value;
			}

			set
			{
				f_desde = value;
			}
		}

		public DateTime Hasta
		{
			get
			{
				return f_hasta.Value;
			}

			set
			{
				f_hasta = value;
			}
		}
	}
}
