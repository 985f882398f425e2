/*
 * Carries one withdrawal both ways: the caller sets the inputs (phone, OTP, amount, terminal, user
 * key, merchant, point of sale), and DaviplataRetiro.RetiroEfectivo returns a fresh instance whose
 * result fields hold the code, message, transaction id, approval code and date-time. Every field
 * starts null, and the accessors are plain get/set pairs with no validation.
 */
namespace com.bridator.obdarix.dto
{
	public class RetiroEfectivoDaviPlataDTO : java.lang.Object
	{
		private string numCelular;
		private string otp;
		/// <summary>
		/// Whole units as text; RetiroEfectivo trims it and multiplies it by 100 for field 4, so
		/// "250" is sent as "000000025000".
		/// </summary>
		private string valorRetirar;
		private string terminal;
		private string claveUsuario;
		/// <summary>
		/// The reply's field 39 code, or "90" when no reply came and "99" after an exception; only
		/// with "00" are the id, approval code and date-time filled.
		/// </summary>
		private string error;
		private string mensaje;
		private string comercio;
		private string idTransaccion;
		private string codigoaprobacion;
		private string fechahora;
		private string puntodeventa;

		/// <summary>
		/// RetiroEfectivo trims each of the seven input fields without a null check, so callers set
		/// every input before sending.
		/// </summary>
		public RetiroEfectivoDaviPlataDTO()
		{
			numCelular = null;
			otp = null;
			valorRetirar = null;
			terminal = null;
			claveUsuario = null;
			error = null;
			mensaje = null;
			comercio = null;
			idTransaccion = null;
			codigoaprobacion = null;
			fechahora = null;
			puntodeventa = null;
		}

		public virtual string getValorRetirar()
		{
			return valorRetirar;
		}

		public virtual string getOtp()
		{
			return otp;
		}

		public virtual string getComercio()
		{
			return comercio;
		}

		public virtual string getTerminal()
		{
			return terminal;
		}

		public virtual string getPuntodeventa()
		{
			return puntodeventa;
		}

		public virtual string getClaveUsuario()
		{
			return claveUsuario;
		}

		public virtual string getNumCelular()
		{
			return numCelular;
		}

		public virtual void setIdTransaccion(string idTransaccion)
		{
			this.idTransaccion = idTransaccion;
		}

		public virtual void setFechaHora(string fechahora)
		{
			this.fechahora = fechahora;
		}

		public virtual void setCodigoAprobacion(string codigoaprobacion)
		{
			this.codigoaprobacion = codigoaprobacion;
		}

		public virtual void setError(string error)
		{
			this.error = error;
		}

		public virtual void setMensaje(string mensaje)
		{
			this.mensaje = mensaje;
		}

		public virtual string getFechaHora()
		{
			return fechahora;
		}

		public virtual string getCodigoAprobacion()
		{
			return codigoaprobacion;
		}

		public virtual string getIdTransaccion()
		{
			return idTransaccion;
		}

		public virtual void setComercio(string comercio)
		{
			this.comercio = comercio;
		}

		public virtual void setPuntodeventa(string puntodeventa)
		{
			this.puntodeventa = puntodeventa;
		}

		public virtual string getError()
		{
			return error;
		}

		public virtual string getMensaje()
		{
			return mensaje;
		}

		public virtual void setTerminal(string terminal)
		{
			this.terminal = terminal;
		}

		public virtual void setClaveUsuario(string claveUsuario)
		{
			this.claveUsuario = claveUsuario;
		}

		public virtual void setNumCelular(string numCelular)
		{
			this.numCelular = numCelular;
		}

		public virtual void setOtp(string otp)
		{
			this.otp = otp;
		}

		public virtual void setValorRetirar(string valorRetirar)
		{
			this.valorRetirar = valorRetirar;
		}
	}
}
