/*
 * Holds the outcome that Asistencia builds from a reply. estado comes from field 39, or is "-1"
 * when no reply came; error comes from field 123 or is a fixed message.
 */
namespace com.bridator.obdarix.dto
{
    [System.Serializable]
    public class RecargaResponseDTO : java.io.Serializable.__Interface
    {
        /// <summary>
        /// Set only by ingresarAsistencia, from reply field 37; it stays null after a number query.
        /// </summary>
        private string idTransaccion;
        private string estado;
        private string error;

        public RecargaResponseDTO()
        {
            idTransaccion = null;
            estado = null;
            error = null;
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

        public virtual string getError()
        {
            return error;
        }

        public virtual string getEstado()
        {
            return estado;
        }

        public virtual string getIdTransaccion()
        {
            return idTransaccion;
        }
    }
}
