/*
 * Holds sixteen fields, fifteen strings and the bool validaFecha, each with a setter and a getter
 * that store or return the value unchanged. The class also plugs into .NET serialization through
 * the IKVM runtime. GetObjectData writes state out with writeObject, and the protected constructor
 * reads it back with readObject, so both directions use the Java serialization layout.
 */
namespace com.bridator.obdarix.dto
{
	/// <summary>
	/// [Serializable] together with ISerializable makes .NET formatters call GetObjectData and the
	/// protected constructor instead of copying fields themselves. java.io.Serializable.__Interface
	/// lets Java-side code treat the object as java.io.Serializable.
	/// </summary>
	[global::System.Serializable]
	[global::IKVM.Attributes.Implements(new string[]
	{
		"java.io.Serializable"
	})]
	public class ConvenioCodigoBarrasDTO : global::java.lang.Object, global::java.io.Serializable.__Interface, global::System.Runtime.Serialization.ISerializable
	{
		private string IAC;
		private string descripcion;
		private string codigoProceso;
		// This is the only non-string field. It defaults to false and is read through
		// isValidaFecha rather than a get-prefixed method.
		private bool validaFecha;
		private string tipoCuentaDestino;
		private string cuentaDestino;
		private string nombreReferencia1;
		private string nombreReferencia2;
		private string referencia1;
		private string referencia2;
		private string fecha;
		// valor and fecha stay raw text, so any numeric or date parsing, and its failure on null
		// or malformed input, belongs to the caller.
		private string valor;
		private string formato;
		private string estado;
		private string message;
		private string data;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[global::IKVM.Attributes.LineNumberTable(new byte[]
		{
			159,
			154,
			104,
			103,
			103,
			103,
			103,
			103,
			103,
			103,
			103,
			103,
			103,
			103,
			103,
			103,
			103,
			103
		})]
		public ConvenioCodigoBarrasDTO()
		{
			global::com.bridator.obdarix.dto.ConvenioCodigoBarrasDTO _ = this;
			// The public constructor sets every reference field to null and validaFecha to false.
			// The serialization constructor below does not run this body.
			this.IAC = null;
			this.descripcion = null;
			this.codigoProceso = null;
			this.validaFecha = false;
			this.tipoCuentaDestino = null;
			this.cuentaDestino = null;
			this.nombreReferencia1 = null;
			this.nombreReferencia2 = null;
			this.referencia1 = null;
			this.referencia2 = null;
			this.fecha = null;
			this.valor = null;
			this.formato = null;
			this.estado = null;
			this.message = null;
			this.data = null;
		}
		public virtual void setData(string data)
		{
			this.data = data;
		}
		public virtual void setEstado(string estado)
		{
			this.estado = estado;
		}
		public virtual void setMessage(string message)
		{
			this.message = message;
		}
		public virtual string getData()
		{
			return this.data;
		}
		public virtual string getNombreReferencia1()
		{
			return this.nombreReferencia1;
		}
		public virtual void setNombreReferencia1(string nombreReferencia1)
		{
			this.nombreReferencia1 = nombreReferencia1;
		}
		public virtual string getNombreReferencia2()
		{
			return this.nombreReferencia2;
		}
		public virtual void setNombreReferencia2(string nombreReferencia2)
		{
			this.nombreReferencia2 = nombreReferencia2;
		}
		public virtual string getReferencia1()
		{
			return this.referencia1;
		}
		public virtual void setReferencia1(string referencia1)
		{
			this.referencia1 = referencia1;
		}
		public virtual string getReferencia2()
		{
			return this.referencia2;
		}
		public virtual void setReferencia2(string referencia2)
		{
			this.referencia2 = referencia2;
		}
		public virtual string getFecha()
		{
			return this.fecha;
		}
		public virtual void setFecha(string fecha)
		{
			this.fecha = fecha;
		}
		public virtual string getValor()
		{
			return this.valor;
		}
		public virtual void setValor(string valor)
		{
			this.valor = valor;
		}
		public virtual string getFormato()
		{
			return this.formato;
		}
		public virtual void setFormato(string formato)
		{
			this.formato = formato;
		}
		public virtual string getEstado()
		{
			return this.estado;
		}
		public virtual string getMessage()
		{
			return this.message;
		}
		public virtual string getCuentaDestino()
		{
			return this.cuentaDestino;
		}
		public virtual void setCuentaDestino(string cuentaDestino)
		{
			this.cuentaDestino = cuentaDestino;
		}
		public virtual string getTipoCuentaDestino()
		{
			return this.tipoCuentaDestino;
		}
		public virtual void setTipoCuentaDestino(string tipoCuentaDestino)
		{
			this.tipoCuentaDestino = tipoCuentaDestino;
		}
		public virtual string getIAC()
		{
			return this.IAC;
		}
		public virtual void setIAC(string IAC)
		{
			this.IAC = IAC;
		}
		public virtual string getCodigoProceso()
		{
			return this.codigoProceso;
		}
		public virtual void setCodigoProceso(string codigoProceso)
		{
			this.codigoProceso = codigoProceso;
		}
		public virtual string getDescripcion()
		{
			return this.descripcion;
		}
		public virtual void setDescripcion(string descripcion)
		{
			this.descripcion = descripcion;
		}
		public virtual bool isValidaFecha()
		{
			return this.validaFecha;
		}
		public virtual void setValidaFecha(bool validaFecha)
		{
			bool flag = validaFecha;
			this.validaFecha = flag;
		}
		// Wraps the object in a new java.io.Serializable so it can be passed where that type is
		// expected. Each conversion creates a separate wrapper.
		[global::IKVM.Attributes.HideFromJava]
		public static implicit operator global::java.io.Serializable(global::com.bridator.obdarix.dto.ConvenioCodigoBarrasDTO A_0)
		{
			return new global::java.io.Serializable(A_0);
		}
		// Hands the whole object to writeObject, which fills A_0 with the field values. The
		// streaming context A_1 is not used.
		[global::IKVM.Attributes.HideFromJava]
		[global::System.Security.SecurityCritical]
		protected virtual void GetObjectData(global::System.Runtime.Serialization.SerializationInfo A_0, global::System.Runtime.Serialization.StreamingContext A_1)
		{
			global::ikvm.@internal.Serialization.writeObject(this, A_0);
		}
		// .NET formatters call this explicit interface method. It forwards to the protected
		// virtual overload, so a subclass can override how state is written.
		void global::System.Runtime.Serialization.ISerializable.GetObjectData(global::System.Runtime.Serialization.SerializationInfo p0, global::System.Runtime.Serialization.StreamingContext p1)
		{
			this.GetObjectData(p0, p1);
		}
		// Chains to the base constructor with the IKVM serialization token, not to the public
		// constructor. The null assignments there are skipped, and readObject restores every field
		// from A_0.
		[global::IKVM.Attributes.HideFromJava]
		protected ConvenioCodigoBarrasDTO(global::System.Runtime.Serialization.SerializationInfo A_0, global::System.Runtime.Serialization.StreamingContext A_1) : base(global::ikvm.@internal.Serialization.SerializationToken.Instance)
		{
			global::ikvm.@internal.Serialization.readObject(this, A_0);
		}
	}
}
