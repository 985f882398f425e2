/*
 * Serves as both request and result of GuardarGiro. The caller fills giroId, trace, terminal id,
 * point of sale, its key and the phone number. GuardarGiro returns a fresh instance with only
 * error, mensaje and, on success, idTransaccion set. Every field is a string and starts null.
 */
using System;

namespace com.bridator.obdarix.dto{
	public class GuardarGiroDTO : java.lang.Object{

		/// <summary>
		/// Sent zero-padded to eight characters in ISO field 8, so it must not be longer than eight
		/// characters.
		/// </summary>
		private string giroId;

		private string puntoVenta;

		/// <summary>
		/// Sent zero-padded to twelve characters in field 37; on success, the reply's field 37
		/// comes back as idTransaccion.
		/// </summary>
		private string trace;

		/// <summary>
		/// Holds the response code from field 39: "00" means success, and "90" is set locally when
		/// no reply arrived or an exception was caught.
		/// </summary>
		private string error;

		private string mensaje;

		private string idTransaccion;

		private string numeroCelular;

		private string idTerminal;

		/// <summary>
		/// Trimmed before it is sent in field 43, so leading or trailing spaces never reach the
		/// message.
		/// </summary>
		private string clavePuntoVenta;

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    159, 153, 136, 103, 103, 103, 103, 103, 103, 103, 
		    103
		})]
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		
		public GuardarGiroDTO(){
			this.giroId = null;
			this.puntoVenta = null;
			this.trace = null;
			this.error = null;
			this.mensaje = null;
			this.idTransaccion = null;
			this.numeroCelular = null;
			this.idTerminal = null;
			this.clavePuntoVenta = null;
		}

		public virtual string getGiroId(){
			return giroId;
		}

		public virtual string getTrace(){
			return trace;
		}

		public virtual string getIdTerminal(){
			return idTerminal;
		}

		public virtual string getPuntoVenta(){
			return puntoVenta;
		}

		public virtual string getClavePuntoVenta(){
			return clavePuntoVenta;
		}

		public virtual string getNumeroCelular(){
			return numeroCelular;
		}

		public virtual void setIdTransaccion(string idTransaccion){
			this.idTransaccion = idTransaccion;
		}

		public virtual void setError(string error){
			this.error = error;
		}

		public virtual void setMensaje(string mensaje){
			this.mensaje = mensaje;
		}

		public virtual void setClavePuntoVenta(string clavePuntoVenta){
			this.clavePuntoVenta = clavePuntoVenta;
		}

		public virtual void setIdTerminal(string idTerminal){
			this.idTerminal = idTerminal;
		}

		public virtual void setNumeroCelular(string numeroCelular){
			this.numeroCelular = numeroCelular;
		}

		public virtual string getError(){
			return error;
		}

		public virtual void setGiroId(string giroId){
			this.giroId = giroId;
		}

		public virtual string getIdTransaccion(){
			return idTransaccion;
		}

		public virtual string getMensaje(){
			return mensaje;
		}

		public virtual void setPuntoVenta(string puntoVenta){
			this.puntoVenta = puntoVenta;
		}

		public virtual void setTrace(string trace){
			this.trace = trace;
		}
	}
}
