/*
 * Plain string holder used in both directions of one query. ConsultarGiro reads cedula,
 * fechaNacimiento, terminal, codigo and clave from a request instance, then writes error and
 * mensaje into a new instance that it returns. Every field starts null, and idTransaccion is never
 * touched by that query.
 */
using System;

namespace com.bridator.obdarix.dto
{
 
public class ConsultarGiroDTO : java.lang.Object
{
private string cedula;
private string fechaNacimiento;
private string codigo;
private string terminal;
private string clave;
/// <summary>
/// Holds the response code from field 39, "90" when no response arrived, or null if the query
/// threw.
/// </summary>
private string error;
private string mensaje;

private string idTransaccion;


/// <summary>
/// Fields left unset reach the request as null; cedula and fechaNacimiento then concatenate as
/// empty text into field 35.
/// </summary>
public ConsultarGiroDTO()
{
  this.cedula = null;
  this.fechaNacimiento = null;
  this.codigo = null;
  this.terminal = null;
  this.clave = null;
  this.error = null;
  this.mensaje = null;
  this.idTransaccion = null;
}

public virtual string getCedula()
{
  return this.cedula;
}

public virtual string getFechaNacimiento()
{
  return this.fechaNacimiento;
}

public virtual string getTerminal()
{
  return this.terminal;
}

public virtual string getCodigo()
{
  return this.codigo;
}

public virtual string getClave()
{
  return this.clave;
}

public virtual void setError(string error)
{
  this.error = error;
}

public virtual void setMensaje(string mensaje)
{
  this.mensaje = mensaje;
}

public virtual string getError()
{
  return this.error;
}

public virtual string getIdTransaccion()
{
  return this.idTransaccion;
}

public virtual void setIdTransaccion(string idTransaccion)
{
  this.idTransaccion = idTransaccion;
}

public virtual string getMensaje()
{
  return this.mensaje;
}

public virtual void setCedula(string cedula)
{
  this.cedula = cedula;
}

public virtual void setClave(string clave)
{
  this.clave = clave;
}

public virtual void setCodigo(string codigo)
{
  this.codigo = codigo;
}

public virtual void setFechaNacimiento(string fechaNacimiento)
{
  this.fechaNacimiento = fechaNacimiento;
}

public virtual void setTerminal(string terminal)
{
  this.terminal = terminal;
}
}

}
