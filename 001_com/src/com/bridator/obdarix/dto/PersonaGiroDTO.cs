/*
 * Describes a party to a transfer: document type and number, names, surnames, address, landline,
 * mobile and person type, all strings. It can be built empty and filled by setters, or built in
 * one call with all eight values. toString gives a short colon-separated identity line. The class
 * is not serializable itself, although ResponseGiroDTO holds it.
 */
using System;

namespace com.bridator.obdarix.dto{
	public class PersonaGiroDTO : java.lang.Object{

		private string tipoDocumento;

		private string numDoc;

		private string nombres;

		private string apellidos;

		private string direccion;

		private string telefonoFijo;

		private string celular;

		private string tipoPersona;

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    54, 102, 119, 119, 119, 109
		})]
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		public override string toString(){
			// Only four fields take part: numDoc "123", nombres "A", apellidos "B" and celular
			// "555" give "123:A:B:555". Document type, address, landline and person type are left
			// out, and a null field appears as "null".
			java.lang.StringBuffer stringBuffer = new java.lang.StringBuffer();
			stringBuffer.append(getNumDoc()).append(":");
			stringBuffer.append(getNombres()).append(":");
			stringBuffer.append(getApellidos()).append(":");
			stringBuffer.append(getCelular());
			return stringBuffer.toString();
		}

		/// <summary>
		/// Leaves all eight fields null until their setters run.
		/// </summary>
		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    159, 155, 102
		})]
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		public PersonaGiroDTO()
			: base()
		{
		}

		public virtual void setNombres(string nombres){
			this.nombres = nombres;
		}

		public virtual void setNumDoc(string numDoc){
			this.numDoc = numDoc;
		}

		public virtual void setApellidos(string apellidos){
			this.apellidos = apellidos;
		}

		public virtual void setCelular(string celular){
			this.celular = celular;
		}

		public virtual string getNumDoc(){
			return numDoc;
		}

		public virtual string getNombres(){
			return nombres;
		}

		public virtual string getApellidos(){
			return apellidos;
		}

		public virtual string getCelular(){
			return celular;
		}

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    159, 158, 104, 103, 103, 103, 104, 104, 104, 104, 
		    104
		})]
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		
		public PersonaGiroDTO(string tipoDocumento, string numDoc, string nombres, string apellidos, string direccion, string telefonoFijo, string celular, string tipoPersona){
			// Arguments are stored in parameter order with no trimming or checks, so swapping two
			// strings at the call site goes unnoticed.
			this.tipoDocumento = tipoDocumento;
			this.numDoc = numDoc;
			this.nombres = nombres;
			this.apellidos = apellidos;
			this.direccion = direccion;
			this.telefonoFijo = telefonoFijo;
			this.celular = celular;
			this.tipoPersona = tipoPersona;
		}

		public virtual string getDireccion(){
			return direccion;
		}

		public virtual void setDireccion(string direccion){
			this.direccion = direccion;
		}

		public virtual string getTelefonoFijo(){
			return telefonoFijo;
		}

		public virtual void setTelefonoFijo(string telefonoFijo){
			this.telefonoFijo = telefonoFijo;
		}

		public virtual string getTipoDocumento(){
			return tipoDocumento;
		}

		public virtual void setTipoDocumento(string tipoDocumento){
			this.tipoDocumento = tipoDocumento;
		}

		public virtual string getTipoPersona(){
			return tipoPersona;
		}

		public virtual void setTipoPersona(string tipoPersona){
			this.tipoPersona = tipoPersona;
		}
	}
}
