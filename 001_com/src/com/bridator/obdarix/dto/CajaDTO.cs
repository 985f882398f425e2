/*
 * Holds a cash-box state: cash and limit as text, an armed flag, a status and a message, each with
 * a plain getter and setter. It implements both java.io.Serializable and .NET ISerializable, and
 * both serialization paths hand the whole object to the runtime's Serialization helper rather than
 * listing fields.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.Serialization;
using ikvm.@internal;

namespace com.bridator.obdarix.dto{
	[Serializable]
	[global::IKVM.Attributes.Implements(new string[] {
		"java.io.Serializable"})]
	public class CajaDTO : java.lang.Object, ISerializable, java.io.Serializable.__Interface{

		private string efectivo;

		private string limite;

		private bool armado;

		private string mensaje;

		private string estado;

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    159, 153, 104, 103, 103, 103, 103
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		
		public CajaDTO(){
			// Every string starts null and armado starts false, so a getter called before its
			// setter returns null or false.
			this.efectivo = null;
			this.limite = null;
			this.armado = false;
			this.mensaje = null;
			this.estado = null;
		}

		public virtual void setEstado(string estado){
			this.estado = estado;
		}

		public virtual void setEfectivo(string efectivo){
			this.efectivo = efectivo;
		}

		public virtual void setLimite(string limite){
			this.limite = limite;
		}

		public virtual void setArmado(bool armado){
			bool b = armado;
			this.armado = b;
		}

		public virtual void setMensaje(string mensaje){
			this.mensaje = mensaje;
		}

		public virtual string getEstado(){
			return estado;
		}

		public virtual string getMensaje(){
			return mensaje;
		}

		public virtual bool isArmado(){
			return armado;
		}

		public virtual string getEfectivo(){
			return efectivo;
		}

		public virtual string getLimite(){
			return limite;
		}

		[global::IKVM.Attributes.HideFromJava]
		[System.Security.SecurityCritical]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context){
			Serialization.writeObject(this, info);
		}

		// The explicit interface method forwards to the protected virtual one, so a subclass can
		// override what is written.
		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			GetObjectData(info, context);
		}

		// This is the deserialization constructor. Fields are restored by
		// Serialization.readObject, not by the public constructor's defaults.
		[global::IKVM.Attributes.HideFromJava]
		protected CajaDTO(SerializationInfo info, StreamingContext context)
		{
			Serialization.readObject(this, info);
		}
	}
}
