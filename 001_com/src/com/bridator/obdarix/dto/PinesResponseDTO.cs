/*
 * Holds a PIN sale's outcome as plain fields: strings are null and valor is 0 until set, and each
 * setter stores its argument unchanged. Nothing links estado to error or to the other fields, so a
 * caller must set and read each one itself.
 */
namespace com.bridator.obdarix.dto
{
    /// <summary>
    /// What the switch answers for a PIN sale.
    /// </summary>
    public class PinesResponseDTO : java.lang.Object
    {
        private string estado;
        /// <summary>
        /// Separate from estado; setting one leaves the other as it was.
        /// </summary>
        private string error;
        private string idTransaccion;
        private string idProducto;
        private string fechaExpiracion;
        /// <summary>
        /// An int, unlike the string amounts in LoteriaDTO and RecargaDTO; 0 is also its unset
        /// value.
        /// </summary>
        private int valor;
        private string serial;
        /// <summary>
        /// pin and serial are stored as text as given, with no format or length check.
        /// </summary>
        private string pin;

        public PinesResponseDTO()
        {
        }

        public virtual string getEstado()
        {
            return estado;
        }

        public virtual void setEstado(string estado)
        {
            this.estado = estado;
        }

        public virtual string getError()
        {
            return error;
        }

        public virtual void setError(string error)
        {
            this.error = error;
        }

        public virtual string getIdTransaccion()
        {
            return idTransaccion;
        }

        public virtual void setIdTransaccion(string idTransaccion)
        {
            this.idTransaccion = idTransaccion;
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

        public virtual string getSerial()
        {
            return serial;
        }

        public virtual void setSerial(string serial)
        {
            this.serial = serial;
        }

        public virtual string getPin()
        {
            return pin;
        }

        public virtual void setPin(string pin)
        {
            this.pin = pin;
        }
    }
}
