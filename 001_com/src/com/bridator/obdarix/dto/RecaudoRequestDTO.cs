/*
 * Carries the service code, payment reference and amount that Recaudo sends; consultar uses only
 * the code and reference, while pagar uses all three. It serializes the same way as the other
 * DTOs, through IKVM's Serialization helpers.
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
public class RecaudoRequestDTO : Object, ISerializable, Serializable.__Interface
{
	private string codigoServicio;

	private string referencia;

	// Whole currency units; pagar scales it to hundredths and consultar ignores it.
	private int valor;

	public virtual string getCodigoServicio()
	{
		return codigoServicio;
	}

	public virtual string getReferencia()
	{
		return referencia;
	}

	public virtual int getValor()
	{
		return valor;
	}

	[MethodImpl(MethodImplOptions.NoInlining)]
	public RecaudoRequestDTO()
	{
		codigoServicio = null;
		referencia = null;
		valor = 0;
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

	[System.Security.SecurityCritical]
	[HideFromJava]
	protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
	{
		Serialization.writeObject(this, info);
	}

	[HideFromJava]
	protected RecaudoRequestDTO(SerializationInfo info, StreamingContext context)
	{
		// Deserialization constructor used by .NET formatters; Serialization.readObject fills the
		// fields from info.
		Serialization.readObject(this, info);
	}

	void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
	{
		GetObjectData(p0, p1);
	}
}
