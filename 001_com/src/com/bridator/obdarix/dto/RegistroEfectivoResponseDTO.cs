/*
 * Stores three string values in a mutable object. The setters keep whatever they are given, null
 * included, and the getters hand it back unchanged, with all three null right after construction.
 * For .NET serialization the explicit ISerializable method forwards to the protected virtual
 * GetObjectData, which writes through IKVM's writeObject, and the protected constructor reads the
 * values back with readObject. The implicit operator wraps an instance as Serializable.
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
	public class RegistroEfectivoResponseDTO : java.lang.Object, ISerializable, Serializable.__Interface
	{
		private string id;
		private string response;
		private string error;

		[LineNumberTable(new byte[]
		{
			159, 153, 104, 103, 103
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public RegistroEfectivoResponseDTO()
		{
			id = null;
			response = null;
			error = null;
		}

		public virtual void setResponse(string response)
		{
			this.response = response;
		}

		public virtual void setError(string error)
		{
			this.error = error;
		}

		public virtual string getError()
		{
			return error;
		}

		public virtual string getId()
		{
			return id;
		}

		public virtual void setId(string id)
		{
			this.id = id;
		}

		public virtual string getResponse()
		{
			return response;
		}

		[HideFromJava]
		public static implicit operator Serializable(RegistroEfectivoResponseDTO obj)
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
			// Forwarding to the virtual method lets a subclass override what gets written.
			this.GetObjectData(p0, p1);
		}

		[HideFromJava]
		protected RegistroEfectivoResponseDTO(SerializationInfo info, StreamingContext context)
		{
			ikvm.@internal.Serialization.readObject(this, info);
		}
	}
}
