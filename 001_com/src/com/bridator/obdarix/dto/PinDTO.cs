/*
 * A mutable holder for one PIN sale line; setters store values unchecked and getters return them,
 * with strings null and valor 0 until set.
 */
namespace com.bridator.obdarix.dto
{
    /// <summary>
    /// One PIN sale in the report.
    /// </summary>
    public class PinDTO : java.lang.Object
    {
        private string idTransaccion;
        private string idProducto;
        /// <summary>
        /// Text, with no date format enforced.
        /// </summary>
        private string fechaExpiracion;
        /// <summary>
        /// An int, so 0 is both the default and a possible real value.
        /// </summary>
        private int valor;
        /// <summary>
        /// Free text; nothing here restricts which values it can take.
        /// </summary>
        private string estado;

        public PinDTO()
        {
        }

        public virtual string getIdTransaccion()
        {
            return idTransaccion;
        }

        public virtual void setIdTransaccion(string idTransaccion)
        {
            this.idTransaccion = idTransaccion;
        }

        public virtual string getIdProducto()
        {
            return idProducto;
        }

        public virtual void setIdProducto(string idProducto)
        {
            this.idProducto = idProducto;
        }

        public virtual string getFechaExpiracion()
        {
            return fechaExpiracion;
        }

        public virtual void setFechaExpiracion(string fechaExpiracion)
        {
            this.fechaExpiracion = fechaExpiracion;
        }

        public virtual int getValor()
        {
            return valor;
        }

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
    }
}
