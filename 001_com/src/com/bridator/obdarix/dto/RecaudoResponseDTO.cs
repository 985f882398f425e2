/*
 * Holds the outcome of pagar: a status code, the transaction id on approval, and an error text
 * otherwise, with the same Java and .NET serialization as the other DTOs.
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
public class RecaudoResponseDTO : Object, ISerializable, Serializable.__Interface
{
	// Set only when estado is "00"; left null on rejection or failure.
	private string idTransaccion;

	private string estado;

	// The host's field 63 text on rejection, or a fixed message when no response arrives or a call
	// fails.
	private string error;

	[MethodImpl(MethodImplOptions.NoInlining)]
	public RecaudoResponseDTO()
	{
		idTransaccion = null;
		estado = null;
		error = null;
	}

	public virtual void setEstado(string estado)
	{
		this.estado = estado;
	}

	public virtual void setIdTransaccion(string idTransaccion)
	{
		this.idTransaccion = idTransaccion;
	}

	public virtual void setError(string error)
	{
		this.error = error;
	}

	public virtual string getError()
	{
		return error;
	}

	public virtual string getEstado()
	{
		return estado;
	}

	public virtual string getIdTransaccion()
	{
		return idTransaccion;
	}

	[System.Security.SecurityCritical]
	[HideFromJava]
	protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
	{
		Serialization.writeObject(this, info);
	}

	[HideFromJava]
	protected RecaudoResponseDTO(SerializationInfo info, StreamingContext context)
	{
		Serialization.readObject(this, info);
	}

	void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
	{
		GetObjectData(p0, p1);
	}
}
