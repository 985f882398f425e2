/*
 * Carries the outcome of a payment-registration request: merchant id, amount, state, error code
 * and message. Each value is a string that starts as null and changes only through its setter.
 */
using java.lang;

namespace com.bridator.obdarix.dto
{
	public class RegistroAbonoDTO : java.lang.Object
	{
		private string idComercio;
		private string valor;
		private string estado;
		private string idError;
		private string mensaje;

		public RegistroAbonoDTO()
		{
			idComercio = null;
			valor = null;
			estado = null;
			idError = null;
			mensaje = null;
		}

		/// <summary>
		/// registrarAbono sets only idError and mensaje, so idComercio, valor and estado stay null
		/// unless a caller fills them.
		/// </summary>
		public virtual void setIdError(string idError)
		{
			this.idError = idError;
		}

		public virtual void setMensaje(string mensaje)
		{
			this.mensaje = mensaje;
		}

		public virtual string getEstado()
		{
			return estado;
		}

		public virtual void setEstado(string estado)
		{
			this.estado = estado;
		}

		public virtual string getIdComercio()
		{
			return idComercio;
		}

		public virtual void setIdComercio(string idComercio)
		{
			this.idComercio = idComercio;
		}

		public virtual string getIdError()
		{
			return idError;
		}

		public virtual string getMensaje()
		{
			return mensaje;
		}

		public virtual string getValor()
		{
			return valor;
		}

		public virtual void setValor(string valor)
		{
			this.valor = valor;
		}
	}
}
