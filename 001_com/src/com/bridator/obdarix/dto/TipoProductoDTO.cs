/*
 * Pairs an id with a descripcion as two strings behind get and set methods, and serializes through
 * IKVM's Serialization helper for .NET formatters.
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
    public class TipoProductoDTO : java.lang.Object, Serializable.__Interface, ISerializable
    {
        private string id;

        private string descripcion;

        public TipoProductoDTO()
        {
            // Both fields begin as null, so a getter returns null until the matching setter has
            // run.
            id = null;
            descripcion = null;
        }

        public virtual void setId(string id)
        {
            this.id = id;
        }

        public virtual void setDescripcion(string descripcion)
        {
            this.descripcion = descripcion;
        }

        public virtual string getDescripcion()
        {
            return descripcion;
        }

        public virtual string getId()
        {
            return id;
        }

#pragma warning disable 672
        [HideFromJava]
        [SecurityCritical]
        protected virtual void GetObjectData(SerializationInfo info, StreamingContext ctx)
        {
            // The explicit ISerializable.GetObjectData below calls this protected virtual method,
            // so a subclass override applies to both entry points.
            Serialization.writeObject(this, info);
        }
#pragma warning restore 672

        void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
        {
            GetObjectData(p0, p1);
        }

        [HideFromJava]
        protected TipoProductoDTO(SerializationInfo info, StreamingContext ctx)
        {
            // Restores the fields written above by reading them back with
            // Serialization.readObject.
            Serialization.readObject(this, info);
        }
    }
}
