/*
 * A code and description pair for one collectable service, as built by Recaudo.getServicios, and
 * serializable like the other DTOs.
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
public class ServicioDTO : Object, ISerializable, Serializable.__Interface
{
	// Placeholder entries use "0" here with a dashed description; other entries take the text
	// before ":" in a response record.
	private string codigo;

	private string descripcion;

	[MethodImpl(MethodImplOptions.NoInlining)]
	public ServicioDTO()
	{
		codigo = null;
		descripcion = null;
	}

	public virtual void setCodigo(string codigo)
	{
		this.codigo = codigo;
	}

	public virtual void setDescripcion(string descripcion)
	{
		this.descripcion = descripcion;
	}

	public virtual string getCodigo()
	{
		return codigo;
	}

	public virtual string getDescripcion()
	{
		return descripcion;
	}

	[System.Security.SecurityCritical]
	[HideFromJava]
	protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
	{
		Serialization.writeObject(this, info);
	}

	// Deserialization constructor; readObject restores codigo and descripcion from info.
	[HideFromJava]
	protected ServicioDTO(SerializationInfo info, StreamingContext context)
	{
		Serialization.readObject(this, info);
	}

	void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
	{
		GetObjectData(p0, p1);
	}
}
