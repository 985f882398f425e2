/*
 * Carries the outcome of a Prestamos call. It holds the reply code from field 39 (or 99 when no
 * reply arrives), the transaction id parsed from field 37 on success and the error text from field
 * 63 or a fixed message. Serialization is delegated to IKVM's Serialization helper as in
 * PrestamoRequestDTO.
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
	public class PrestamoResponseDTO : java.lang.Object, ISerializable, Serializable.__Interface
	{
		// Stays 0 unless the reply code is "00" and field 37 parses as an integer.
		private int idTransaccion;

		private string response;

		// Set only when the code is not "00" or no reply came, so it stays null on success.
		private string error;

		public PrestamoResponseDTO()
		{
			idTransaccion = 0;
			response = null;
			error = null;
		}

		public virtual void setResponse(string response)
		{
			this.response = response;
		}

		public virtual void setIdTransaccion(int idTransaccion)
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

		public virtual int getIdTransaccion()
		{
			return idTransaccion;
		}

		public virtual string getResponse()
		{
			return response;
		}

		[HideFromJava]
		public static implicit operator Serializable(PrestamoResponseDTO value)
		{
			return Serializable.Cast(value);
		}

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
		protected PrestamoResponseDTO(SerializationInfo info, StreamingContext context)
		{
			Serialization.readObject(this, info);
		}
	}
}
