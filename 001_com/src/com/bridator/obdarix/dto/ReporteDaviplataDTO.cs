/*
 * Holds one row of the recent-transactions report, or a single error row.
 * consultarUltimasTransacciones fills the six data fields from a parsed record, or fills only
 * iderror and mensaje when the query fails.
 */
using System;
using IKVM.Attributes;
using IKVM.Runtime;

namespace com.bridator.obdarix.dto
{
	public class ReporteDaviplataDTO : global::System.Object
	{
		private string idTransaccion;

		private string descripcionProducto;

		private string valor;

		private string celular;

		private string estado;

		private string fecha;

		/// <summary>
		/// "00" on a successfully parsed row; otherwise "99" or the host's field 39 code.
		/// </summary>
		private string iderror;

		/// <summary>
		/// Set only on error rows, where it carries the failure text or the host's field 63.
		/// </summary>
		private string mensaje;

		/// <summary>
		/// consultarUltimasTransacciones leaves this null.
		/// </summary>
		private string codigoaprobacion;

		public ReporteDaviplataDTO()
		{
			idTransaccion = null;
			descripcionProducto = null;
			valor = null;
			celular = null;
			estado = null;
			fecha = null;
			iderror = null;
			mensaje = null;
			codigoaprobacion = null;
		}

		public virtual void setIdTransaccion(string idTransaccion)
		{
			this.idTransaccion = idTransaccion;
		}

		public virtual void setDescripcionProducto(string descripcionProducto)
		{
			this.descripcionProducto = descripcionProducto;
		}

		public virtual void setValor(string valor)
		{
			this.valor = valor;
		}

		public virtual void setCelular(string celular)
		{
			this.celular = celular;
		}

		public virtual void setEstado(string estado)
		{
			this.estado = estado;
		}

		public virtual void setFecha(string fecha)
		{
			this.fecha = fecha;
		}

		public virtual void setIderror(string iderror)
		{
			this.iderror = iderror;
		}

		public virtual void setMensaje(string mensaje)
		{
			this.mensaje = mensaje;
		}

		public virtual void setCodigoAprobacion(string codigoaprobacion)
		{
			this.codigoaprobacion = codigoaprobacion;
		}

		public virtual string getCodigoAprobacion()
		{
			return codigoaprobacion;
		}

		public virtual string getIderror()
		{
			return iderror;
		}

		public virtual string getCelular()
		{
			return celular;
		}

		public virtual string getDescripcionProducto()
		{
			return descripcionProducto;
		}

		public virtual string getMensaje()
		{
			return mensaje;
		}

		public virtual string getEstado()
		{
			return estado;
		}

		public virtual string getFecha()
		{
			return fecha;
		}

		public virtual string getIdTransaccion()
		{
			return idTransaccion;
		}

		public virtual string getValor()
		{
			return valor;
		}
	}
}
