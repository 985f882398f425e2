/*
 * Carries the outcome of a transfer operation: transaction id, invoice, transfer key, transfer id,
 * state, error code, resolution, amount, and the sender and recipient. Every field starts null.
 * Like the other serializable DTOs, it implements both java.io.Serializable and .NET ISerializable
 * and hands the whole object to the runtime's Serialization helper in each direction.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.Serialization;
using ikvm.@internal;

namespace com.bridator.obdarix.dto{
	[Serializable]
	[global::IKVM.Attributes.Implements(new string[] {
		"java.io.Serializable"})]
	public class ResponseGiroDTO : java.lang.Object, ISerializable, java.io.Serializable.__Interface{

		private string idTransaccion;

		private string factura;

		private string claveGiro;

		private string idGiro;

		private string estado;

		// Holds a response code as a plain string; nothing in this class interprets it.
		private string error;

		private string resolucion;

		// The amount is kept as text here, while GiroDTO keeps its amount as a double, so moving a
		// value between them needs an explicit conversion.
		private string valor;

		// Both persons are stored by reference, not copied, so a later change through the caller's
		// object shows up here.
		private PersonaGiroDTO destinatario;

		private PersonaGiroDTO remitente;

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    159, 153, 104, 103, 103, 103, 103, 103, 103, 103, 
		    103, 103
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		
		public ResponseGiroDTO(){
			this.idTransaccion = null;
			this.factura = null;
			this.claveGiro = null;
			this.idGiro = null;
			this.estado = null;
			this.error = null;
			this.resolucion = null;
			this.valor = null;
			this.destinatario = null;
			this.remitente = null;
		}

		public virtual void setEstado(string estado){
			this.estado = estado;
		}

		public virtual void setIdTransaccion(string idTransaccion){
			this.idTransaccion = idTransaccion;
		}

		public virtual void setIdGiro(string idGiro){
			this.idGiro = idGiro;
		}

		public virtual void setFactura(string factura){
			this.factura = factura;
		}

		public virtual void setClaveGiro(string claveGiro){
			this.claveGiro = claveGiro;
		}

		public virtual void setResolucion(string resolucion){
			this.resolucion = resolucion;
		}

		public virtual void setError(string error){
			this.error = error;
		}

		public virtual void setValor(string valor){
			this.valor = valor;
		}

		public virtual void setRemitente(PersonaGiroDTO remitente){
			this.remitente = remitente;
		}

		public virtual void setDestinatario(PersonaGiroDTO destinatario){
			this.destinatario = destinatario;
		}

		public virtual PersonaGiroDTO getDestinatario(){
			return destinatario;
		}

		public virtual PersonaGiroDTO getRemitente(){
			return remitente;
		}

		public virtual string getValor(){
			return valor;
		}

		public virtual string getResolucion(){
			return resolucion;
		}

		public virtual string getError(){
			return error;
		}

		public virtual string getEstado(){
			return estado;
		}

		public virtual string getClaveGiro(){
			return claveGiro;
		}

		public virtual string getFactura(){
			return factura;
		}

		public virtual string getIdGiro(){
			return idGiro;
		}

		public virtual string getIdTransaccion(){
			return idTransaccion;
		}

		// The protected virtual form lets a subclass extend what is written; the explicit
		// interface method below only forwards to it.
		[global::IKVM.Attributes.HideFromJava]
		[System.Security.SecurityCritical]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context){
			Serialization.writeObject(this, info);
		}

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			GetObjectData(info, context);
		}

		// This is the deserialization constructor. The public constructor's null assignments do
		// not run, so fields hold whatever readObject restores.
		[global::IKVM.Attributes.HideFromJava]
		protected ResponseGiroDTO(SerializationInfo info, StreamingContext context)
		{
			Serialization.readObject(this, info);
		}
	}
}
