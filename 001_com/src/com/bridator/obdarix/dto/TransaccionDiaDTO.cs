/*
 * Holds eight strings for one transaction row (producto, cantidad, sumatoria, valor, fecha, hora,
 * estado and idTransaccion), each with a getter and a setter that store and return the value
 * unchanged. Amounts, dates and times are all kept as text, so nothing here parses, formats or
 * checks them, and callers must convert them themselves. Serialization for .NET formatters goes
 * through IKVM's Serialization helper in both directions.
 */
using System;
using System.Runtime.Serialization;
using System.Security;
using IKVM.Attributes;
using ikvm.@internal;
using java.io;

namespace com.bridator.obdarix.dto
{
    [Implements(new string[] { "java.io.Serializable" }), Serializable]
    public class TransaccionDiaDTO : java.lang.Object, Serializable.__Interface, ISerializable
    {
        private string producto;

        private string cantidad;

        private string sumatoria;

        private string valor;

        private string fecha;

        private string hora;

        private string estado;

        private string idTransaccion;

        public TransaccionDiaDTO()
        {
            // Every field begins as null, so a row built with this constructor and only partly
            // filled returns null from the getters that were never set.
            producto = null;
            cantidad = null;
            sumatoria = null;
            valor = null;
            fecha = null;
            hora = null;
            estado = null;
            idTransaccion = null;
        }

        public virtual void setProducto(string producto)
        {
            this.producto = producto;
        }

        public virtual void setCantidad(string cantidad)
        {
            this.cantidad = cantidad;
        }

        public virtual void setSumatoria(string sumatoria)
        {
            this.sumatoria = sumatoria;
        }

        public virtual void setIdTransaccion(string idTransaccion)
        {
            this.idTransaccion = idTransaccion;
        }

        public virtual void setFecha(string fecha)
        {
            // Stored as given, with no date conversion, unlike ConvenioDTO.setFecha, which
            // reformats its input.
            this.fecha = fecha;
        }

        public virtual void setHora(string hora)
        {
            this.hora = hora;
        }

        public virtual void setValor(string valor)
        {
            this.valor = valor;
        }

        public virtual void setEstado(string estado)
        {
            this.estado = estado;
        }

        public virtual string getIdTransaccion()
        {
            return idTransaccion;
        }

        public virtual string getEstado()
        {
            return estado;
        }

        public virtual string getFecha()
        {
            return fecha;
        }

        public virtual string getHora()
        {
            return hora;
        }

        public virtual string getValor()
        {
            return valor;
        }

        public virtual string getCantidad()
        {
            return cantidad;
        }

        public virtual string getProducto()
        {
            return producto;
        }

        public virtual string getSumatoria()
        {
            return sumatoria;
        }

#pragma warning disable 672
        [HideFromJava]
        [SecurityCritical]
        protected virtual void GetObjectData(SerializationInfo info, StreamingContext ctx)
        {
            // Writes the whole object through Serialization.writeObject; the explicit interface
            // method forwards here, so subclasses need to override only one method.
            Serialization.writeObject(this, info);
        }
#pragma warning restore 672

        void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
        {
            GetObjectData(p0, p1);
        }

        [HideFromJava]
        protected TransaccionDiaDTO(SerializationInfo info, StreamingContext ctx)
        {
            // Reads the same fields back with Serialization.readObject when a .NET formatter
            // deserializes the object.
            Serialization.readObject(this, info);
        }
    }
}
