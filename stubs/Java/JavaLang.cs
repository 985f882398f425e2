// Stand-in for java.lang (and the java.lang.reflect / annotation, java.beans and java.net names that
// 001_com refers to): the members that the library calls, doing their work through .NET.
using System;
using System.Globalization;
using global::System.Text.RegularExpressions;

namespace java.lang
{
	public class Object
	{
		public Object() { }

		protected Object(ikvm.@internal.Serialization.SerializationToken token) { }

		public virtual string toString() => getClass().getName() + "@" + GetHashCode().ToString("x");

		public override string ToString() => toString();

		public Class getClass() => Class.of(GetType());

		public static Class instancehelper_getClass(object obj) => Class.of(obj.GetType());
	}

	public interface Appendable { }

	public sealed class Class : Object
	{
		private readonly string name;

		private Class(string name) { this.name = name; }

		internal static Class of(Type type) => new Class(type.FullName.Replace('+', '$'));

		/// <summary>
		/// Java's forName loads the class and throws ClassNotFoundException for an unknown name;
		/// here any name gives a Class.
		/// </summary>
		public static Class forName(string name) => new Class(name);

		public string getName() => name;

		public override string toString() => "class " + name;
	}

	public class Throwable : global::System.Exception
	{
		public Throwable() { }

		public Throwable(string message) : base(message) { }

		public Throwable(string message, global::System.Exception cause) : base(message, cause) { }

		/// <summary>
		/// A Throwable built with no message gives null from Java's getMessage; here .NET's Message
		/// supplies its default text instead, so toString shows one.
		/// </summary>
		public virtual string getMessage() => Message;

		public virtual string toString()
		{
			string name = GetType().FullName;
			string msg = getMessage();
			return msg == null ? name : name + ": " + msg;
		}

		/// <summary>
		/// Java's printStackTrace prints tab-indented "at" frames and a "Caused by" chain; this
		/// prints .NET's stack trace and leaves the cause out.
		/// </summary>
		public override string ToString() => toString() + Environment.NewLine + StackTrace;

		public void printStackTrace() => instancehelper_printStackTrace(this);

		public void printStackTrace(java.io.PrintStream s) => instancehelper_printStackTrace(this, s);

		public static string instancehelper_getMessage(global::System.Exception e) => e is Throwable t ? t.getMessage() : e.Message;

		public static void instancehelper_printStackTrace(global::System.Exception e) => Console.Error.WriteLine(e.ToString());

		public static void instancehelper_printStackTrace(global::System.Exception e, java.io.PrintStream s) => s.println(e.ToString());
	}

	public class Exception : Throwable
	{
		public Exception() { }
		public Exception(string message) : base(message) { }
		public Exception(string message, global::System.Exception cause) : base(message, cause) { }
	}

	public class RuntimeException : Exception
	{
		public RuntimeException() { }
		public RuntimeException(string message) : base(message) { }
	}

	public class IllegalArgumentException : RuntimeException
	{
		public IllegalArgumentException(string message) : base(message) { }
	}

	public class NumberFormatException : IllegalArgumentException
	{
		public NumberFormatException(string message) : base(message) { }
	}

	public class NullPointerException : RuntimeException
	{
		public NullPointerException(string message) : base(message) { }
	}

	public class ClassCastException : RuntimeException
	{
		public ClassCastException(string message) : base(message) { }
	}

	public class ArithmeticException : RuntimeException
	{
		public ArithmeticException(string message) : base(message) { }
	}

	public class IndexOutOfBoundsException : RuntimeException
	{
		public IndexOutOfBoundsException(string message) : base(message) { }
	}

	public class ArrayIndexOutOfBoundsException : IndexOutOfBoundsException
	{
		public ArrayIndexOutOfBoundsException(string message) : base(message) { }
	}

	public class StringIndexOutOfBoundsException : IndexOutOfBoundsException
	{
		public StringIndexOutOfBoundsException(string message) : base(message) { }
	}

	/// <summary>Java strings are System.String; this holds the helpers that IKVM calls for String's members.</summary>
	public static class String
	{
		internal static global::System.Text.Encoding charset(string name)
		{
			string n = name.Replace("-", "").Replace("_", "").ToUpperInvariant();
			if (n == "UTF8") return new global::System.Text.UTF8Encoding(false);
			if (n == "ISO88591" || n == "LATIN1") return global::System.Text.Encoding.GetEncoding(28591);
			if (n == "USASCII" || n == "ASCII") return global::System.Text.Encoding.ASCII;
			throw new java.io.UnsupportedEncodingException(name);
		}

		public static bool instancehelper_equals(string s, object other)
		{
			if (s == null) throw new NullPointerException(null);
			return other is string o && s == o;
		}

		public static byte[] instancehelper_getBytes(string s) => charset("UTF-8").GetBytes(s);

		public static byte[] instancehelper_getBytes(string s, string charsetName) => charset(charsetName).GetBytes(s);

		public static int instancehelper_length(string s) => s.Length;

		/// <summary>
		/// Java's replaceAll reads $n and backslashes in the replacement; here each $ is escaped,
		/// so group references and backslashes come out literally.
		/// </summary>
		public static string instancehelper_replaceAll(string s, string regex, string replacement) =>
			Regex.Replace(s, regex, replacement.Replace("$", "$$"));

		/// <summary>Java's split: a regex separator, and trailing empty strings dropped.</summary>
		public static string[] instancehelper_split(string s, string regex)
		{
			if (s == null) throw new NullPointerException(null);
			if (!Regex.IsMatch(s, regex)) return new[] { s };
			// Unlike Java's split, .NET's Regex.Split also puts the text of capturing groups into
			// the result.
			var parts = new global::System.Collections.Generic.List<string>(Regex.Split(s, regex));
			while (parts.Count > 0 && parts[parts.Count - 1].Length == 0) parts.RemoveAt(parts.Count - 1);
			return parts.ToArray();
		}

		public static string instancehelper_trim(string s) => s.Trim(TrimChars());

		private static char[] TrimChars()
		{
			var chars = new char[33];
			for (int i = 0; i <= 32; i++) chars[i] = (char)i;
			return chars;
		}

		public static string newhelper(byte[] bytes) => charset("UTF-8").GetString(bytes);

		public static string newhelper(byte[] bytes, string charsetName) => charset(charsetName).GetString(bytes);
	}

	public sealed class StringBuilder : Object
	{
		private readonly global::System.Text.StringBuilder sb = new global::System.Text.StringBuilder();

		public StringBuilder append(string s) { sb.Append(s ?? "null"); return this; }
		public StringBuilder append(object o) { sb.Append(o == null ? "null" : o.ToString()); return this; }
		public StringBuilder append(int i) { sb.Append(i.ToString(CultureInfo.InvariantCulture)); return this; }
		public override string toString() => sb.ToString();
	}

	public sealed class StringBuffer : Object
	{
		private readonly global::System.Text.StringBuilder sb = new global::System.Text.StringBuilder();

		public StringBuffer append(string s) { sb.Append(s ?? "null"); return this; }
		public StringBuffer append(object o) { sb.Append(o == null ? "null" : o.ToString()); return this; }
		public StringBuffer append(long l) { sb.Append(l.ToString(CultureInfo.InvariantCulture)); return this; }
		public override string toString() => sb.ToString();
	}

	public static class System
	{
		public static readonly java.io.PrintStream @out = new java.io.PrintStream(global::System.Console.Out);

		public static long currentTimeMillis() => DateTimeOffset.UtcNow.ToUnixTimeMilliseconds();

		public static string getProperty(string key)
		{
			switch (key)
			{
				case "user.home": return global::System.Environment.GetEnvironmentVariable("HOME")
					?? global::System.Environment.GetFolderPath(global::System.Environment.SpecialFolder.UserProfile);
				// Java gives the platform's separator, which is \r\n on Windows; here it is \n
				// everywhere, and keys other than these two give null.
				case "line.separator": return "\n";
				default: return null;
			}
		}
	}

	public sealed class Integer : Object
	{
		private readonly int value;

		public Integer(int value) { this.value = value; }

		public static Integer valueOf(int i) => new Integer(i);

		public int intValue() => value;

		public static int parseInt(string s)
		{
			long v = Long.parse(s, 10);
			if (v < int.MinValue || v > int.MaxValue) throw Long.Bad(s);
			return (int)v;
		}

		public static string toString(int i) => i.ToString(CultureInfo.InvariantCulture);

		public override string toString() => toString(value);

		public override bool Equals(object obj) => obj is Integer o && o.value == value;

		public override int GetHashCode() => value;
	}

	public sealed class Long : Object
	{
		internal static NumberFormatException Bad(string s) =>
			new NumberFormatException(s == null ? "null" : "For input string: \"" + s + "\"");

		/// <summary>Java's rules: an optional sign, then digits of the radix only; no blanks.</summary>
		internal static long parse(string s, int radix)
		{
			if (string.IsNullOrEmpty(s)) throw Bad(s);
			int i = 0;
			bool negative = false;
			if (s[0] == '-' || s[0] == '+') { negative = s[0] == '-'; i = 1; }
			if (i == s.Length) throw Bad(s);
			decimal result = 0;
			for (; i < s.Length; i++)
			{
				// Java's parser also accepts non-ASCII Unicode digits; here they map to 99 and are
				// rejected.
				int digit = global::System.Char.IsDigit(s[i]) && s[i] < 128 ? s[i] - '0'
					: s[i] >= 'a' && s[i] <= 'z' ? s[i] - 'a' + 10
					: s[i] >= 'A' && s[i] <= 'Z' ? s[i] - 'A' + 10 : 99;
				if (digit >= radix) throw Bad(s);
				result = result * radix + digit;
				if (result > (decimal)long.MaxValue + 1) throw Bad(s);
			}
			if (negative) result = -result;
			if (result > long.MaxValue) throw Bad(s);
			return (long)result;
		}

		public static long parseLong(string s, int radix) => parse(s, radix);

		public static long parseLong(string s) => parse(s, 10);

		public static string toString(long l) => l.ToString(CultureInfo.InvariantCulture);
	}

	public sealed class Double : Object
	{
		public static double parseDouble(string s)
		{
			if (s == null) throw new NullPointerException(null);
			string t = String.instancehelper_trim(s);
			if (t.EndsWith("d") || t.EndsWith("D") || t.EndsWith("f") || t.EndsWith("F")) t = t.Substring(0, t.Length - 1);
			// Java also accepts hexadecimal floating-point forms such as 0x1p3, which fail here.
			if (double.TryParse(t, NumberStyles.AllowLeadingSign | NumberStyles.AllowDecimalPoint | NumberStyles.AllowExponent,
				CultureInfo.InvariantCulture, out double d))
				return d;
			throw Long.Bad(s);
		}
	}

	public static class Math
	{
		private static readonly Random random_ = new Random();

		public static double pow(double a, double b) => global::System.Math.Pow(a, b);

		public static double random() { lock (random_) return random_.NextDouble(); }
	}
}

namespace java.lang.reflect
{
	public interface Type { }

	public sealed class Field : java.lang.Object { }
}

namespace java.lang.annotation
{
	public interface Annotation { }
}

namespace java.beans
{
	public interface PropertyChangeListener { }
}

namespace java.net
{
	public class Socket : java.lang.Object { }
}
