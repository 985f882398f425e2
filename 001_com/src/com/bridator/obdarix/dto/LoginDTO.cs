/*
 * Holds the values of one login exchange: credentials and a new password, merchant, point of sale,
 * terminal, server host and port, a disk serial, a status and a message. Every field is public and
 * also has a get/set pair. Setters store exactly what they are given and getters return it, so
 * nothing is checked, trimmed or defaulted. A value written through a field is the same one the
 * accessor later returns. Fields start as null until set.
 */
namespace com.bridator.obdarix.dto
{
    [System.Serializable]
    public class LoginDTO : java.lang.Object, java.io.Serializable.__Interface {

        public string clave;
        public string comercio;
        public string estado;
        public string host;
        public string idusuario;
        public string message;
        public string nombre;
        /// <summary>
        /// The port is a boxed java.lang.Integer, so it can be null, and any caller that unboxes it
        /// must handle that case.
        /// </summary>
        public java.lang.Integer  port;
        public string puntodeventa;
        public string serialHD;
        public string terminal;
        public string nuevaclave;

        /// <summary>
        /// Every field stays null until it is set, including port, so a freshly built instance
        /// carries no host or port.
        /// </summary>
        public LoginDTO(){}

        public virtual string getClave() {
            return clave;
        }

        public virtual void setClave(string clave) {
            this.clave = clave;
        }

        /// <summary>
        /// The accessor pair is cased NuevaClave while the field is nuevaclave, so searches for one
        /// spelling will miss the other.
        /// </summary>
        public virtual string getNuevaClave() {
            return nuevaclave;
        }

        public virtual void setNuevaClave(string nuevaclave) {
            this.nuevaclave = nuevaclave;
        }

        public virtual string getComercio() {
            return comercio;
        }

        public virtual void setComercio(string comercio) {
            this.comercio = comercio;
        }

        public virtual string getEstado() {
            return estado;
        }

        public virtual void setEstado(string estado) {
            this.estado = estado;
        }

        public virtual string getHost() {
            return host;
        }

        public virtual void setHost(string host) {
            this.host = host;
        }

        public virtual string getIdusuario() {
            return idusuario;
        }

        public virtual void setIdusuario(string idusuario) {
            this.idusuario = idusuario;
        }

        public virtual string getMessage() {
            return message;
        }

        public virtual void setMessage(string message) {
            this.message = message;
        }

        public virtual string getNombre() {
            return nombre;
        }

        public virtual void setNombre(string nombre) {
            this.nombre = nombre;
        }

        public virtual java.lang.Integer getPort() {
            return port;
        }

        public virtual void setPort(java.lang.Integer port) {
            this.port = port;
        }

        public virtual string getPuntodeventa() {
            return puntodeventa;
        }

        public virtual void setPuntodeventa(string puntodeventa) {
            this.puntodeventa = puntodeventa;
        }

        /// <summary>
        /// The accessor name is cased Serialhd while the field is serialHD, so searches for one
        /// spelling will miss the other.
        /// </summary>
        public virtual string getSerialhd() {
            return serialHD;
        }

        public virtual void setSerialhd(string serialHD) {
            this.serialHD = serialHD;
        }

        public virtual string getTerminal() {
            return terminal;
        }

        public virtual void setTerminal(string terminal) {
            this.terminal = terminal;
        }
    }
}
