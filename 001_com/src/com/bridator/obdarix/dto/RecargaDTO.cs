/*
 * A mutable holder of seven string fields for one top-up record; each setter stores its argument
 * unchanged and each getter returns it, so an unset field reads null.
 */
namespace com.bridator.obdarix.dto
{
    /// <summary>
    /// One top-up in the report; its field names are the JSON keys of the report request.
    /// </summary>
    public class RecargaDTO : java.lang.Object
    {
        private string idUsuario;
        private string celular;
        /// <summary>
        /// Kept as text, so no date format is enforced here.
        /// </summary>
        private string fechaDesde;
        private string operador;
        /// <summary>
        /// respuesta and transaccion are free text, with no link between them or to valor.
        /// </summary>
        private string respuesta;
        private string transaccion;
        /// <summary>
        /// A string here, unlike the int valor of PinDTO, so it needs parsing before any
        /// arithmetic.
        /// </summary>
        private string valor;

        public RecargaDTO()
        {
        }

        public virtual void setIdUsuario(string idUsuario)
        {
            this.idUsuario = idUsuario;
        }

        public virtual string getCelular()
        {
            return celular;
        }

        public virtual void setCelular(string celular)
        {
            this.celular = celular;
        }

        public virtual string getFechaDesde()
        {
            return fechaDesde;
        }

        public virtual void setFechaDesde(string fechaDesde)
        {
            this.fechaDesde = fechaDesde;
        }

        public virtual string getOperador()
        {
            return operador;
        }

        public virtual void setOperador(string operador)
        {
            this.operador = operador;
        }

        public virtual string getRespuesta()
        {
            return respuesta;
        }

        public virtual void setRespuesta(string respuesta)
        {
            this.respuesta = respuesta;
        }

        public virtual string getTransaccion()
        {
            return transaccion;
        }

        public virtual void setTransaccion(string transaccion)
        {
            this.transaccion = transaccion;
        }

        public virtual string getValor()
        {
            return valor;
        }

        public virtual void setValor(string valor)
        {
            this.valor = valor;
        }
    }
}
