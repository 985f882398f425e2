/*
 * Carries a transaction id and a value as two strings behind plain get and set methods, and can be
 * serialized by .NET formatters as well as being marked java.io.Serializable.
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
    public class AceptacionDTO : java.lang.Object, Serializable.__Interface, ISerializable
    {
        private string idTransaccion;

        private string valor;

        public AceptacionDTO()
        {
            // Both fields start as null, so each getter returns null until its setter runs; the
            // setters store whatever they are given, null included.
            idTransaccion = null;
            valor = null;
        }

        public virtual void setIdTransaccion(string idTransaccion)
        {
            this.idTransaccion = idTransaccion;
        }

        public virtual void setValor(string valor)
        {
            this.valor = valor;
        }

        public virtual string getIdTransaccion()
        {
            return idTransaccion;
        }

        public virtual string getValor()
        {
            return valor;
        }

#pragma warning disable 672
        [HideFromJava]
        [SecurityCritical]
        protected virtual void GetObjectData(SerializationInfo info, StreamingContext ctx)
        {
            // Hands the whole object to IKVM's Serialization.writeObject; the explicit
            // ISerializable method below forwards here, so a subclass override changes both entry
            // points.
            Serialization.writeObject(this, info);
        }
#pragma warning restore 672

        void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
        {
            GetObjectData(p0, p1);
        }

        [HideFromJava]
        protected AceptacionDTO(SerializationInfo info, StreamingContext ctx)
        {
            Serialization.readObject(this, info);
        }
    }
}
