/*
 * Holds the result of one pin sale, or of one report record, built by SomosPoker, as plain fields
 * with getters and setters. It is marked serializable for both .NET and Java. salePin fills the
 * voucher, pin, estado and error fields from a reply and copies celular from the request. reporte
 * fills only idTransaccion, numeroPin, numeroFactura, valorPin, fechaVenta and estado.
 */
using System;
using java.lang;
using java.io;

#pragma warning disable 109

namespace com.bridator.obdarix.dto
{
    [Serializable()]
    [global::IKVM.Attributes.Implements(new string[]{ "java.io.Serializable" })]
    public class SomosPokerDTO : global::java.lang.Object, java.io.Serializable.__Interface
    {
        // Set by salePin to the text that getError returns; reporte leaves it null.
        private string error;
        // Backs both setValor/getValor and setValorPin/getValorPin, so either pair reads and
        // writes the same amount. After salePin it is in whole units, having been divided by 100;
        // after reporte it is the reply value unscaled.
        private int valorPin;
        private string celular;
        // This field and numeroFactura are filled only by reporte.
        private string fechaVenta;
        private string numeroFactura;
        private string numeroPin;
        // Only its own setter writes it; SomosPoker never does, so it stays null unless a caller
        // sets it.
        private string mensaje;
        // salePin sets this to the second "|" part of reply field 63; the first part goes to
        // numeroPin.
        private string clave;
        private string concepto;
        private string encabezado;
        // After salePin this holds the raw field 39 code, but after reporte it holds EFECTIVA or
        // RECHAZADA, so its meaning depends on which call built the object.
        private string estado;
        // This field and fechaVigencia keep only the first space-separated token of voucher parts
        // 3 and 4.
        private string fechaCreacion;
        private string fechaVigencia;
        private string idTransaccion;
        private string iva;
        private string numeroConcepto;
        private string piePagina;
        private string prefijo;
        
        public SomosPokerDTO() : base()
        {
            // Only error is set explicitly; the other strings start null and valorPin starts at 0
            // by default.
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
		
        // Writes the same field as setValorPin, which is the name salePin and reporte use.
        public virtual void setValor(int valorPin)
        {
            this.valorPin = valorPin;
        }
		
        public virtual void setConcepto(string concepto)
        {
            this.concepto = concepto;
        }
		
        public virtual void setEncabezado(string encabezado)
        {
            this.encabezado = encabezado;
        }
		
        public virtual void setFechaCreacion(string fechaCreacion)
        {
            this.fechaCreacion = fechaCreacion;
        }
		
        public virtual void setFechaVigencia(string fechaVigencia)
        {
            this.fechaVigencia = fechaVigencia;
        }
		
        public virtual void setIva(string iva)
        {
            this.iva = iva;
        }
		
        public virtual void setNumeroConcepto(string numeroConcepto)
        {
            this.numeroConcepto = numeroConcepto;
        }
		
        public virtual void setPiePagina(string piePagina)
        {
            this.piePagina = piePagina;
        }
		
        public virtual void setPrefijo(string prefijo)
        {
            this.prefijo = prefijo;
        }
		
        public virtual void setNumeroPin(string numeroPin)
        {
            this.numeroPin = numeroPin;
        }
		
        public virtual void setCelular(string celular)
        {
            this.celular = celular;
        }
		
        public virtual void setClave(string clave)
        {
            this.clave = clave;
        }
		
        public virtual void setNumeroFactura(string numeroFactura)
        {
            this.numeroFactura = numeroFactura;
        }
		
        public virtual void setFechaVenta(string fechaVenta)
        {
            this.fechaVenta = fechaVenta;
        }
		
        public virtual string getError()
        {
            return error;
        }
		
        public virtual int getValorPin()
        {
            return valorPin;
        }
		
        public virtual void setValorPin(int valorPin)
        {
            this.valorPin = valorPin;
        }
		
        public virtual string getCelular()
        {
            return celular;
        }
		
        public virtual string getFechaVenta()
        {
            return fechaVenta;
        }
		
        public virtual string getNumeroFactura()
        {
            return numeroFactura;
        }
		
        public virtual string getNumeroPin()
        {
            return numeroPin;
        }
		
        public virtual string getMensaje()
        {
            return mensaje;
        }
		
        public virtual void setMensaje(string mensaje)
        {
            this.mensaje = mensaje;
        }
		
        public virtual string getClave()
        {
            return clave;
        }
		
        public virtual string getConcepto()
        {
            return concepto;
        }
		
        public virtual string getEncabezado()
        {
            return encabezado;
        }
		
        public virtual string getEstado()
        {
            return estado;
        }
		
        public virtual string getFechaCreacion()
        {
            return fechaCreacion;
        }
		
        public virtual string getFechaVigencia()
        {
            return fechaVigencia;
        }
		
        public virtual string getIdTransaccion()
        {
            return idTransaccion;
        }
		
        public virtual string getIva()
        {
            return iva;
        }
		
        public virtual string getNumeroConcepto()
        {
            return numeroConcepto;
        }
		
        public virtual string getPiePagina()
        {
            return piePagina;
        }
		
        public virtual string getPrefijo()
        {
            return prefijo;
        }
		
        // Reads the same field as getValorPin.
        public virtual int getValor()
        {
            return valorPin;
        }
    }
}
