/*
 * Holds six string values in a mutable object, each null after construction and replaceable
 * through its own setter without validation. No field is derived from another, so each getter
 * reports the last value set, or null. Serialization is split the same way as in the other
 * holders: GetObjectData writes through IKVM's writeObject, and the protected constructor restores
 * the fields through readObject.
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
	public class SubsidioDTO : java.lang.Object, ISerializable, Serializable.__Interface
	{
		private string idTransaccion;
		private string nombres;
		// This field is a string here, unlike the int field of the same name in
		// PersonaSubsidioDTO. Any text is accepted, and moving a value between the two types needs
		// an explicit conversion.
		private string valor;
		private string ciudad;
		private string departamento;
		private string cedula;

		[LineNumberTable(new byte[]
		{
			159, 153, 104, 103, 103, 103, 103, 103
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public SubsidioDTO()
		{
			idTransaccion = null;
			nombres = null;
			valor = null;
			ciudad = null;
			departamento = null;
			cedula = null;
		}

		public virtual void setIdTransaccion(string idTransaccion)
		{
			this.idTransaccion = idTransaccion;
		}

		public virtual void setValor(string valor)
		{
			this.valor = valor;
		}

		public virtual void setNombres(string nombres)
		{
			this.nombres = nombres;
		}

		public virtual void setCedula(string cedula)
		{
			this.cedula = cedula;
		}

		public virtual void setDepartamento(string departamento)
		{
			this.departamento = departamento;
		}

		public virtual void setCiudad(string ciudad)
		{
			this.ciudad = ciudad;
		}

		public virtual string getCedula()
		{
			return cedula;
		}

		public virtual string getCiudad()
		{
			return ciudad;
		}

		public virtual string getDepartamento()
		{
			return departamento;
		}

		public virtual string getIdTransaccion()
		{
			return idTransaccion;
		}

		public virtual string getNombres()
		{
			return nombres;
		}

		public virtual string getValor()
		{
			return valor;
		}

		[HideFromJava]
		public static implicit operator Serializable(SubsidioDTO obj)
		{
			return new Serializable(obj);
		}

		[SecurityCritical]
		[HideFromJava]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			// This method is reached through the explicit ISerializable implementation below, so
			// an override in a subclass takes effect.
			ikvm.@internal.Serialization.writeObject(this, info);
		}

		void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
		{
			this.GetObjectData(p0, p1);
		}

		[HideFromJava]
		protected SubsidioDTO(SerializationInfo info, StreamingContext context)
		{
			ikvm.@internal.Serialization.readObject(this, info);
		}
	}
}
