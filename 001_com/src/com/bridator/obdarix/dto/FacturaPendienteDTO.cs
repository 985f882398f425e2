/*
 * Holds the result of a pending-invoice query: merchant and invoice ids, a set of balance figures,
 * and an error code with its message. Every value is a string that starts as null and changes only
 * through its own setter. No value is parsed or checked here.
 */
using java.lang;

namespace com.bridator.obdarix.dto
{
	public class FacturaPendienteDTO : java.lang.Object
	{
		/// <summary>
		/// Amounts below are kept as text, so callers must parse them and handle null themselves.
		/// </summary>
		private string idComercio;
		private string idFactura;
		private string saldoInicial;
		private string valorCausado;
		private string entregaDinero;
		private string devolucionDinero;
		private string pagos;
		private string comisiones;
		private string totalCorte;
		/// <summary>
		/// Each figure is stored on its own; nothing here derives SaldoTotal or totalCorte from the
		/// other values.
		/// </summary>
		private string abonos;
		private string ajusteCredito;
		private string ajusteDebito;
		private string otrosCargos;
		/// <summary>
		/// Capitalised unlike the other fields; its accessors are getSaldoTotal and setSaldoTotal.
		/// </summary>
		private string SaldoTotal;
		private string ventasHastaHoy;
		/// <summary>
		/// consultarFacturaPendiente fills this with reply field 39 ("00" on approval), or with
		/// "99" for local failures such as no reply or a missing field.
		/// </summary>
		private string idError;
		/// <summary>
		/// Holds the reply's field 63 text, or a locally written error description when idError is
		/// "99".
		/// </summary>
		private string mensaje;

		/// <summary>
		/// Every field stays null until its setter runs, so a getter for a value never set returns
		/// null.
		/// </summary>
		public FacturaPendienteDTO()
		{
			idComercio = null;
			idFactura = null;
			saldoInicial = null;
			valorCausado = null;
			entregaDinero = null;
			devolucionDinero = null;
			pagos = null;
			comisiones = null;
			totalCorte = null;
			abonos = null;
			ajusteCredito = null;
			ajusteDebito = null;
			otrosCargos = null;
			SaldoTotal = null;
			ventasHastaHoy = null;
			idError = null;
			mensaje = null;
		}

		/// <summary>
		/// Setters store whatever string is given, null included, with no validation.
		/// </summary>
		public virtual void setIdError(string idError)
		{
			this.idError = idError;
		}

		public virtual void setMensaje(string mensaje)
		{
			this.mensaje = mensaje;
		}

		public virtual string getIdError()
		{
			return idError;
		}

		public virtual string getMensaje()
		{
			return mensaje;
		}

		public virtual string getSaldoTotal()
		{
			return SaldoTotal;
		}

		public virtual void setSaldoTotal(string SaldoTotal)
		{
			this.SaldoTotal = SaldoTotal;
		}

		/// <summary>
		/// The credit and debit adjustments below are separate values; this class does not combine
		/// them with abonos or any other figure.
		/// </summary>
		public virtual string getAbonos()
		{
			return abonos;
		}

		public virtual void setAbonos(string abonos)
		{
			this.abonos = abonos;
		}

		public virtual string getAjusteCredito()
		{
			return ajusteCredito;
		}

		public virtual void setAjusteCredito(string ajusteCredito)
		{
			this.ajusteCredito = ajusteCredito;
		}

		public virtual string getAjusteDebito()
		{
			return ajusteDebito;
		}

		public virtual void setAjusteDebito(string ajusteDebito)
		{
			this.ajusteDebito = ajusteDebito;
		}

		public virtual string getComisiones()
		{
			return comisiones;
		}

		public virtual void setComisiones(string comisiones)
		{
			this.comisiones = comisiones;
		}

		public virtual string getDevolucionDinero()
		{
			return devolucionDinero;
		}

		public virtual void setDevolucionDinero(string devolucionDinero)
		{
			this.devolucionDinero = devolucionDinero;
		}

		public virtual string getEntregaDinero()
		{
			return entregaDinero;
		}

		public virtual void setEntregaDinero(string entregaDinero)
		{
			this.entregaDinero = entregaDinero;
		}

		public virtual string getIdComercio()
		{
			return idComercio;
		}

		public virtual void setIdComercio(string idComercio)
		{
			this.idComercio = idComercio;
		}

		public virtual string getIdFactura()
		{
			return idFactura;
		}

		public virtual void setIdFactura(string idFactura)
		{
			this.idFactura = idFactura;
		}

		public virtual string getOtrosCargos()
		{
			return otrosCargos;
		}

		public virtual void setOtrosCargos(string otrosCargos)
		{
			this.otrosCargos = otrosCargos;
		}

		public virtual string getPagos()
		{
			return pagos;
		}

		public virtual void setPagos(string pagos)
		{
			this.pagos = pagos;
		}

		public virtual string getSaldoInicial()
		{
			return saldoInicial;
		}

		public virtual void setSaldoInicial(string saldoInicial)
		{
			this.saldoInicial = saldoInicial;
		}

		public virtual string getTotalCorte()
		{
			return totalCorte;
		}

		public virtual void setTotalCorte(string totalCorte)
		{
			this.totalCorte = totalCorte;
		}

		public virtual string getValorCausado()
		{
			return valorCausado;
		}

		public virtual void setValorCausado(string valorCausado)
		{
			this.valorCausado = valorCausado;
		}

		/// <summary>
		/// Like every other getter here, this returns the stored string as is, or null if it was
		/// never set.
		/// </summary>
		public virtual string getVentasHastaHoy()
		{
			return ventasHastaHoy;
		}

		public virtual void setVentasHastaHoy(string ventasHastaHoy)
		{
			this.ventasHastaHoy = ventasHastaHoy;
		}
	}
}
