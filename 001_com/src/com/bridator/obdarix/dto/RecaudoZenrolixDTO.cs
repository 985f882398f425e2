/*
 * Holds convenio data in typed form: string codes, names and account fields, five bool flags, an
 * int cantidadDiasVencimiento, and an idError/mensaje outcome. Each of the eighteen fields has a
 * setter and a getter that store or return the value directly, and bool fields are read through
 * is-prefixed methods. It serializes through the same IKVM bridge as the other serializable DTOs:
 * GetObjectData writes state via writeObject, and the protected constructor restores it via
 * readObject.
 */
namespace com.bridator.obdarix.dto
{
	/// <summary>
	/// Marked serializable so .NET formatters go through GetObjectData and the protected
	/// constructor. It is also exposed as java.io.Serializable for Java-side code.
	/// </summary>
	[global::System.Serializable]
	[global::IKVM.Attributes.Implements(new string[]
	{
		"java.io.Serializable"
	})]
	public class RecaudoZenrolixDTO : global::java.lang.Object, global::java.io.Serializable.__Interface, global::System.Runtime.Serialization.ISerializable
	{
		private string consecutivo;
		private string codigoEntidad;
		private string codigoOficina;
		private string codigoConvenio;
		private string codigoIAC;
		private string nombreConvenio;
		private string tipoCuentaDestino;
		private string numeroCuentaDestino;
		// The four value flags are independent bools. Nothing here prevents setting several or
		// none of them at once, so any rule combining them must live in the code that reads them.
		private bool mayorValor;
		private bool menorValor;
		private bool valorCeros;
		private bool valorExacto;
		// This is singular validaFecha, matching ConvenioCodigoBarrasDTO, whereas
		// InformacionConvenioDTO names its text counterpart validaFechas.
		private bool validaFecha;
		// Stored as an int, so it cannot be null. An unset value reads as 0 and cannot be told
		// apart from an explicit 0, and negative values are kept unchanged.
		private int cantidadDiasVencimiento;
		private string numeroCuentaRecaudadora;
		private string tipoCuentaRecaudadora;
		// idError is text and starts null, so a missing error code reads as null rather than a
		// numeric default.
		private string idError;
		private string mensaje;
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
		public RecaudoZenrolixDTO()
		{
			global::com.bridator.obdarix.dto.RecaudoZenrolixDTO _ = this;
			this.consecutivo = null;
			this.codigoEntidad = null;
			this.codigoOficina = null;
			this.codigoConvenio = null;
			this.codigoIAC = null;
			this.nombreConvenio = null;
			this.tipoCuentaDestino = null;
			this.numeroCuentaDestino = null;
			// Every flag starts false, so an object whose flags were never set reads as all flags
			// off.
			this.mayorValor = false;
			this.menorValor = false;
			this.valorCeros = false;
			this.valorExacto = false;
			this.validaFecha = false;
			this.cantidadDiasVencimiento = 0;
			this.numeroCuentaRecaudadora = null;
			this.tipoCuentaRecaudadora = null;
			this.idError = null;
			this.mensaje = null;
		}
		public virtual void setIdError(string idError)
		{
			this.idError = idError;
		}
		public virtual void setConsecutivo(string consecutivo)
		{
			this.consecutivo = consecutivo;
		}
		public virtual void setCodigoEntidad(string codigoEntidad)
		{
			this.codigoEntidad = codigoEntidad;
		}
		public virtual void setCodigoOficina(string codigoOficina)
		{
			this.codigoOficina = codigoOficina;
		}
		public virtual void setCodigoConvenio(string codigoConvenio)
		{
			this.codigoConvenio = codigoConvenio;
		}
		public virtual void setCodigoIAC(string codigoIAC)
		{
			this.codigoIAC = codigoIAC;
		}
		public virtual void setNombreConvenio(string nombreConvenio)
		{
			this.nombreConvenio = nombreConvenio;
		}
		public virtual void setTipoCuentaDestino(string tipoCuentaDestino)
		{
			this.tipoCuentaDestino = tipoCuentaDestino;
		}
		public virtual void setNumeroCuentaDestino(string numeroCuentaDestino)
		{
			this.numeroCuentaDestino = numeroCuentaDestino;
		}
		public virtual void setMayorValor(bool mayorValor)
		{
			this.mayorValor = mayorValor;
		}
		public virtual void setMenorValor(bool menorValor)
		{
			this.menorValor = menorValor;
		}
		public virtual void setValorCeros(bool valorCeros)
		{
			this.valorCeros = valorCeros;
		}
		public virtual void setValorExacto(bool valorExacto)
		{
			this.valorExacto = valorExacto;
		}
		public virtual void setValidaFecha(bool validaFecha)
		{
			this.validaFecha = validaFecha;
		}
		// Takes the int as given with no range check; for example, -5 or int.MaxValue is stored
		// as-is.
		public virtual void setCantidadDiasVencimiento(int cantidadDiasVencimiento)
		{
			this.cantidadDiasVencimiento = cantidadDiasVencimiento;
		}
		public virtual void setNumeroCuentaRecaudadora(string numeroCuentaRecaudadora)
		{
			this.numeroCuentaRecaudadora = numeroCuentaRecaudadora;
		}
		public virtual void setTipoCuentaRecaudadora(string tipoCuentaRecaudadora)
		{
			this.tipoCuentaRecaudadora = tipoCuentaRecaudadora;
		}
		public virtual void setMensaje(string mensaje)
		{
			this.mensaje = mensaje;
		}
		public virtual string getNumeroCuentaDestino()
		{
			return this.numeroCuentaDestino;
		}
		public virtual string getCodigoConvenio()
		{
			return this.codigoConvenio;
		}
		public virtual string getCodigoIAC()
		{
			return this.codigoIAC;
		}
		public virtual string getTipoCuentaDestino()
		{
			return this.tipoCuentaDestino;
		}
		public virtual string getNumeroCuentaRecaudadora()
		{
			return this.numeroCuentaRecaudadora;
		}
		public virtual string getCodigoEntidad()
		{
			return this.codigoEntidad;
		}
		public virtual string getTipoCuentaRecaudadora()
		{
			return this.tipoCuentaRecaudadora;
		}
		public virtual string getNombreConvenio()
		{
			return this.nombreConvenio;
		}
		public virtual string getIdError()
		{
			return this.idError;
		}
		public virtual string getMensaje()
		{
			return this.mensaje;
		}
		public virtual int getCantidadDiasVencimiento()
		{
			return this.cantidadDiasVencimiento;
		}
		public virtual string getCodigoOficina()
		{
			return this.codigoOficina;
		}
		public virtual string getConsecutivo()
		{
			return this.consecutivo;
		}
		public virtual bool isMayorValor()
		{
			return this.mayorValor;
		}
		public virtual bool isMenorValor()
		{
			return this.menorValor;
		}
		public virtual bool isValidaFecha()
		{
			return this.validaFecha;
		}
		public virtual bool isValorCeros()
		{
			return this.valorCeros;
		}
		public virtual bool isValorExacto()
		{
			return this.valorExacto;
		}
		// Wraps this object in a new java.io.Serializable for callers that expect that type.
		[global::IKVM.Attributes.HideFromJava]
		public static implicit operator global::java.io.Serializable(global::com.bridator.obdarix.dto.RecaudoZenrolixDTO A_0)
		{
			return new global::java.io.Serializable(A_0);
		}
		[global::IKVM.Attributes.HideFromJava]
		[global::System.Security.SecurityCritical]
		protected virtual void GetObjectData(global::System.Runtime.Serialization.SerializationInfo A_0, global::System.Runtime.Serialization.StreamingContext A_1)
		{
			// Writes the object's fields, including the bools and the int, into A_0 via
			// writeObject. A_1 goes unused.
			global::ikvm.@internal.Serialization.writeObject(this, A_0);
		}
		void global::System.Runtime.Serialization.ISerializable.GetObjectData(global::System.Runtime.Serialization.SerializationInfo p0, global::System.Runtime.Serialization.StreamingContext p1)
		{
			// This is the entry point a .NET formatter calls; it forwards to the virtual overload
			// above.
			this.GetObjectData(p0, p1);
		}
		[global::IKVM.Attributes.HideFromJava]
		protected RecaudoZenrolixDTO(global::System.Runtime.Serialization.SerializationInfo A_0, global::System.Runtime.Serialization.StreamingContext A_1) : base(global::ikvm.@internal.Serialization.SerializationToken.Instance)
		{
			// Only readObject sets fields here, because the public constructor's defaults do not
			// run first.
			global::ikvm.@internal.Serialization.readObject(this, A_0);
		}
	}
}
