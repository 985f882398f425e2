/*
 * Carries eleven values, nine strings and two ints, in a mutable object with one virtual getter
 * and setter per field and no validation. Construction leaves most strings null and both ints 0.
 * Three string fields start with non-null defaults, so their getters return a value even when no
 * setter was called. Serialization works as in the other holders here: .NET ISerializable calls go
 * through IKVM's writeObject and readObject, and the implicit operator wraps an instance as
 * Serializable.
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
	public class PersonaSubsidioDTO : java.lang.Object, ISerializable, Serializable.__Interface
	{
		private string cedula;
		private string nombres;
		private string apellidos;
		private string direccion;
		private string numero;
		// This is a plain int, so it cannot be null. It reads 0 until setValor is called, and any
		// int, negative included, is accepted.
		private int valor;
		private int idSubsidio;
		private string poder;
		private string nombreTercero;
		private string cedulaTercero;
		private string error;

		[LineNumberTable(new byte[]
		{
			159, 153, 104, 103, 103, 103, 103, 103, 103, 103,
			107, 107, 107
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public PersonaSubsidioDTO()
		{
			cedula = null;
			nombres = null;
			apellidos = null;
			direccion = null;
			numero = null;
			valor = 0;
			idSubsidio = 0;
			// These three defaults differ from the null used for the other strings. getPoder
			// returns the string "0", and getNombreTercero and getCedulaTercero return an empty
			// string until set. A later setter call with null still replaces them, so callers
			// cannot rely on a non-null result.
			poder = "0";
			nombreTercero = "";
			cedulaTercero = "";
			error = null;
		}

		public virtual void setIdSubsidio(int idSubsidio)
		{
			this.idSubsidio = idSubsidio;
		}

		public virtual void setNombres(string nombres)
		{
			this.nombres = nombres;
		}

		public virtual void setApellidos(string apellidos)
		{
			this.apellidos = apellidos;
		}

		public virtual void setValor(int valor)
		{
			this.valor = valor;
		}

		public virtual void setError(string error)
		{
			this.error = error;
		}

		public virtual int getValor()
		{
			return valor;
		}

		public virtual int getIdSubsidio()
		{
			return idSubsidio;
		}

		public virtual string getCedula()
		{
			return cedula;
		}

		public virtual string getPoder()
		{
			return poder;
		}

		public virtual string getNombreTercero()
		{
			return nombreTercero;
		}

		public virtual string getCedulaTercero()
		{
			return cedulaTercero;
		}

		public virtual string getError()
		{
			return error;
		}

		public virtual void setCedulaTercero(string cedulaTercero)
		{
			this.cedulaTercero = cedulaTercero;
		}

		public virtual void setNombreTercero(string nombreTercero)
		{
			this.nombreTercero = nombreTercero;
		}

		public virtual void setPoder(string poder)
		{
			this.poder = poder;
		}

		public virtual string getApellidos()
		{
			return apellidos;
		}

		public virtual void setCedula(string cedula)
		{
			this.cedula = cedula;
		}

		public virtual string getDireccion()
		{
			return direccion;
		}

		public virtual void setDireccion(string direccion)
		{
			this.direccion = direccion;
		}

		public virtual string getNombres()
		{
			return nombres;
		}

		public virtual string getNumero()
		{
			return numero;
		}

		public virtual void setNumero(string numero)
		{
			this.numero = numero;
		}

		[HideFromJava]
		public static implicit operator Serializable(PersonaSubsidioDTO obj)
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
		protected PersonaSubsidioDTO(SerializationInfo info, StreamingContext context)
		{
			// The public constructor's defaults, including the "0" and empty strings, do not run
			// here, so every field value comes from readObject.
			ikvm.@internal.Serialization.readObject(this, info);
		}
	}
}
