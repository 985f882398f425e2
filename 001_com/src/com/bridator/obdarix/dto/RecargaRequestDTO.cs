/*
 * Carries the inputs for an assistance request as plain fields with getters and setters, and
 * Asistencia copies each value into its own ISO field. The constructor sets every reference to
 * null and valor to 0, so an unset field reads back as null, or 0 for valor.
 */
namespace com.bridator.obdarix.dto
{
    [System.Serializable]
    public class RecargaRequestDTO : java.io.Serializable.__Interface
    {
        private string trace;
        private string comercioId;
        private string puntodeventaId;
        private string terminalId;
        /// <summary>
        /// Sent in field 63 by the number query and in field 123 by ingresarAsistencia, where it
        /// may be zero-padded.
        /// </summary>
        private string numero;
        /// <summary>
        /// Holds whole units; ingresarAsistencia multiplies it by 100 and then zero-pads it to 12
        /// digits.
        /// </summary>
        private int valor;
        /// <summary>
        /// ingresarAsistencia compares this with "400", so it must be set before that call;
        /// otherwise the call throws internally and returns null.
        /// </summary>
        private string codigoOperador;
        private string clave;

        public virtual string getNumero()
        {
            return numero;
        }

        public virtual int getValor()
        {
            return valor;
        }

        public virtual string getComercioId()
        {
            return comercioId;
        }

        public virtual string getTrace()
        {
            return trace;
        }

        public virtual string getCodigoOperador()
        {
            return codigoOperador;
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

        public RecargaRequestDTO()
        {
            trace = null;
            comercioId = null;
            puntodeventaId = null;
            terminalId = null;
            numero = null;
            valor = 0;
            codigoOperador = null;
            clave = null;
        }

        public virtual void setClave(string clave)
        {
            this.clave = clave;
        }

        public virtual void setCodigoOperador(string codigoOperador)
        {
            this.codigoOperador = codigoOperador;
        }

        public virtual void setComercioId(string comercioId)
        {
            this.comercioId = comercioId;
        }

        public virtual void setNumero(string numero)
        {
            this.numero = numero;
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
