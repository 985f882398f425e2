/*
 * Describes a money transfer: origin and destination offices, city, amount, freight and other
 * charges, sender and recipient, and free-text remarks. Unlike the quote and response DTOs, it is
 * not serializable. Its toString builds a colon-separated line from a fixed leading "0", the two
 * offices, the current date and the remarks, and leaves out the amounts, city and people.
 */
using System;

namespace com.bridator.obdarix.dto{
	public class GiroDTO : java.lang.Object{

		private string observaciones;

		private double flete;

		private double otros;

		private string ciudad;

		/// <summary>
		/// Both persons are held by reference, so changes made later through the caller's
		/// PersonaGiroDTO show up here too.
		/// </summary>
		private PersonaGiroDTO destinatario;

		private string oficina;

		private PersonaGiroDTO remitente;

		private double valor;

		private string oficinaDestino;

		public virtual double getValor(){
			return valor;
		}

		public virtual double getFlete(){
			return flete;
		}

		public virtual double getOtros(){
			return otros;
		}

		public virtual PersonaGiroDTO getRemitente(){
			return remitente;
		}

		public virtual PersonaGiroDTO getDestinatario(){
			return destinatario;
		}

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    53, 102, 107, 118, 119, 119, 124, 109
		})]
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		public override string toString(){
			java.lang.StringBuffer stringBuffer = new java.lang.StringBuffer();
			// The date is read from the clock at each call and is not stored, so the same object
			// yields different strings on different days.
			java.text.SimpleDateFormat simpleDateFormat = new java.text.SimpleDateFormat("MMddyyyy");
			// For oficina "12", oficinaDestino "34" and observaciones "x", the result is
			// "0:12:34:", then today's month, day and four-digit year as eight digits, then ":x".
			// A null field appears as the text "null".
			stringBuffer.append("0").append(":");
			stringBuffer.append(getOficina()).append(":");
			stringBuffer.append(getOficinaDestino()).append(":");
			stringBuffer.append(simpleDateFormat.format(new java.util.Date()))
				.append(":");
			stringBuffer.append(getObservaciones());
			return stringBuffer.toString();
		}

		public virtual string getOficina(){
			return oficina;
		}

		public virtual string getOficinaDestino(){
			return oficinaDestino;
		}

		public virtual string getObservaciones(){
			return observaciones;
		}

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    159, 169, 232, 61, 199
		})]
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		public GiroDTO()
			: base()
		{
			// Only observaciones is set explicitly. The other strings and the persons default to
			// null, and the amounts default to 0.0.
			this.observaciones = null;
		}

		public virtual void setObservaciones(string observaciones){
			this.observaciones = observaciones;
		}

		public virtual void setFlete(double flete){
			this.flete = flete;
		}

		public virtual void setOtros(double otros){
			this.otros = otros;
		}

		public virtual string getCiudad(){
			return ciudad;
		}

		public virtual void setCiudad(string ciudad){
			this.ciudad = ciudad;
		}

		public virtual void setDestinatario(PersonaGiroDTO destinatario){
			this.destinatario = destinatario;
		}

		public virtual void setOficina(string oficina){
			this.oficina = oficina;
		}

		public virtual void setRemitente(PersonaGiroDTO remitente){
			this.remitente = remitente;
		}

		public virtual void setValor(double valor){
			this.valor = valor;
		}

		public virtual void setOficinaDestino(string oficinaDestino){
			this.oficinaDestino = oficinaDestino;
		}
	}
}
