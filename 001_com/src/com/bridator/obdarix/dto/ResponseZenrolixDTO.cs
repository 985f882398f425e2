/*
 * Carries six strings, each with a setter and a getter that store or return it unchanged. It
 * supports serialization through writeObject and readObject in the same way as the other
 * serializable DTOs.
 */
namespace com.bridator.obdarix.dto
{
	/// <summary>
	/// The Serializable attribute and ISerializable send .NET serialization through GetObjectData
	/// and the protected constructor.
	/// </summary>
	[global::System.Serializable]
	[global::IKVM.Attributes.Implements(new string[]
	{
		"java.io.Serializable"
	})]
	public class ResponseZenrolixDTO : global::java.lang.Object, global::java.io.Serializable.__Interface, global::System.Runtime.Serialization.ISerializable
	{
		private string idTransaccion;
		private string talon;
		private string estado;
		private string error;
		// fecha and hora are separate text fields, and nothing combines or validates them. A
		// caller needing a single timestamp must join and parse them itself.
		private string fecha;
		private string hora;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[global::IKVM.Attributes.LineNumberTable(new byte[]
		{
			159,
			153,
			104,
			103,
			103,
			103,
			103,
			103
		})]
		public ResponseZenrolixDTO()
		{
			global::com.bridator.obdarix.dto.ResponseZenrolixDTO _ = this;
			// getError returns null until setError is called, since the constructor nulls it along
			// with the rest.
			this.idTransaccion = null;
			this.talon = null;
			this.estado = null;
			this.error = null;
			this.fecha = null;
			this.hora = null;
		}
		public virtual void setEstado(string estado)
		{
			this.estado = estado;
		}
		public virtual void setIdTransaccion(string idTransaccion)
		{
			this.idTransaccion = idTransaccion;
		}
		public virtual void setTalon(string talon)
		{
			this.talon = talon;
		}
		public virtual void setFecha(string fecha)
		{
			this.fecha = fecha;
		}
		public virtual void setHora(string hora)
		{
			this.hora = hora;
		}
		public virtual void setError(string error)
		{
			this.error = error;
		}
		public virtual string getFecha()
		{
			return this.fecha;
		}
		public virtual string getHora()
		{
			return this.hora;
		}
		public virtual string getError()
		{
			return this.error;
		}
		public virtual string getEstado()
		{
			return this.estado;
		}
		public virtual string getIdTransaccion()
		{
			return this.idTransaccion;
		}
		public virtual string getTalon()
		{
			return this.talon;
		}
		// Returns a new java.io.Serializable wrapper around this object.
		[global::IKVM.Attributes.HideFromJava]
		public static implicit operator global::java.io.Serializable(global::com.bridator.obdarix.dto.ResponseZenrolixDTO A_0)
		{
			return new global::java.io.Serializable(A_0);
		}
		[global::IKVM.Attributes.HideFromJava]
		[global::System.Security.SecurityCritical]
		protected virtual void GetObjectData(global::System.Runtime.Serialization.SerializationInfo A_0, global::System.Runtime.Serialization.StreamingContext A_1)
		{
			// Writes the fields into A_0 through writeObject. The context A_1 is not used.
			global::ikvm.@internal.Serialization.writeObject(this, A_0);
		}
		void global::System.Runtime.Serialization.ISerializable.GetObjectData(global::System.Runtime.Serialization.SerializationInfo p0, global::System.Runtime.Serialization.StreamingContext p1)
		{
			// Forwards the interface call to the protected virtual method so subclasses can
			// override it.
			this.GetObjectData(p0, p1);
		}
		[global::IKVM.Attributes.HideFromJava]
		protected ResponseZenrolixDTO(global::System.Runtime.Serialization.SerializationInfo A_0, global::System.Runtime.Serialization.StreamingContext A_1) : base(global::ikvm.@internal.Serialization.SerializationToken.Instance)
		{
			// Restores fields from A_0 without running the public constructor body.
			global::ikvm.@internal.Serialization.readObject(this, A_0);
		}
	}
}
