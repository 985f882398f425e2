/*
 * Holds a user's identifiers, name and password fields, host and port, account, city and billing
 * values, along with a retry count, an online flag and a running trace number. It can be built
 * empty and filled through setters, or built from one colon-separated text record whose pieces are
 * picked by fixed position. getTrace hands out a new number on every call, so the object carries
 * state that changes as it is used, not only stored values. Serialization goes through IKVM's
 * Serialization helper.
 */
using System;
using System.Runtime.Serialization;
using System.Security;
using com.bridator.obdarix.util;
using IKVM.Attributes;
using ikvm.@internal;
using java.io;
using java.lang;

namespace com.bridator.obdarix.dto
{
    [Implements(new string[] { "java.io.Serializable" }), Serializable]
    public class UsuarioDTO : java.lang.Object, Serializable.__Interface, ISerializable
    {
        // The one int among the record values. The colon-record constructor fills it by parsing
        // text, and its setter can replace it later.
        private int diferenciaConfirmarValor;

        private string facturacion;

        private string usuacuenta;

        private string mensaje;

        private string ipHost;

        private string puerto;

        private string estado;

        private string id;

        private string url;

        private string urllogin;

        private string nombre;

        private string clave;

        // A counter with no logic attached here; only getIntentos and setIntentos touch it,
        // starting from zero.
        private int intentos;

        private string enLinea;

        private string nuevaClave;

        private string terminalId;

        private string puntodeventaId;

        private string comercioId;

        private string inpeId;

        // The next number getTrace will return. It starts at 1, and each getTrace call advances it
        // by one.
        private int trace;

        private string ip;

        private string ciudad;

        public UsuarioDTO(string data)
        {
            // Every field is first reset to the same defaults as the empty constructor, with trace
            // at 1, before the record overwrites some of them.
            nombre = null;
            clave = null;
            intentos = 0;
            enLinea = null;
            nuevaClave = null;
            terminalId = null;
            puntodeventaId = null;
            comercioId = null;
            inpeId = null;
            trace = 1;
            ip = null;
            id = null;
            estado = null;
            ipHost = null;
            puerto = null;
            mensaje = null;
            usuacuenta = null;
            ciudad = null;
            facturacion = null;
            diferenciaConfirmarValor = 0;
            url = null;
            // Positions 0, 2 to 7, 9 to 13 and 17 are read, and 1, 8 and 14 to 16 are ignored. A
            // record with fewer than 18 pieces makes the indexing throw, and clave, intentos,
            // enLinea, nuevaClave, ip, mensaje and url keep their defaults.
            string[] array = StringUtil.separar(data, ":");
            inpeId = array[2];
            id = array[0];
            comercioId = array[3];
            puntodeventaId = array[5];
            terminalId = array[6];
            estado = array[7];
            nombre = array[4];
            ipHost = array[9];
            puerto = array[10];
            usuacuenta = array[11];
            ciudad = array[13];
            facturacion = array[12];
            // Integer.parseInt throws NumberFormatException when this piece is not a plain decimal
            // int, so such a record fails construction instead of defaulting to 0.
            diferenciaConfirmarValor = Integer.parseInt(array[13]);
            // urllogin is not among the reset fields above; outside this constructor it stays null
            // until setUrlLogin runs.
            urllogin = array[17];
        }

        // Sets the same defaults as the record constructor; callers then fill the object through
        // setters.
        public UsuarioDTO()
        {
            nombre = null;
            clave = null;
            intentos = 0;
            enLinea = null;
            nuevaClave = null;
            terminalId = null;
            puntodeventaId = null;
            comercioId = null;
            inpeId = null;
            // trace starts at 1, so the first getTrace call on a fresh object returns 1.
            trace = 1;
            ip = null;
            id = null;
            estado = null;
            ipHost = null;
            puerto = null;
            mensaje = null;
            usuacuenta = null;
            ciudad = null;
            facturacion = null;
            diferenciaConfirmarValor = 0;
            url = null;
        }

        public virtual void setEstado(string estado)
        {
            this.estado = estado;
        }

        public virtual void setUrl(string url)
        {
            this.url = url;
        }

        public virtual void setMensaje(string mensaje)
        {
            this.mensaje = mensaje;
        }

        public virtual string getComercioId()
        {
            return comercioId;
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

        public virtual string getNuevaClave()
        {
            return nuevaClave;
        }

        public virtual string getInpeId()
        {
            return inpeId;
        }

        public virtual int getTrace()
        {
            // Returns the current value and then advances the counter, so consecutive calls on a
            // new object give 1, 2, 3; setTrace moves the point where the sequence continues.
            int result = trace;
            trace++;
            return result;
        }

        public virtual int getDiferenciaConfirmarValor()
        {
            return diferenciaConfirmarValor;
        }

        public virtual void setDiferenciaConfirmarValor(int diferenciaConfirmarValor)
        {
            this.diferenciaConfirmarValor = diferenciaConfirmarValor;
        }

        public virtual string getFacturacion()
        {
            return facturacion;
        }

        public virtual void setFacturacion(string facturacion)
        {
            this.facturacion = facturacion;
        }

        public virtual string getUsuacuenta()
        {
            return usuacuenta;
        }

        public virtual void setUsuacuenta(string usuacuenta)
        {
            this.usuacuenta = usuacuenta;
        }

        public virtual string getMensaje()
        {
            return mensaje;
        }

        public virtual string getIpHost()
        {
            return ipHost;
        }

        public virtual void setIpHost(string ipHost)
        {
            this.ipHost = ipHost;
        }

        public virtual string getPuerto()
        {
            return puerto;
        }

        public virtual void setPuerto(string puerto)
        {
            this.puerto = puerto;
        }

        public virtual string getEstado()
        {
            return estado;
        }

        public virtual string getId()
        {
            return id;
        }

        public virtual void setId(string id)
        {
            this.id = id;
        }

        public virtual string getUrl()
        {
            return url;
        }

        public virtual string getUrlLogin()
        {
            return urllogin;
        }

        public virtual void setUrlLogin(string urllogin)
        {
            this.urllogin = urllogin;
        }

        public virtual string getIp()
        {
            return ip;
        }

        public virtual void setIp(string ip)
        {
            this.ip = ip;
        }

        public virtual void setTrace(int trace)
        {
            this.trace = trace;
        }

        public virtual void setInpeId(string inpeId)
        {
            this.inpeId = inpeId;
        }

        public virtual void setComercioId(string comercioId)
        {
            this.comercioId = comercioId;
        }

        public virtual void setPuntodeventaId(string puntodeventaId)
        {
            this.puntodeventaId = puntodeventaId;
        }

        public virtual void setTerminalId(string terminalId)
        {
            this.terminalId = terminalId;
        }

        public virtual void setNuevaClave(string nuevaClave)
        {
            this.nuevaClave = nuevaClave;
        }

        public virtual void setClave(string clave)
        {
            this.clave = clave;
        }

        public virtual string getEnLinea()
        {
            return enLinea;
        }

        public virtual void setEnLinea(string enLinea)
        {
            this.enLinea = enLinea;
        }

        public virtual int getIntentos()
        {
            return intentos;
        }

        public virtual void setIntentos(int intentos)
        {
            this.intentos = intentos;
        }

        public virtual string getNombre()
        {
            return nombre;
        }

        // The parameter is named usuario, but it is stored in nombre, which getNombre returns.
        public virtual void setNombre(string usuario)
        {
            nombre = usuario;
        }

        public virtual string getCiudad()
        {
            return ciudad;
        }

        public virtual void setCiudad(string ciudad)
        {
            this.ciudad = ciudad;
        }

        public override string toString()
        {
            // Builds " ip - nombre - id" with a leading space. Java's StringBuilder.append writes
            // a null string as the text null, so an object with only nombre X and id 7 set gives "
            // null - X - 7".
            return new StringBuilder().append(" ").append(ip).append(" - ").append(nombre).append(" - ")
                .append(id)
                .toString();
        }

#pragma warning disable 672
        [HideFromJava]
        [SecurityCritical]
        protected virtual void GetObjectData(SerializationInfo info, StreamingContext ctx)
        {
            // Passes the whole object to Serialization.writeObject; the explicit ISerializable
            // method forwards here.
            Serialization.writeObject(this, info);
        }
#pragma warning restore 672

        void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
        {
            GetObjectData(p0, p1);
        }

        [HideFromJava]
        protected UsuarioDTO(SerializationInfo info, StreamingContext ctx)
        {
            // Restores the fields with Serialization.readObject. This constructor does not chain
            // to the other two, so their defaults, trace at 1 included, are not set beforehand.
            Serialization.readObject(this, info);
        }
    }
}
