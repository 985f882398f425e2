/*
 * Holds a terminal id and an encrypted data string; DynamicKeyExchange fills one and writes it as
 * JSON through Jackson, which reads these getters. The class is marked both Java Serializable and
 * .NET serializable. The ISerializable hook and the protected constructor hand the object's state
 * to IKVM's Serialization helpers, which write it to or read it from the SerializationInfo.
 */
using ikvm.@internal;
using IKVM.Attributes;
using IKVM.Runtime;
using java.io;
using java.lang;
using java.util.logging;
using System.Runtime.CompilerServices;
using System.Runtime.Serialization;
using System.Security;

namespace com.bridator.obdarix.dto
{
	[Implements(new string[]
	{
		"java.io.Serializable"
	})]
	[System.Serializable]
	public class UrlDTO : Object, ISerializable, Serializable.__Interface
	{
		[MethodImpl(MethodImplOptions.NoInlining)]
		public UrlDTO()
		{
			idTerminal = null;
			data = null;
		}

		public virtual void setIdTerminal(string idTerminal)
		{
			this.idTerminal = idTerminal;
		}

		public virtual void setData(string data)
		{
			this.data = data;
		}

		public virtual string getIdTerminal()
		{
			return idTerminal;
		}

		public virtual string getData()
		{
			return data;
		}

		[HideFromJava]
		[SecurityCritical]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			// Writes the object's state into info through the IKVM helper instead of adding fields
			// one by one.
			ikvm.@internal.Serialization.writeObject(this, info);
		}

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			GetObjectData(info, context);
		}

		[HideFromJava]
		protected UrlDTO(SerializationInfo info, StreamingContext context)
		{
			// Rebuilds the state from info when .NET deserializes the object.
			ikvm.@internal.Serialization.readObject(this, info);
		}

		private string idTerminal;

		private string data;
	}
}
