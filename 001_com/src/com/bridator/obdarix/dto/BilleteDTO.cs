/*
 * Holds one ticket sale as plain mutable fields, one getter and one setter per field, with no
 * logic between them. The no-arg constructor leaves every string null and valor at 0. Setters
 * store whatever they are given, with no checks or trimming, and getters return it unchanged, so a
 * field that was never set reads back as null, or as 0 for valor. Nothing keeps the fields
 * consistent with each other.
 */
namespace com.bridator.obdarix.dto
{
    /// <summary>
    /// A lottery ticket: the draw and number asked for, who buys it, and what the switch answers for the sale.
    /// </summary>
    public class BilleteDTO : java.lang.Object
    {
        private string numero;
        private string numSorteo;
        private string serie;
        private string fraccion;
        /// <summary>
        /// The only numeric field; 0 stands both for "not set" and for a real zero, and callers
        /// holding text must parse it before calling setValor.
        /// </summary>
        private int valor;
        private string estado;
        /// <summary>
        /// idTransaccion and idTransaccionGana are separate fields; setting one never fills the
        /// other.
        /// </summary>
        private string idTransaccion;
        private string idTransaccionGana;
        /// <summary>
        /// Kept as text with no format enforced; whatever string the caller sets is returned as is.
        /// </summary>
        private string fecha;
        private string nombre;
        private string mensaje;
        /// <summary>
        /// clave and password are independent: setClave does not touch password, and setPassword
        /// does not touch clave.
        /// </summary>
        private string clave;
        private string password;
        /// <summary>
        /// cedula and celular are stored as given, with no length or digit check.
        /// </summary>
        private string cedula;
        private string celular;
        private string comercioId;
        private string idLoteria;
        private string puntodeventaId;
        private string terminalId;
        /// <summary>
        /// Kept as text, whereas Comunes turns UsuarioDTO's int trace into text with
        /// Integer.toString before sending it.
        /// </summary>
        private string trace;

        public BilleteDTO()
        {
        }

        public virtual string getNumero()
        {
            return numero;
        }

        public virtual void setNumero(string numero)
        {
            this.numero = numero;
        }

        public virtual string getNumSorteo()
        {
            return numSorteo;
        }

        public virtual void setNumSorteo(string numSorteo)
        {
            this.numSorteo = numSorteo;
        }

        public virtual string getSerie()
        {
            return serie;
        }

        public virtual void setSerie(string serie)
        {
            this.serie = serie;
        }

        public virtual string getFraccion()
        {
            return fraccion;
        }

        public virtual void setFraccion(string fraccion)
        {
            this.fraccion = fraccion;
        }

        public virtual int getValor()
        {
            return valor;
        }

        /// <summary>
        /// Accepts any int, including zero and negative values.
        /// </summary>
        public virtual void setValor(int valor)
        {
            this.valor = valor;
        }

        public virtual string getEstado()
        {
            return estado;
        }

        public virtual void setEstado(string estado)
        {
            this.estado = estado;
        }

        public virtual string getIdTransaccion()
        {
            return idTransaccion;
        }

        public virtual void setIdTransaccion(string idTransaccion)
        {
            this.idTransaccion = idTransaccion;
        }

        public virtual string getIdTransaccionGana()
        {
            return idTransaccionGana;
        }

        public virtual void setIdTransaccionGana(string idTransaccionGana)
        {
            this.idTransaccionGana = idTransaccionGana;
        }

        public virtual string getFecha()
        {
            return fecha;
        }

        public virtual void setFecha(string fecha)
        {
            this.fecha = fecha;
        }

        public virtual string getNombre()
        {
            return nombre;
        }

        public virtual void setNombre(string nombre)
        {
            this.nombre = nombre;
        }

        public virtual string getMensaje()
        {
            return mensaje;
        }

        public virtual void setMensaje(string mensaje)
        {
            this.mensaje = mensaje;
        }

        public virtual string getClave()
        {
            return clave;
        }

        public virtual void setClave(string clave)
        {
            this.clave = clave;
        }

        public virtual void setPassword(string password)
        {
            this.password = password;
        }

        public virtual string getCedula()
        {
            return cedula;
        }

        public virtual void setCedula(string cedula)
        {
            this.cedula = cedula;
        }

        public virtual string getCelular()
        {
            return celular;
        }

        public virtual void setCelular(string celular)
        {
            this.celular = celular;
        }

        public virtual string getComercioId()
        {
            return comercioId;
        }

        public virtual void setComercioId(string comercioId)
        {
            this.comercioId = comercioId;
        }

        public virtual string getIdLoteria()
        {
            return idLoteria;
        }

        public virtual void setIdLoteria(string idLoteria)
        {
            this.idLoteria = idLoteria;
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
