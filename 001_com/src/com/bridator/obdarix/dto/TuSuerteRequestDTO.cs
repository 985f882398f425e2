/*
 * Holds the data exchanged by the sale call. TuSuerteRequestDTO carries the caller's values that
 * salePin copies into ISO fields, and TuSuerteResponseDTO receives what salePin reads back from
 * the reply. Both are plain getter/setter holders whose fields start as null, with valor starting
 * at 0. Both are marked Serializable for Java and .NET alike. The protected constructor and
 * GetObjectData hand the whole object to ikvm's internal Serialization readObject and writeObject,
 * and the explicit ISerializable method forwards to the virtual GetObjectData.
 */
using IKVM.Attributes;
using System;
using System.Runtime.Serialization;
using System.Security;

namespace com.bridator.obdarix.dto
{
    [Implements(new string[]
	    {
	        "java.io.Serializable"
	    })]
    [Serializable]
    public class TuSuerteRequestDTO
        : ISerializable, java.io.Serializable.__Interface
    {
        // Used by salePin for field 11 (zero-padded to 6) and field 37 (zero-padded to 12).
        private string trace;

        // Sent in field 32.
        private string comercioId;

        // Sent in field 42.
        private string puntodeventaId;

        // Sent in field 41.
        private string terminalId;

        // Sent in field 63 and copied to the response's fechaNacimiento on success.
        private string fecha;

        // Sent in field 43.
        private string clave;

        // Sent in field 123 and copied to the response's celular on success.
        private string celular;

        public virtual string getTrace()
        {
            return this.trace;
        }

        public virtual string getComercioId()
        {
            return this.comercioId;
        }

        public virtual string getTerminalId()
        {
            return this.terminalId;
        }

        public virtual string getPuntodeventaId()
        {
            return this.puntodeventaId;
        }

        public virtual string getClave()
        {
            return this.clave;
        }

        public virtual string getFecha()
        {
            return this.fecha;
        }

        public virtual string getCelular()
        {
            return this.celular;
        }

        // Every field stays null until its setter runs.
        public TuSuerteRequestDTO()
        {
            this.trace = null;
            this.comercioId = null;
            this.puntodeventaId = null;
            this.terminalId = null;
            this.fecha = null;
            this.clave = null;
            this.celular = null;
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

        // Deserialization constructor for .NET; it fills the fields through ikvm's Java-style
        // readObject rather than reading SerializationInfo entries one by one.
        [HideFromJava]
        protected TuSuerteRequestDTO(SerializationInfo info, StreamingContext context)
        {
            ikvm.@internal.Serialization.readObject(this, info);
        }

        [SecurityCritical, HideFromJava]
        protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
        {
            ikvm.@internal.Serialization.writeObject(this, info);
        }

        // Forwards to the virtual GetObjectData, so an override in a subclass is the one that gets
        // called.
        void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
        {
            GetObjectData(p0, p1);
        }
    }

    /// <summary>
    /// Filled by salePin; after a reply whose code is not "00", only estado and error are set.
    /// </summary>
    [Implements(new string[]
	{
		"java.io.Serializable"
	})]
    [Serializable]
    public class TuSuerteResponseDTO
        : ISerializable, java.io.Serializable.__Interface
    {
        // Field 37 of the reply with leading zeros removed by zeroUnPad.
        private string idTransaccion;

        // Raw response code from field 39, such as "00".
        private string estado;

        // Text that getError gives for the numeric value of estado.
        private string error;

        // Set to 700 by salePin on success (70000 / 100), otherwise 0.
        private int valor;

        private string celular;

        // numeroDia, color, numeroInstantaneo and astro are the four ':'-separated parts of reply
        // field 63, in the order salePin reads them.
        private string numeroDia;

        private string numeroInstantaneo;

        private string color;

        // From reply field 123, re-read as UTF-8.
        private string frase;

        private string astro;

        private string fechaNacimiento;

        public TuSuerteResponseDTO()
        {
            this.idTransaccion = null;
            this.estado = null;
            this.error = null;
            this.valor = 0;
            this.celular = null;
            this.numeroDia = null;
            this.numeroInstantaneo = null;
            this.color = null;
            this.frase = null;
            this.astro = null;
            this.fechaNacimiento = null;
        }

        public virtual void setEstado(string estado)
        {
            this.estado = estado;
        }

        public virtual void setError(string error)
        {
            this.error = error;
        }

        public virtual void setIdTransaccion(string idTransaccion)
        {
            this.idTransaccion = idTransaccion;
        }

        public virtual void setValor(int valor)
        {
            this.valor = valor;
        }

        public virtual void setFechaNacimiento(string fechaNacimiento)
        {
            this.fechaNacimiento = fechaNacimiento;
        }

        public virtual void setCelular(string celular)
        {
            this.celular = celular;
        }

        public virtual void setNumeroDia(string numeroDia)
        {
            this.numeroDia = numeroDia;
        }

        public virtual void setColor(string color)
        {
            this.color = color;
        }

        public virtual void setNumeroInstantaneo(string numeroInstantaneo)
        {
            this.numeroInstantaneo = numeroInstantaneo;
        }

        public virtual void setAstro(string astro)
        {
            this.astro = astro;
        }

        public virtual void setFrase(string frase)
        {
            this.frase = frase;
        }

        public virtual string getAstro()
        {
            return this.astro;
        }

        public virtual string getCelular()
        {
            return this.celular;
        }

        public virtual string getColor()
        {
            return this.color;
        }

        public virtual string getError()
        {
            return this.error;
        }

        public virtual string getEstado()
        {
            return this.estado;
        }

        public virtual string getFechaNacimiento()
        {
            return this.fechaNacimiento;
        }

        public virtual string getFrase()
        {
            return this.frase;
        }

        public virtual string getIdTransaccion()
        {
            return this.idTransaccion;
        }

        public virtual string getNumeroDia()
        {
            return this.numeroDia;
        }

        public virtual string getNumeroInstantaneo()
        {
            return this.numeroInstantaneo;
        }

        public virtual int getValor()
        {
            return this.valor;
        }

        // Same as the request DTO's constructor: the fields are restored by ikvm's readObject.
        [HideFromJava]
        protected TuSuerteResponseDTO(SerializationInfo info, StreamingContext context)
        {
            ikvm.@internal.Serialization.readObject(this, info);
        }

        [SecurityCritical, HideFromJava]
        protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
        {
            ikvm.@internal.Serialization.writeObject(this, info);
        }

        void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
        {
            GetObjectData(p0, p1);
        }
    }
}
