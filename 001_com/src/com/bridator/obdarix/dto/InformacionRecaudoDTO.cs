/*
 * Holds the result of a bill query: the echoed service code and reference, the host's service
 * text, the amount, and a status code with an error message. It is serializable both by Java
 * serialization and by .NET ISerializable through IKVM's Serialization helpers.
 */
using System.Runtime.CompilerServices;
using System.Runtime.Serialization;
using ikvm.@internal;
using IKVM.Attributes;
using java.io;
using java.lang;

namespace com.bridator.obdarix.dto;

[Implements(new[] { "java.io.Serializable" })]
[System.Serializable]
public class InformacionRecaudoDTO : Object, ISerializable, Serializable.__Interface
{
	private string codigoServicio;

	private string servicio;

	private string referencia;

	// Whole units after consultar divides the host's hundredths by 100; it stays 0 when the query
	// is not approved.
	private int valor;

	// "00" on approval, the host's code on rejection, or "99" when no response arrives or a call
	// fails.
	private string estado;

	private string error;

	[MethodImpl(MethodImplOptions.NoInlining)]
	public InformacionRecaudoDTO()
	{
		codigoServicio = null;
		servicio = null;
		referencia = null;
		valor = 0;
		estado = null;
		error = null;
	}

	public virtual void setEstado(string estado)
	{
		this.estado = estado;
	}

	public virtual void setCodigoServicio(string codigoServicio)
	{
		this.codigoServicio = codigoServicio;
	}

	public virtual void setReferencia(string referencia)
	{
		this.referencia = referencia;
	}

	public virtual void setValor(int valor)
	{
		this.valor = valor;
	}

	public virtual void setServicio(string servicio)
	{
		this.servicio = servicio;
	}

	public virtual void setError(string error)
	{
		this.error = error;
	}

	public virtual string getCodigoServicio()
	{
		return codigoServicio;
	}

	public virtual string getError()
	{
		return error;
	}

	public virtual string getEstado()
	{
		return estado;
	}

	public virtual string getReferencia()
	{
		return referencia;
	}

	public virtual string getServicio()
	{
		return servicio;
	}

	public virtual int getValor()
	{
		return valor;
	}

	[System.Security.SecurityCritical]
	[HideFromJava]
	protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
	{
		Serialization.writeObject(this, info);
	}

	[HideFromJava]
	protected InformacionRecaudoDTO(SerializationInfo info, StreamingContext context)
	{
		Serialization.readObject(this, info);
	}

	// Explicit interface member forwarding to the protected virtual method, so a subclass override
	// also applies.
	void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
	{
		GetObjectData(p0, p1);
	}
}
