/*
 * Carries the inputs of one pin sale to SomosPoker.salePin. salePin reads every field except
 * fecha, which is only stored.
 */
using System;
using java.lang;

#pragma warning disable 109

namespace com.bridator.obdarix.dto
{
	public class SomosPokerRequestDTO : global::java.lang.Object
	{
		/// <summary>
		/// salePin uses this at six digits in field 11 and twelve in field 37, so it must be at
		/// most six characters; "42" becomes "000042".
		/// </summary>
		private string trace;
		private string comercioId;
		private string puntodeventaId;
		private string terminalId;
		private string fecha;
		private string clave;
		private string celular;
		/// <summary>
		/// In whole units: salePin multiplies it by 100, so 25 goes out as "000000002500".
		/// </summary>
		private int valor;
		
		public virtual int getValor()
		{
			return valor;
		}
		
		public virtual string getTrace()
		{
			return trace;
		}
		
		public virtual string getComercioId()
		{
			return comercioId;
		}
		
		public virtual string getTerminalId()
		{
			return terminalId;
		}
		
		public virtual string getPuntodeventaId()
		{
			return puntodeventaId;
		}
		
		public virtual string getClave()
		{
			return clave;
		}
		
		public virtual string getCelular()
		{
			return celular;
		}
		
		public SomosPokerRequestDTO() : base()
		{
			trace = null;
			comercioId = null;
			puntodeventaId = null;
			terminalId = null;
			fecha = null;
			clave = null;
			celular = null;
			valor = 0;
		}
		
		public virtual void setCelular(string celular)
		{
			this.celular = celular;
		}
		
		public virtual void setClave(string clave)
		{
			this.clave = clave;
		}
		
		public virtual void setComercioId(string comercioId)
		{
			this.comercioId = comercioId;
		}
		
		public virtual string getFecha()
		{
			return fecha;
		}
		
		public virtual void setFecha(string fecha)
		{
			this.fecha = fecha;
		}
		
		public virtual void setPuntodeventaId(string puntodeventaId)
		{
			this.puntodeventaId = puntodeventaId;
		}
		
		public virtual void setTerminalId(string terminalId)
		{
			this.terminalId = terminalId;
		}
		
		public virtual void setTrace(string trace)
		{
			this.trace = trace;
		}
		
		public virtual void setValor(int valor)
		{
			this.valor = valor;
		}
	}
}
