// Stand-in for java.io, java.util, java.util.logging, java.text and java.math: the members that 001_com
// calls, on top of System.IO, System.Collections and System.Globalization.
using System;
using System.Globalization;

namespace java.io
{
	/// <summary>IKVM's ghost type for the java.io.Serializable interface.</summary>
	public struct Serializable
	{
		public object __n419d09ce27d40ccf8a2fb2a7;

		public Serializable(object obj) { __n419d09ce27d40ccf8a2fb2a7 = obj; }

		public static Serializable Cast(object obj) => new Serializable(obj);

		public interface __Interface { }
	}

	public class IOException : java.lang.Exception
	{
		public IOException() { }
		public IOException(string message) : base(message) { }
		public IOException(string message, global::System.Exception cause) : base(message, cause) { }
	}

	public class FileNotFoundException : IOException
	{
		public FileNotFoundException(string message) : base(message) { }
	}

	public class UnsupportedEncodingException : IOException
	{
		public UnsupportedEncodingException(string message) : base(message) { }
	}

	public abstract class OutputStream : java.lang.Object
	{
		internal abstract global::System.IO.TextWriter writer();
	}

	public class FileOutputStream : OutputStream
	{
		private readonly global::System.IO.StreamWriter stream;

		public FileOutputStream(string path)
		{
			try
			{
				stream = new global::System.IO.StreamWriter(path, false, new global::System.Text.UTF8Encoding(false));
			}
			catch (global::System.Exception e) when (e is global::System.IO.IOException || e is UnauthorizedAccessException)
			{
				throw new FileNotFoundException(path + " (" + e.Message + ")");
			}
		}

		internal override global::System.IO.TextWriter writer() => stream;
	}

	public class PrintStream : java.lang.Object
	{
		private readonly global::System.IO.TextWriter output;

		internal PrintStream(global::System.IO.TextWriter output) { this.output = output; }

		public PrintStream(OutputStream stream) : this(stream.writer()) { }

		public void println(string s) { lock (this) { output.Write((s ?? "null") + "\n"); } }

		public void println(object o) => println(o == null ? "null" : o.ToString());

		public void println(int i) => println(i.ToString(CultureInfo.InvariantCulture));

		public void flush() { lock (this) { output.Flush(); } }

		public void close() { lock (this) { output.Dispose(); } }
	}
}

namespace java.util
{
	public class Date : java.lang.Object
	{
		private long time;

		public Date() { time = java.lang.System.currentTimeMillis(); }

		internal Date(long time) { this.time = time; }

		public long getTime() => time;

		public void setTime(long time) { this.time = time; }

		internal DateTime local() => DateTimeOffset.FromUnixTimeMilliseconds(time).LocalDateTime;

		public override string toString()
		{
			DateTime d = local();
			string zone = TimeZoneInfo.Local.IsDaylightSavingTime(d) ? TimeZoneInfo.Local.DaylightName : TimeZoneInfo.Local.StandardName;
			// Java's Date.toString prints the zone's short name; this stub prints TimeZoneInfo's
			// standard or daylight name, which can be a long name.
			return d.ToString("ddd MMM dd HH:mm:ss ", CultureInfo.InvariantCulture) + zone + d.ToString(" yyyy", CultureInfo.InvariantCulture);
		}
	}

	public interface EventListener { }

	public interface Iterator
	{
		bool hasNext();
		object next();
	}

	public interface Set
	{
		Iterator iterator();
	}

	public interface Map
	{
		object put(object key, object value);
		object get(object key);
		object remove(object key);
		Set entrySet();

		public interface Entry
		{
			object getKey();
			object getValue();
		}
	}

	/// <summary>A map over a .NET dictionary; keys compare with Equals, as in Java.</summary>
	public class HashMap : java.lang.Object, Map
	{
		private readonly global::System.Collections.Generic.Dictionary<object, object> map =
			new global::System.Collections.Generic.Dictionary<object, object>();

		public object put(object key, object value)
		{
			// Java's HashMap accepts a null key; the .NET dictionary throws ArgumentNullException
			// on one, and get and remove here give null for it.
			map.TryGetValue(key, out object old);
			map[key] = value;
			return old;
		}

		public object get(object key) => key != null && map.TryGetValue(key, out object v) ? v : null;

		public object remove(object key)
		{
			if (key == null || !map.TryGetValue(key, out object v)) return null;
			map.Remove(key);
			return v;
		}

		public Set entrySet() => new EntrySet(this);

		private sealed class EntrySet : Set
		{
			private readonly HashMap owner;
			public EntrySet(HashMap owner) { this.owner = owner; }
			/// <summary>
			/// Unlike Java's live, fail-fast iterator, this one copies the entries when it is
			/// created, so later changes to the map are not seen and raise no
			/// ConcurrentModificationException.
			/// </summary>
			public Iterator iterator() => new EntryIterator(owner.map.GetEnumerator());
		}

		private sealed class EntryIterator : Iterator
		{
			private readonly global::System.Collections.Generic.List<Map.Entry> entries = new global::System.Collections.Generic.List<Map.Entry>();
			private int index;

			public EntryIterator(global::System.Collections.Generic.Dictionary<object, object>.Enumerator e)
			{
				while (e.MoveNext()) entries.Add(new Entry(e.Current.Key, e.Current.Value));
			}

			public bool hasNext() => index < entries.Count;

			public object next()
			{
				if (index >= entries.Count) throw new NoSuchElementException();
				return entries[index++];
			}
		}

		private sealed class Entry : Map.Entry
		{
			private readonly object key, value;
			public Entry(object key, object value) { this.key = key; this.value = value; }
			public object getKey() => key;
			public object getValue() => value;
		}
	}

	/// <summary>
	/// Java's Hashtable throws NullPointerException on a null key or value; this one stores a null
	/// value and rejects a null key as HashMap does here.
	/// </summary>
	public class Hashtable : HashMap { }

	public class NoSuchElementException : java.lang.RuntimeException { }

	public static class Arrays
	{
		public static byte[] copyOf(byte[] original, int newLength)
		{
			var copy = new byte[newLength];
			Array.Copy(original, copy, global::System.Math.Min(original.Length, newLength));
			return copy;
		}
	}
}

namespace java.util.logging
{
	public sealed class Level : java.lang.Object
	{
		private readonly string name;
		private Level(string name) { this.name = name; }
		public static readonly Level SEVERE = new Level("SEVERE");
		public override string toString() => name;
	}

	/// <summary>Writes each record to standard error, as Java's default console handler does.</summary>
	public sealed class Logger : java.lang.Object
	{
		private readonly string name;

		private Logger(string name) { this.name = name; }

		public static Logger getLogger(string name) => new Logger(name);

		public void log(Level level, string msg, global::System.Exception thrown)
		{
			Console.Error.WriteLine(DateTime.Now.ToString("MMM dd, yyyy h:mm:ss tt", CultureInfo.InvariantCulture) + " " + name);
			Console.Error.WriteLine(level.toString() + ": " + msg);
			if (thrown != null) Console.Error.WriteLine(thrown.ToString());
		}
	}
}

namespace java.text
{
	public class ParseException : java.lang.Exception
	{
		public ParseException(string message) : base(message) { }
	}

	public abstract class DateFormat : java.lang.Object
	{
		public abstract string format(java.util.Date date);
		public abstract java.util.Date parse(string source);
	}

	/// <summary>The patterns the library uses (y, M, d, H, m, s and literal separators) mean the same in .NET.</summary>
	public class SimpleDateFormat : DateFormat
	{
		private readonly string pattern;

		public SimpleDateFormat(string pattern) { this.pattern = pattern; }

		public override string format(java.util.Date date) => date.local().ToString(pattern, CultureInfo.InvariantCulture);

		public override java.util.Date parse(string source)
		{
			if (source == null) throw new java.lang.NullPointerException(null);
			if (!DateTime.TryParseExact(source, pattern, CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, out DateTime d))
				throw new ParseException("Unparseable date: \"" + source + "\"");
			return new java.util.Date(new DateTimeOffset(d).ToUnixTimeMilliseconds());
		}
	}
}

namespace java.math
{
	public sealed class BigDecimal : java.lang.Object
	{
		private readonly string plain;

		private BigDecimal(string plain) { this.plain = plain; }

		/// <summary>Takes the double's shortest decimal form, as Java's Double.toString does, and writes it without an exponent.</summary>
		public static BigDecimal valueOf(double d)
		{
			if (double.IsNaN(d) || double.IsInfinity(d)) throw new java.lang.NumberFormatException("Infinite or NaN");
			// Java goes through Double.toString, so 1.0E7 gives 10000000 and 1.0E-5 gives
			// 0.000010; the .NET round-trip form used here gives 10000000.0 and 0.00001.
			string r = d.ToString("R", CultureInfo.InvariantCulture);
			bool negative = r.StartsWith("-");
			if (negative) r = r.Substring(1);
			int exponent = 0;
			int e = r.IndexOfAny(new[] { 'E', 'e' });
			if (e >= 0)
			{
				exponent = int.Parse(r.Substring(e + 1), CultureInfo.InvariantCulture);
				r = r.Substring(0, e);
			}
			int dot = r.IndexOf('.');
			string digits = dot < 0 ? r : r.Remove(dot, 1);
			int point = (dot < 0 ? r.Length : dot) + exponent;
			string result;
			if (point <= 0) result = "0." + new string('0', -point) + digits;
			else if (point >= digits.Length) result = digits + new string('0', point - digits.Length);
			else result = digits.Substring(0, point) + "." + digits.Substring(point);
			if (dot < 0 && exponent == 0) result = r + ".0";
			return new BigDecimal((negative ? "-" : "") + result);
		}

		public string toPlainString() => plain;
	}
}
