/*
 * Carries four strings: codigoConvenio and nombreConvenio, plus codRespuesta and mensaje for the
 * outcome. Callers fill it through the setters and read it through the getters, and no value is
 * checked, trimmed or converted on the way.
 */
namespace com.bridator.obdarix.dto
{
	/// <summary>
	/// Unlike ConvenioCodigoBarrasDTO and FacturaDTO, this class has no [Serializable] attribute,
	/// GetObjectData or serialization constructor.
	/// </summary>
	public class ConsultarConveniosRecaudoAlternoDTO : global::java.lang.Object
	{
		private string codigoConvenio;
		private string nombreConvenio;
		private string codRespuesta;
		private string mensaje;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[global::IKVM.Attributes.LineNumberTable(new byte[]
		{
			159,
			153,
			104,
			103,
			103,
			103
		})]
		public ConsultarConveniosRecaudoAlternoDTO()
		{
			global::com.bridator.obdarix.dto.ConsultarConveniosRecaudoAlternoDTO _ = this;
			// All four fields start null, so a getter called before its setter returns null rather
			// than an empty string.
			this.codigoConvenio = null;
			this.nombreConvenio = null;
			this.codRespuesta = null;
			this.mensaje = null;
		}
		public virtual void setCodigoConvenio(string codigoConvenio)
		{
			this.codigoConvenio = codigoConvenio;
		}
		public virtual void setNombreConvenio(string nombreConvenio)
		{
			this.nombreConvenio = nombreConvenio;
		}
		public virtual void setCodRespuesta(string codRespuesta)
		{
			this.codRespuesta = codRespuesta;
		}
		public virtual void setMensaje(string mensaje)
		{
			this.mensaje = mensaje;
		}
		public virtual string getCodRespuesta()
		{
			return this.codRespuesta;
		}
		public virtual string getCodigoConvenio()
		{
			return this.codigoConvenio;
		}
		public virtual string getMensaje()
		{
			return this.mensaje;
		}
		public virtual string getNombreConvenio()
		{
			return this.nombreConvenio;
		}
	}
}
