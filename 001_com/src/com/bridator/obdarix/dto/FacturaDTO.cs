/*
 * Carries seven string fields, each stored and returned unchanged by its own setter and getter. It
 * follows the same serialization pattern as ConvenioCodigoBarrasDTO: GetObjectData and the
 * protected constructor delegate to writeObject and readObject.
 */
namespace com.bridator.obdarix.dto
{
	/// <summary>
	/// The attribute and ISerializable route .NET serialization through the two members at the
	/// bottom of the class.
	/// </summary>
	[global::System.Serializable]
	[global::IKVM.Attributes.Implements(new string[]
	{
		"java.io.Serializable"
	})]
	public class FacturaDTO : global::java.lang.Object, global::java.io.Serializable.__Interface, global::System.Runtime.Serialization.ISerializable
	{
		private string talon;
		private string fecha;
		private string convenio;
		private string referencia1;
		private string referencia2;
		// Even valor is a string, so no arithmetic or format check happens here. Null and empty
		// text pass through unchanged.
		private string valor;
		private string estado;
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
			103,
			103
		})]
		public FacturaDTO()
		{
			global::com.bridator.obdarix.dto.FacturaDTO _ = this;
			// Every field starts null, so a getter called before its setter returns null.
			this.talon = null;
			this.fecha = null;
			this.convenio = null;
			this.referencia1 = null;
			this.referencia2 = null;
			this.valor = null;
			this.estado = null;
		}
		public virtual void setTalon(string talon)
		{
			this.talon = talon;
		}
		public virtual void setConvenio(string convenio)
		{
			this.convenio = convenio;
		}
		public virtual void setReferencia1(string referencia1)
		{
			this.referencia1 = referencia1;
		}
		public virtual void setReferencia2(string referencia2)
		{
			this.referencia2 = referencia2;
		}
		public virtual void setFecha(string fecha)
		{
			this.fecha = fecha;
		}
		public virtual void setValor(string valor)
		{
			this.valor = valor;
		}
		public virtual void setEstado(string estado)
		{
			this.estado = estado;
		}
		public virtual string getConvenio()
		{
			return this.convenio;
		}
		public virtual string getEstado()
		{
			return this.estado;
		}
		public virtual string getFecha()
		{
			return this.fecha;
		}
		public virtual string getReferencia1()
		{
			return this.referencia1;
		}
		public virtual string getReferencia2()
		{
			return this.referencia2;
		}
		public virtual string getTalon()
		{
			return this.talon;
		}
		public virtual string getValor()
		{
			return this.valor;
		}
		// Returns a new java.io.Serializable wrapper around this object for code that expects that
		// type.
		[global::IKVM.Attributes.HideFromJava]
		public static implicit operator global::java.io.Serializable(global::com.bridator.obdarix.dto.FacturaDTO A_0)
		{
			return new global::java.io.Serializable(A_0);
		}
		[global::IKVM.Attributes.HideFromJava]
		[global::System.Security.SecurityCritical]
		protected virtual void GetObjectData(global::System.Runtime.Serialization.SerializationInfo A_0, global::System.Runtime.Serialization.StreamingContext A_1)
		{
			// Writes the fields into A_0 in the Java serialization layout. The context A_1 is
			// ignored.
			global::ikvm.@internal.Serialization.writeObject(this, A_0);
		}
		void global::System.Runtime.Serialization.ISerializable.GetObjectData(global::System.Runtime.Serialization.SerializationInfo p0, global::System.Runtime.Serialization.StreamingContext p1)
		{
			this.GetObjectData(p0, p1);
		}
		// Runs instead of the public constructor when deserializing. Fields therefore come only
		// from A_0 and are not first reset to null.
		[global::IKVM.Attributes.HideFromJava]
		protected FacturaDTO(global::System.Runtime.Serialization.SerializationInfo A_0, global::System.Runtime.Serialization.StreamingContext A_1) : base(global::ikvm.@internal.Serialization.SerializationToken.Instance)
		{
			global::ikvm.@internal.Serialization.readObject(this, A_0);
		}
	}
}
