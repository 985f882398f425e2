/*
 * Holds the user, password and hwid strings through plain getters and setters with no validation,
 * and is serializable in both Java and .NET. Every field starts as null. For .NET serialization,
 * GetObjectData and the protected constructor pass the object to IKVM's Java serialization
 * helpers, which read and write its fields.
 */
using System;
using System.Runtime.Serialization;
using ikvm.runtime;
using IKVM.Attributes;
using System.Runtime.CompilerServices;
using System.Security;
using ikvm.@internal;

namespace com.bridator.secure.util.dto
{
	[Serializable]
	[Implements(new string[] { "java.io.Serializable" })]
	public class UserLoginDTO : java.lang.Object, ISerializable, java.io.Serializable.__Interface
	{
		private string user;

		private string password;

		private string hwid;

		[LineNumberTable(new byte[] { 159, 155, 104, 103, 103 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public UserLoginDTO()
		{
			this.user = null;
			this.password = null;
			this.hwid = null;
		}

		public virtual string getUser()
		{
			return this.user;
		}

		public virtual void setUser(string user)
		{
			this.user = user;
		}

		public virtual string getPassword()
		{
			return this.password;
		}

		public virtual void setPassword(string password)
		{
			this.password = password;
		}

		public virtual string getHwid()
		{
			return this.hwid;
		}

		public virtual void setHwid(string hwid)
		{
			this.hwid = hwid;
		}

		[HideFromJava]
		[SecurityCritical]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			// Writes the Java fields into info, so both serialization systems see the same three
			// strings.
			ikvm.@internal.Serialization.writeObject(this, info);
		}

		void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
		{
			this.GetObjectData(p0, p1);
		}

		[HideFromJava]
		public static implicit operator java.io.Serializable(UserLoginDTO source)
		{
			java.io.Serializable serializable;
			// The implicit conversion wraps the object so it can be passed wherever
			// java.io.Serializable is expected.
			serializable.__n419d09ce27d40ccf8a2fb2a7 = source;
			return serializable;
		}

		[HideFromJava]
		protected UserLoginDTO(SerializationInfo info, StreamingContext context)
		{
			// Fills user, password and hwid back from info when a serialized object is read.
			ikvm.@internal.Serialization.readObject(this, info);
		}
	}
}
