/*
 * Carries twenty-three string fields about one convenio, together with a codRespuesta and mensaje
 * outcome and a fechaActual. Every field has exactly one setter and one getter, which store or
 * return the value as given with no parsing, trimming or checks. Compared with RecaudoZenrolixDTO,
 * it also has controlRef1/nombreRef1 and controlRef2/nombreRef2, uses codRespuesta where that
 * class has idError, and adds fechaActual. It has no [Serializable] attribute or ISerializable
 * implementation, so it does not take part in the serialization path the other DTOs use.
 */
namespace com.bridator.obdarix.dto
{
	/// <summary>
	/// All accessors are virtual, so a subclass can intercept any single getter or setter.
	/// </summary>
	public class InformacionConvenioDTO : global::java.lang.Object
	{
		private string consecutivo;
		private string codigoEntidad;
		private string codigoOficina;
		private string codigoConvenio;
		private string codigoIAC;
		private string nombreConvenio;
		private string tipoCuentaDestino;
		private string numeroCuentaDestino;
		/// <summary>
		/// Each controlRef/nombreRef pair is set and read independently. Nothing here keeps a
		/// control value and its name in step.
		/// </summary>
		private string controlRef1;
		private string nombreRef1;
		private string controlRef2;
		private string nombreRef2;
		/// <summary>
		/// The permission flags are strings here but bool in RecaudoZenrolixDTO, so converting
		/// between them needs an explicit parse, and null or unexpected text has to be handled by
		/// the caller.
		/// </summary>
		private string permiteMayorValor;
		private string permiteMenorValor;
		private string permiteValorenCeros;
		private string permiteValorExacto;
		/// <summary>
		/// This field is plural, validaFechas, while ConvenioCodigoBarrasDTO and RecaudoZenrolixDTO
		/// name theirs validaFecha and store it as a bool.
		/// </summary>
		private string validaFechas;
		/// <summary>
		/// Kept as a string; copying it into RecaudoZenrolixDTO requires an integer parse that
		/// can fail on null or non-numeric text.
		/// </summary>
		private string cantidadDiasVencimiento;
		/// <summary>
		/// The recaudadora account pair is kept apart from the destino pair. Both travel as text,
		/// so leading zeros in an account number are preserved.
		/// </summary>
		private string numeroCuentaRecaudadora;
		private string tipoCuentaRecaudadora;
		/// <summary>
		/// codRespuesta and mensaje sit beside the data fields, so one object carries both the
		/// values and a status. Both are null until set.
		/// </summary>
		private string codRespuesta;
		private string mensaje;
		/// <summary>
		/// fechaActual is plain text with no enforced format, so comparing it with other dates
		/// needs a parse by the caller.
		/// </summary>
		private string fechaActual;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[global::IKVM.Attributes.LineNumberTable(new byte[]
		{
			159,
			153,
			136,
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
			103,
			103,
			103,
			103,
			103,
			103
		})]
		public InformacionConvenioDTO()
		{
			global::com.bridator.obdarix.dto.InformacionConvenioDTO _ = this;
			// The constructor nulls all twenty-three fields, so any getter whose setter was never
			// called returns null. Callers must null-check before parsing or comparing.
			this.consecutivo = null;
			this.codigoEntidad = null;
			this.codigoOficina = null;
			this.codigoConvenio = null;
			this.codigoIAC = null;
			this.nombreConvenio = null;
			this.tipoCuentaDestino = null;
			this.numeroCuentaDestino = null;
			this.controlRef1 = null;
			this.nombreRef1 = null;
			this.controlRef2 = null;
			this.nombreRef2 = null;
			this.permiteMayorValor = null;
			this.permiteMenorValor = null;
			this.permiteValorenCeros = null;
			this.permiteValorExacto = null;
			this.validaFechas = null;
			this.cantidadDiasVencimiento = null;
			this.numeroCuentaRecaudadora = null;
			this.tipoCuentaRecaudadora = null;
			this.codRespuesta = null;
			this.mensaje = null;
			this.fechaActual = null;
		}
		/// <summary>
		/// Setters accept null and overwrite any earlier value; calling one twice keeps only the
		/// last value.
		/// </summary>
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
		public virtual void setControlRef1(string controlRef1)
		{
			this.controlRef1 = controlRef1;
		}
		public virtual void setNombreRef1(string nombreRef1)
		{
			this.nombreRef1 = nombreRef1;
		}
		public virtual void setControlRef2(string controlRef2)
		{
			this.controlRef2 = controlRef2;
		}
		public virtual void setNombreRef2(string nombreRef2)
		{
			this.nombreRef2 = nombreRef2;
		}
		public virtual void setPermiteMayorValor(string permiteMayorValor)
		{
			this.permiteMayorValor = permiteMayorValor;
		}
		public virtual void setPermiteMenorValor(string permiteMenorValor)
		{
			this.permiteMenorValor = permiteMenorValor;
		}
		public virtual void setPermiteValorenCeros(string permiteValorenCeros)
		{
			this.permiteValorenCeros = permiteValorenCeros;
		}
		public virtual void setPermiteValorExacto(string permiteValorExacto)
		{
			this.permiteValorExacto = permiteValorExacto;
		}
		public virtual void setValidaFechas(string validaFechas)
		{
			this.validaFechas = validaFechas;
		}
		public virtual void setCantidadDiasVencimiento(string cantidadDiasVencimiento)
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
		public virtual void setFechaActual(string fechaActual)
		{
			this.fechaActual = fechaActual;
		}
		public virtual void setCodRespuesta(string codRespuesta)
		{
			this.codRespuesta = codRespuesta;
		}
		public virtual void setMensaje(string mensaje)
		{
			this.mensaje = mensaje;
		}
		/// <summary>
		/// The getters are declared in a different order from the setters, but each one reads
		/// exactly the field its own setter writes.
		/// </summary>
		public virtual string getCodigoConvenio()
		{
			return this.codigoConvenio;
		}
		public virtual string getCodigoIAC()
		{
			return this.codigoIAC;
		}
		public virtual string getCodigoEntidad()
		{
			return this.codigoEntidad;
		}
		public virtual string getNumeroCuentaDestino()
		{
			return this.numeroCuentaDestino;
		}
		public virtual string getTipoCuentaDestino()
		{
			return this.tipoCuentaDestino;
		}
		public virtual string getNumeroCuentaRecaudadora()
		{
			return this.numeroCuentaRecaudadora;
		}
		public virtual string getTipoCuentaRecaudadora()
		{
			return this.tipoCuentaRecaudadora;
		}
		public virtual string getNombreConvenio()
		{
			return this.nombreConvenio;
		}
		public virtual string getFechaActual()
		{
			return this.fechaActual;
		}
		public virtual string getCodRespuesta()
		{
			return this.codRespuesta;
		}
		public virtual string getMensaje()
		{
			return this.mensaje;
		}
		/// <summary>
		/// Returns the raw text, so empty or non-numeric values come back exactly as they were set.
		/// </summary>
		public virtual string getCantidadDiasVencimiento()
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
		public virtual string getControlRef1()
		{
			return this.controlRef1;
		}
		public virtual string getControlRef2()
		{
			return this.controlRef2;
		}
		public virtual string getNombreRef1()
		{
			return this.nombreRef1;
		}
		public virtual string getNombreRef2()
		{
			return this.nombreRef2;
		}
		public virtual string getPermiteMayorValor()
		{
			return this.permiteMayorValor;
		}
		public virtual string getPermiteMenorValor()
		{
			return this.permiteMenorValor;
		}
		public virtual string getPermiteValorExacto()
		{
			return this.permiteValorExacto;
		}
		public virtual string getPermiteValorenCeros()
		{
			return this.permiteValorenCeros;
		}
		/// <summary>
		/// Returns the validaFechas text unchanged; nothing in this class maps it to true or false.
		/// </summary>
		public virtual string getValidaFechas()
		{
			return this.validaFechas;
		}
	}
}
