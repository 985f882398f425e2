/*
 * Carries the data of one sale and its result. It holds the sale details (transaction id, amount,
 * sale date, status, description, message), the customer's phone, password and birth date, and the
 * generated content (astro, color, phrase, day number and instant number). All fields are private,
 * so get/set pairs are the only way in or out. The setters store their arguments without checks.
 * Dates and numbers other than valor are kept as plain strings with no format enforced, so any
 * parsing falls to the caller.
 */
namespace com.bridator.obdarix.dto
{
    [System.Serializable]
    public class TuSuerteDTO : java.lang.Object, java.io.Serializable.__Interface
    {
        private string descripcion;
        /// <summary>
        /// Stored as a string, so no date format is enforced. A value such as "2024-01-31" or
        /// "31/01/2024" is kept as given.
        /// </summary>
        private string fechaVenta;
        private string clave;
        /// <summary>
        /// A second birth-date string kept next to fechaNacimiento. The two are independent, and
        /// setting one never updates the other.
        /// </summary>
        private string fechaNacFormt;
        private string celular;
        private string mensaje;
        /// <summary>
        /// This is the only primitive field, so it reads 0 when never set. A caller cannot tell an
        /// unset amount from a real amount of 0.
        /// </summary>
        private int    valor;
        private string idTransaccion;
        private string estado;
        private string astro;
        private string color;
        private string fechaNacimiento;
        private string frase;
        /// <summary>
        /// Held as a string rather than a number, so leading zeros such as "07" are preserved and
        /// no range is checked.
        /// </summary>
        private string numeroDia;
        private string numeroInstantaneo;

        /// <summary>
        /// All string fields start as null and valor starts as 0.
        /// </summary>
        public TuSuerteDTO(){}

        public virtual void setIdTransaccion(string idTransaccion) {
            this.idTransaccion = idTransaccion;
        }

        public virtual void setValor(int valor) {
            this.valor = valor;
        }

        public virtual void setEstado(string estado) {
            this.estado = estado;
        }

        public virtual void setDescripcion(string descripcion) {
            this.descripcion = descripcion;
        }

        public virtual void setFechaVenta(string fechaVenta) {
            this.fechaVenta = fechaVenta;
        }
        
        public virtual string getDescripcion() {
            return descripcion;
        }

        public virtual string getFechaVenta() {
            return fechaVenta;
        }
        
        public virtual string getClave() {
            return clave;
        }
        
        public virtual void setClave(string clave) {
            this.clave = clave;
        }

        public virtual string getFechaNacFormt() {
            return fechaNacFormt;
        }

        public virtual void setFechaNacFormt(string fechaNacFormt) {
            this.fechaNacFormt = fechaNacFormt;
        }

        public virtual string getCelular() {
            return celular;
        }

        public virtual void setCelular(string celular) {
            this.celular = celular;
        }

        public virtual string getMensaje() {
            return mensaje;
        }

        public virtual void setMensaje(string mensaje) {
            this.mensaje = mensaje;
        }

        public virtual int getValor() {
            return valor;
        }

        public virtual string getIdTransaccion(){
            return this.idTransaccion;
        }

        public virtual string getEstado() {
            return estado;
        }
        
        
        public virtual string getAstro() {
            return astro;
        }
        
        /// <summary>
        /// The parameter is named asto, but the value is stored in astro.
        /// </summary>
        public virtual void setAstro(string asto) {
            this.astro = asto;
        }

        public virtual string getColor() {
            return color;
        }

        public virtual void setColor(string color) {
            this.color = color;
        }

        public virtual string getFechaNacimiento() {
            return fechaNacimiento;
        }

        public virtual void setFechaNacimiento(string fechaNacimiento) {
            this.fechaNacimiento = fechaNacimiento;
        }

        public virtual string getFrase() {
            return frase;
        }

        public virtual void setFrase(string frase) {
            this.frase = frase;
        }

        public virtual string getNumeroDia() {
            return numeroDia;
        }

        public virtual void setNumeroDia(string numeroDia) {
            this.numeroDia = numeroDia;
        }

        public virtual string getNumeroInstantaneo() {
            return numeroInstantaneo;
        }

        public virtual void setNumeroInstantaneo(string numeroInstantaneo) {
            this.numeroInstantaneo = numeroInstantaneo;
        }

        
    }
}
