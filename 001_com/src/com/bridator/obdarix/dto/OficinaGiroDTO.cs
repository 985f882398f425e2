/*
 * Pairs an office code with its description, both strings that start null, with a getter and
 * setter for each. It is serializable for Java and .NET alike: both paths pass the whole object to
 * the runtime's Serialization helper. The protected constructor rebuilds it from a
 * SerializationInfo without applying the public constructor's null defaults.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.Serialization;
using ikvm.@internal;

namespace com.bridator.obdarix.dto{
	[Serializable]
	[global::IKVM.Attributes.Implements(new string[] {
		"java.io.Serializable"})]
	public class OficinaGiroDTO : java.lang.Object, ISerializable, java.io.Serializable.__Interface{

		private string codigo;

		private string descripcion;

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    159, 153, 104, 103
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		
		public OficinaGiroDTO(){
			this.codigo = null;
			this.descripcion = null;
		}

		public virtual void setCodigo(string codigo){
			this.codigo = codigo;
		}

		public virtual void setDescripcion(string descripcion){
			this.descripcion = descripcion;
		}

		public virtual string getCodigo(){
			return codigo;
		}

		public virtual string getDescripcion(){
			return descripcion;
		}

		[global::IKVM.Attributes.HideFromJava]
		[System.Security.SecurityCritical]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context){
			Serialization.writeObject(this, info);
		}

		// Forwards to the protected virtual method, so a subclass override also applies to .NET
		// serialization.
		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			GetObjectData(info, context);
		}

		[global::IKVM.Attributes.HideFromJava]
		protected OficinaGiroDTO(SerializationInfo info, StreamingContext context)
		{
			Serialization.readObject(this, info);
		}
	}
}
