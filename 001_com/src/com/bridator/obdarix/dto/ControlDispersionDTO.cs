/*
 * Plain holder of nine string properties, each with a getter and setter and no validation or logic
 * between them.
 */
using System;
using IKVM.Attributes;
using IKVM.Runtime;
using java.lang;

namespace com.bridator.obdarix.dto
{
	public class ControlDispersionDTO : global::System.Object
	{
		private string dispositivo;

		private string response;

		private string error;

		private string dataresponse;

		private string hora;

		private string fecha;

		private string idCentroAcopio;

		private string nombreCentroAcopio;

		private string idError;

		/// <summary>
		/// Only six fields are cleared here, but C# already defaults the other three to null, so
		/// every field starts as null.
		/// </summary>
		public ControlDispersionDTO()
		{
			dispositivo = null;
			response = null;
			error = null;
			dataresponse = null;
			hora = null;
			fecha = null;
		}

		public virtual void setResponse(string response)
		{
			this.response = response;
		}

		public virtual void setError(string error)
		{
			this.error = error;
		}

		public virtual void setDataresponse(string dataresponse)
		{
			this.dataresponse = dataresponse;
		}

		public virtual void setIdCentroAcopio(string idCentroAcopio)
		{
			this.idCentroAcopio = idCentroAcopio;
		}

		public virtual void setFecha(string fecha)
		{
			this.fecha = fecha;
		}

		public virtual void setHora(string hora)
		{
			this.hora = hora;
		}

		public virtual string getFecha()
		{
			return fecha;
		}

		public virtual string getHora()
		{
			return hora;
		}

		public virtual string getDataresponse()
		{
			return dataresponse;
		}

		public virtual string getDispositivo()
		{
			return dispositivo;
		}

		public virtual void setDispositivo(string dispositivo)
		{
			this.dispositivo = dispositivo;
		}

		public virtual string getError()
		{
			return error;
		}

		public virtual string getResponse()
		{
			return response;
		}

		public virtual string getIdCentroAcopio()
		{
			return idCentroAcopio;
		}

		public virtual string getNombreCentroAcopio()
		{
			return nombreCentroAcopio;
		}

		public virtual void setNombreCentroAcopio(string nombreCentroAcopio)
		{
			this.nombreCentroAcopio = nombreCentroAcopio;
		}

		public virtual string getIdError()
		{
			return idError;
		}

		public virtual void setIdError(string idError)
		{
			this.idError = idError;
		}
	}
}
