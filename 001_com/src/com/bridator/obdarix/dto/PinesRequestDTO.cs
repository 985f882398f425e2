/*
 * Collects the inputs of a PIN sale in seven string fields, each with a getter and a setter that
 * store and return the value unchanged. Every field is null until set, and nothing here checks
 * that the required ones are present.
 */
namespace com.bridator.obdarix.dto
{
    /// <summary>
    /// What a PIN sale sends: the product, the buyer's number and the terminal's credentials.
    /// </summary>
    public class PinesRequestDTO : java.lang.Object
    {
        private string codigoProducto;
        private string celular;
        /// <summary>
        /// The key is held as plain text in an ordinary field, exactly as passed to setClave.
        /// </summary>
        private string clave;
        private string comercioId;
        /// <summary>
        /// comercioId, puntodeventaId and terminalId are independent; none is derived from another.
        /// </summary>
        private string puntodeventaId;
        private string terminalId;
        /// <summary>
        /// Text here, while Comunes reads UsuarioDTO's trace as an int and converts it with
        /// Integer.toString.
        /// </summary>
        private string trace;

        public PinesRequestDTO()
        {
        }

        public virtual string getCodigoProducto()
        {
            return codigoProducto;
        }

        public virtual void setCodigoProducto(string codigoProducto)
        {
            this.codigoProducto = codigoProducto;
        }

        public virtual string getCelular()
        {
            return celular;
        }

        public virtual void setCelular(string celular)
        {
            this.celular = celular;
        }

        public virtual string getClave()
        {
            return clave;
        }

        public virtual void setClave(string clave)
        {
            this.clave = clave;
        }

        public virtual string getComercioId()
        {
            return comercioId;
        }

        public virtual void setComercioId(string comercioId)
        {
            this.comercioId = comercioId;
        }

        public virtual string getPuntodeventaId()
        {
            return puntodeventaId;
        }

        public virtual void setPuntodeventaId(string puntodeventaId)
        {
            this.puntodeventaId = puntodeventaId;
        }

        public virtual string getTerminalId()
        {
            return terminalId;
        }

        public virtual void setTerminalId(string terminalId)
        {
            this.terminalId = terminalId;
        }

        public virtual string getTrace()
        {
            return trace;
        }

        public virtual void setTrace(string trace)
        {
            this.trace = trace;
        }
    }
}
