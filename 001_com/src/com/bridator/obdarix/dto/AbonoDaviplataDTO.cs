/*
 * Carries one cash deposit through abonoEfectivo: callers fill the request fields through the
 * setters, and the method reads them to build the ISO message, then writes estado, mensaje and
 * idTransaccion back into a new instance. Every field is a nullable string. The class supports
 * both Java and .NET serialization by delegating to the IKVM serialization helpers.
 */
using System;
using System.Runtime.Serialization;
using System.Security;
using IKVM.Attributes;
using ikvm.@internal;
using IKVM.Runtime;
using java.io;
using java.lang;

namespace com.bridator.obdarix.dto
{
	[Serializable]
	[Implements(new string[]
	{
		"java.io.Serializable"
	})]
	public class AbonoDaviplataDTO : global::System.Object, ISerializable, Serializable.__Interface
	{
		private string comercioId;

		private string puntodeventaId;

		private string terminalId;

		// Sent trimmed in ISO field 43.
		private string clave;

		private string numeroCuenta;

		private string tipoProducto;

		private string documento;

		private string numeroCelularDepositante;

		private string tipoDocumento;

		// Whole-unit amount as text; abonoEfectivo parses it as a long and multiplies it by 100.
		private string valor;

		// "00" on approval, "90" with no reply, "91" after an exception, otherwise the host's
		// field 39 code.
		private string estado;

		private string mensaje;

		private string idTransaccion;

		private string numeroAutorizacion;

		// Sent trimmed as ISO field 37; on approval the reply's field 37 comes back as
		// idTransaccion.
		private string trace;

		public AbonoDaviplataDTO()
		{
			comercioId = null;
			puntodeventaId = null;
			terminalId = null;
			clave = null;
			numeroCuenta = null;
			tipoProducto = null;
			documento = null;
			numeroCelularDepositante = null;
			tipoDocumento = null;
			valor = null;
			estado = null;
			mensaje = null;
			idTransaccion = null;
			numeroAutorizacion = null;
			trace = null;
		}

		public virtual string getValor()
		{
			return valor;
		}

		public virtual string getNumeroCuenta()
		{
			return numeroCuenta;
		}

		public virtual string getTipoProducto()
		{
			return tipoProducto;
		}

		public virtual string getComercioId()
		{
			return comercioId;
		}

		public virtual string getTrace()
		{
			return trace;
		}

		public virtual string getTerminalId()
		{
			return terminalId;
		}

		public virtual string getPuntodeventaId()
		{
			return puntodeventaId;
		}

		public virtual string getClave()
		{
			return clave;
		}

		public virtual string getDocumento()
		{
			return documento;
		}

		public virtual string getTipoDocumento()
		{
			return tipoDocumento;
		}

		public virtual string getNumeroCelularDepositante()
		{
			return numeroCelularDepositante;
		}

		public virtual void setEstado(string estado)
		{
			this.estado = estado;
		}

		public virtual void setIdTransaccion(string idTransaccion)
		{
			this.idTransaccion = idTransaccion;
		}

		public virtual void setMensaje(string mensaje)
		{
			this.mensaje = mensaje;
		}

		public virtual void setTrace(string trace)
		{
			this.trace = trace;
		}

		public virtual string getEstado()
		{
			return estado;
		}

		public virtual string getMensaje()
		{
			return mensaje;
		}

		public virtual string getIdTransaccion()
		{
			return idTransaccion;
		}

		public virtual string getNumeroAutorizacion()
		{
			return numeroAutorizacion;
		}

		public virtual void setNumeroAutorizacion(string numeroAutorizacion)
		{
			this.numeroAutorizacion = numeroAutorizacion;
		}

		public virtual void setComercioId(string comercioId)
		{
			this.comercioId = comercioId;
		}

		public virtual void setPuntodeventaId(string puntodeventaId)
		{
			this.puntodeventaId = puntodeventaId;
		}

		public virtual void setTerminalId(string terminalId)
		{
			this.terminalId = terminalId;
		}

		public virtual void setClave(string clave)
		{
			this.clave = clave;
		}

		public virtual void setNumeroCuenta(string numeroCuenta)
		{
			this.numeroCuenta = numeroCuenta;
		}

		public virtual void setTipoProducto(string tipoProducto)
		{
			this.tipoProducto = tipoProducto;
		}

		public virtual void setDocumento(string documento)
		{
			this.documento = documento;
		}

		public virtual void setNumeroCelularDepositante(string numeroCelularDepositante)
		{
			this.numeroCelularDepositante = numeroCelularDepositante;
		}

		public virtual void setTipoDocumento(string tipoDocumento)
		{
			this.tipoDocumento = tipoDocumento;
		}

		public virtual void setValor(string valor)
		{
			this.valor = valor;
		}

		// .NET serialization writes the Java-visible state through IKVM's writeObject helper.
		[HideFromJava]
		[SecurityCritical]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			ikvm.@internal.Serialization.writeObject(this, info);
		}

		// The explicit interface method forwards to the protected virtual one, so subclasses can
		// override serialization.
		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			GetObjectData(info, context);
		}

		// Deserialization constructor, the reverse of GetObjectData, which restores the fields
		// through readObject.
		[HideFromJava]
		protected AbonoDaviplataDTO(SerializationInfo info, StreamingContext context)
		{
			ikvm.@internal.Serialization.readObject(this, info);
		}
	}
}
