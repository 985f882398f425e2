/*
 * Bundles four strings, resolucion, tirilla, estado and encabezado, into a mutable bean with one
 * getter and one setter each. It supports .NET serialization through IKVM's Serialization helper
 * as well as carrying the java.io.Serializable marker.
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
    public class ResolucionFacturacionDTO : java.lang.Object, Serializable.__Interface, ISerializable
    {
        private string resolucion;

        private string tirilla;

        private string estado;

        private string encabezado;

        public ResolucionFacturacionDTO()
        {
            // All four fields start as null, and no setter checks its argument, so null or empty
            // text is stored as given.
            resolucion = null;
            tirilla = null;
            estado = null;
            encabezado = null;
        }

        public virtual void setEstado(string estado)
        {
            this.estado = estado;
        }

        public virtual void setTirilla(string tirilla)
        {
            this.tirilla = tirilla;
        }

        public virtual void setResolucion(string resolucion)
        {
            this.resolucion = resolucion;
        }

        public virtual void setEncabezado(string encabezado)
        {
            this.encabezado = encabezado;
        }

        public virtual string getEncabezado()
        {
            return encabezado;
        }

        public virtual string getResolucion()
        {
            return resolucion;
        }

        public virtual string getTirilla()
        {
            return tirilla;
        }

        public virtual string getEstado()
        {
            return estado;
        }

#pragma warning disable 672
        [HideFromJava]
        [SecurityCritical]
        protected virtual void GetObjectData(SerializationInfo info, StreamingContext ctx)
        {
            // Serializes by passing the whole object to Serialization.writeObject, so every field
            // is written together; the explicit ISerializable method forwards here.
            Serialization.writeObject(this, info);
        }
#pragma warning restore 672

        void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
        {
            GetObjectData(p0, p1);
        }

        [HideFromJava]
        protected ResolucionFacturacionDTO(SerializationInfo info, StreamingContext ctx)
        {
            // Rebuilds the fields from the SerializationInfo with Serialization.readObject; this
            // is the counterpart a .NET formatter calls for objects written by GetObjectData.
            Serialization.readObject(this, info);
        }
    }
}
