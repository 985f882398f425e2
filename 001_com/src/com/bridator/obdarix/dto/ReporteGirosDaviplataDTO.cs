/*
 * Plain string holder for one row of the recent-transactions result, or for an error reply in its
 * place. Rows built from a reply take idTransaccion, descripcionProducto, valor, celular and fecha
 * from a record's parts, with iderror set to "00". Error entries get only iderror and mensaje.
 * estado is not set by that method and stays null unless a caller sets it.
 */
using System;

namespace com.bridator.obdarix.dto
{
 
public class ReporteGirosDaviplataDTO : java.lang.Object
{
private string idTransaccion;
private string celular;
private string valor;
private string estado;
/// <summary>
/// Check this first: "00" means a data row, and any other value means the array holds only this one
/// error entry.
/// </summary>
private string iderror;
private string mensaje;
private string descripcionProducto;
private string fecha;

public ReporteGirosDaviplataDTO()
{
  this.idTransaccion = null;
  this.celular = null;
  this.valor = null;
  this.estado = null;
  this.iderror = null;
  this.mensaje = null;
  this.descripcionProducto = null;
  this.fecha = null;
}

public virtual void setIdTransaccion(string idTransaccion)
{
  this.idTransaccion = idTransaccion;
}

public virtual void setDescripcionProducto(string descripcionProducto)
{
  this.descripcionProducto = descripcionProducto;
}

public virtual void setValor(string valor)
{
  this.valor = valor;
}

public virtual void setCelular(string celular)
{
  this.celular = celular;
}

public virtual void setFecha(string fecha)
{
  this.fecha = fecha;
}

public virtual void setIderror(string iderror)
{
  this.iderror = iderror;
}

public virtual void setMensaje(string mensaje)
{
  this.mensaje = mensaje;
}

public virtual string getFecha()
{
  return this.fecha;
}

public virtual string getDescripcionProducto()
{
  return this.descripcionProducto;
}

public virtual string getIderror()
{
  return this.iderror;
}

public virtual string getMensaje()
{
  return this.mensaje;
}

public virtual string getCelular()
{
  return this.celular;
}

public virtual string getEstado()
{
  return this.estado;
}

public virtual void setEstado(string estado)
{
  this.estado = estado;
}

public virtual string getIdTransaccion()
{
  return this.idTransaccion;
}

public virtual string getValor()
{
  return this.valor;
}
}

}
