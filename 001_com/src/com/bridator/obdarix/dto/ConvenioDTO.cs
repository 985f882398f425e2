/*
 * Holds eight string fields for one record (iderror, mensaje, nombre, fecha, iac, ref1, ref2 and
 * valor), each with a getter and a setter. Every setter stores its argument unchanged except
 * setFecha, which rewrites a yyyyMMdd date string into ddMMyyyy form before storing it and keeps
 * the old value when that conversion fails. Serialization goes through IKVM's Serialization helper
 * in both directions.
 */
using System;
using System.Runtime.Serialization;
using System.Security;
using IKVM.Attributes;
using IKVM.Runtime;
using ikvm.@internal;
using java.io;
using java.text;

namespace com.bridator.obdarix.dto
{
    [Implements(new string[] { "java.io.Serializable" }), Serializable]
    public class ConvenioDTO : java.lang.Object, Serializable.__Interface, ISerializable
    {
        private string iderror;

        private string mensaje;

        private string nombre;

        private string fecha;

        private string iac;

        private string ref1;

        private string ref2;

        private string valor;

        // Sets nothing, so every field starts as null.
        public ConvenioDTO()
        {
        }

        public virtual void setIac(string iac)
        {
            this.iac = iac;
        }

        public virtual void setRef1(string ref1)
        {
            this.ref1 = ref1;
        }

        public virtual void setRef2(string ref2)
        {
            this.ref2 = ref2;
        }

        public virtual void setValor(string valor)
        {
            this.valor = valor;
        }

        public virtual void setFecha(string fecha)
        {
            // Two new formatters are built on each call. The second parses the input as year,
            // month, day digits, and the first writes the same date back with the day first and
            // the year last.
            SimpleDateFormat simpleDateFormat = new SimpleDateFormat("ddMMyyyy");
            SimpleDateFormat simpleDateFormat2 = new SimpleDateFormat("yyyyMMdd");
            try
            {
                this.fecha = simpleDateFormat.format(simpleDateFormat2.parse(fecha));
            }
            catch (System.Exception ex)
            {
                // Any failure that maps to java.lang.Exception, such as a ParseException from
                // malformed text, is swallowed, and fecha keeps its previous value (null on a new
                // object); anything else is rethrown unchanged.
                if (ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.Unused) == null)
                {
                    throw;
                }
            }
        }

        public virtual void setIderror(string iderror)
        {
            this.iderror = iderror;
        }

        public virtual void setMensaje(string mensaje)
        {
            this.mensaje = mensaje;
        }

        public virtual string getIderror()
        {
            return iderror;
        }

        public virtual string getMensaje()
        {
            return mensaje;
        }

        public virtual string getNombre()
        {
            return nombre;
        }

        public virtual void setNombre(string nombre)
        {
            this.nombre = nombre;
        }

        public virtual string getFecha()
        {
            return fecha;
        }

        public virtual string getIac()
        {
            return iac;
        }

        public virtual string getRef1()
        {
            return ref1;
        }

        public virtual string getRef2()
        {
            return ref2;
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
            // Writes the object through IKVM's Serialization.writeObject; the protected
            // constructor below reads it back with readObject.
            Serialization.writeObject(this, info);
        }
#pragma warning restore 672

        void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
        {
            GetObjectData(p0, p1);
        }

        [HideFromJava]
        protected ConvenioDTO(SerializationInfo info, StreamingContext ctx)
        {
            Serialization.readObject(this, info);
        }
    }
}
