/*
 * Holds three string values in a mutable object whose setters store any argument, null included,
 * without checks, and whose getters return the stored reference unchanged. The class takes part in
 * two serialization systems. It is marked java.io.Serializable for the Java side. For .NET
 * ISerializable, GetObjectData hands the instance to IKVM's writeObject, and the protected
 * constructor restores it through readObject. An implicit conversion wraps an instance in the
 * Serializable type so it can be passed where that type is expected.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.Serialization;
using System.Security;
using IKVM.Attributes;
using IKVM.Runtime;
using java.io;


namespace com.bridator.obdarix.dto
{
	[Implements(new string[] { "java.io.Serializable" })]
	[Serializable]
	public class PagoSubsidioDTO : java.lang.Object, ISerializable, Serializable.__Interface
	{
		private string idTransaccion;
		private string estado;
		private string error;

		[LineNumberTable(new byte[]
		{
			159, 153, 104, 103, 103
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public PagoSubsidioDTO()
		{
			idTransaccion = null;
			estado = null;
			error = null;
		}

		public virtual void setEstado(string estado)
		{
			this.estado = estado;
		}

		public virtual void setIdTransaccion(string idTransaccion)
		{
			this.idTransaccion = idTransaccion;
		}

		public virtual void setError(string error)
		{
			this.error = error;
		}

		public virtual string getError()
		{
			return error;
		}

		public virtual string getEstado()
		{
			return estado;
		}

		public virtual string getIdTransaccion()
		{
			return idTransaccion;
		}

		[HideFromJava]
		public static implicit operator Serializable(PagoSubsidioDTO obj)
		{
			return new Serializable(obj);
		}

		[SecurityCritical]
		[HideFromJava]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			ikvm.@internal.Serialization.writeObject(this, info);
		}

		void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
		{
			this.GetObjectData(p0, p1);
		}

		[HideFromJava]
		protected PagoSubsidioDTO(SerializationInfo info, StreamingContext context)
		{
			// This constructor runs instead of the public one during .NET deserialization, so the
			// field values come only from readObject.
			ikvm.@internal.Serialization.readObject(this, info);
		}
	}
}
