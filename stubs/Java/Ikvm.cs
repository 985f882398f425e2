// Stand-in for the IKVM runtime: the attributes that the decompiled library carries, ByteCodeHelper,
// and the ikvm.internal / ikvm.runtime / ikvm.extensions helpers that 001_com calls.
using System;

namespace IKVM.Attributes
{
	[AttributeUsage(AttributeTargets.All)]
	public sealed class LineNumberTableAttribute : Attribute
	{
		public LineNumberTableAttribute(byte[] table) { }
		public LineNumberTableAttribute(ushort line) { }
	}

	[AttributeUsage(AttributeTargets.All)]
	public sealed class HideFromJavaAttribute : Attribute { }

	[AttributeUsage(AttributeTargets.All)]
	public sealed class ImplementsAttribute : Attribute
	{
		public ImplementsAttribute(string[] interfaces) { }
	}

	[AttributeUsage(AttributeTargets.All)]
	public sealed class ThrowsAttribute : Attribute
	{
		public ThrowsAttribute(string[] classes) { }
	}

	[AttributeUsage(AttributeTargets.All)]
	public sealed class SignatureAttribute : Attribute
	{
		public SignatureAttribute(string signature) { Signature = signature; }
		public string Signature { get; }
	}
}

namespace IKVM.Runtime
{
	public static class ByteCodeHelper
	{
		public enum MapFlags { None = 0, NoRemapping = 1, Unused = 2 }

		/// <summary>A Java exception comes back as it is; the .NET faults that Java knows by another
		/// name come back as their Java counterparts; anything else gives null, so the caller rethrows.</summary>
		public static T MapException<T>(Exception x, MapFlags mode) where T : Exception
		{
			Exception mapped = x;
			if (!(x is java.lang.Throwable) && mode != MapFlags.NoRemapping)
				mapped = ikvm.runtime.Util.mapException(x);
			return mapped as T;
		}

		/// <summary>Java's double to int conversion: NaN gives 0, and out-of-range values saturate.</summary>
		public static int d2i(double d)
		{
			if (double.IsNaN(d)) return 0;
			if (d >= int.MaxValue) return int.MaxValue;
			if (d <= int.MinValue) return int.MinValue;
			return (int)d;
		}
	}
}

namespace ikvm.@internal
{
	public static class Serialization
	{
		public sealed class SerializationToken
		{
			public static readonly SerializationToken Instance = new SerializationToken();
			private SerializationToken() { }
		}

		public static void writeObject(object obj, System.Runtime.Serialization.SerializationInfo info) { }

		public static void readObject(object obj, System.Runtime.Serialization.SerializationInfo info) { }
	}

	public static class ClassLiteral<T>
	{
		public static java.lang.Class Value => java.lang.Class.of(typeof(T));
	}
}

namespace ikvm.runtime
{
	public static class Util
	{
		/// <summary>Maps a .NET fault to the Java exception IKVM would raise; unknown faults stay as they are.</summary>
		public static java.lang.Throwable mapException(Exception x)
		{
			switch (x)
			{
				case java.lang.Throwable t: return t;
				case NullReferenceException _: return new java.lang.NullPointerException(x.Message);
				case InvalidCastException _: return new java.lang.ClassCastException(x.Message);
				case IndexOutOfRangeException _: return new java.lang.ArrayIndexOutOfBoundsException(x.Message);
				case ArgumentOutOfRangeException _: return new java.lang.StringIndexOutOfBoundsException(x.Message);
				case ArithmeticException _: return new java.lang.ArithmeticException(x.Message);
				default: return null;
			}
		}
	}
}

namespace ikvm.extensions
{
	public static class ExtensionMethods
	{
		public static java.lang.Class getClass(this object obj) => java.lang.Class.of(obj.GetType());
	}
}
