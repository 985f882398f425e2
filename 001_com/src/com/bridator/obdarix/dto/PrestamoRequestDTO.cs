/*
 * Holds the value, user and key strings that Prestamos copies into message fields 4, 62 and 63.
 * Each starts null until its setter is called. .NET serialization goes through IKVM's
 * Serialization helper, which reads and writes the same fields as Java serialization.
 */
using System;
using System.Runtime.Serialization;
using ikvm.@internal;
using IKVM.Attributes;
using IKVM.Runtime;
using java.io;
using java.lang;

namespace com.bridator.obdarix.dto
{
	[Implements(new string[] { "java.io.Serializable" })]
	[System.Serializable]
	public class PrestamoRequestDTO : java.lang.Object, ISerializable, Serializable.__Interface
	{
		// Prestamos appends "00" to it and zero-pads the result to 12 characters for field 4.
		private string valor;

		private string usuario;

		private string clave;

		public virtual string getValor()
		{
			return valor;
		}

		public virtual string getUsuario()
		{
			return usuario;
		}

		public virtual string getClave()
		{
			return clave;
		}

		public PrestamoRequestDTO()
		{
			valor = null;
			usuario = null;
			clave = null;
		}

		public virtual void setClave(string clave)
		{
			this.clave = clave;
		}

		public virtual void setUsuario(string usuario)
		{
			this.usuario = usuario;
		}

		public virtual void setValor(string valor)
		{
			this.valor = valor;
		}

		[HideFromJava]
		public static implicit operator Serializable(PrestamoRequestDTO value)
		{
			return Serializable.Cast(value);
		}

		// Writes the fields through IKVM's Serialization helper, and the protected constructor
		// below reads them back the same way.
		[HideFromJava]
		[System.Security.SecurityCritical]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			Serialization.writeObject(this, info);
		}

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			GetObjectData(info, context);
		}

		[HideFromJava]
		protected PrestamoRequestDTO(SerializationInfo info, StreamingContext context)
		{
			Serialization.readObject(this, info);
		}
	}
}
