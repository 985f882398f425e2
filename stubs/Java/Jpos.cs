// Stand-in for jPOS: ISOMsg and its fields, ISOUtil, ISODate, and the ISO87APackager with the ISO 8583
// (1987) ASCII field formats; plus the org.jpos.util types that the first commit's own jPOS files name.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;

namespace org.jpos.iso
{
	public class ISOException : java.lang.Exception
	{
		public ISOException(string message) : base(message) { }
	}

	public abstract class ISOComponent : java.lang.Object
	{
		internal abstract int getKey();
	}

	public class ISOField : ISOComponent
	{
		internal readonly int fieldNumber;
		internal readonly object value;

		public ISOField(int n, string v) { fieldNumber = n; value = v; }

		internal ISOField(int n, byte[] v) { fieldNumber = n; value = v; }

		internal override int getKey() => fieldNumber;
	}

	public interface ISOPackager
	{
		byte[] pack(ISOMsg m);
		void unpack(ISOMsg m, byte[] b);
	}

	public class ISOMsg : ISOComponent
	{
		private readonly SortedDictionary<int, ISOField> fields = new SortedDictionary<int, ISOField>();
		private ISOPackager packager;

		internal override int getKey() => -1;

		public void setMTI(string mti) => set(new ISOField(0, mti));

		internal string getMTI() => getString(0);

		public void set(ISOComponent c)
		{
			// Only ISOField is taken. Any other ISOComponent fails the cast with
			// InvalidCastException, including the nested ISOMsg that jPOS accepts as a field.
			var f = (ISOField)c;
			fields[f.fieldNumber] = f;
		}

		/// <summary>As in jPOS, a null value removes the field.</summary>
		public void set(int n, string v)
		{
			if (v == null) fields.Remove(n); else set(new ISOField(n, v));
		}

		public void set(int n, byte[] v)
		{
			if (v == null) fields.Remove(n); else set(new ISOField(n, v));
		}

		public string getString(int n)
		{
			if (!fields.TryGetValue(n, out ISOField f)) return null;
			return f.value is byte[] b ? Encoding.GetEncoding(28591).GetString(b) : (string)f.value;
		}

		public bool hasField(int n) => fields.ContainsKey(n);

		internal IEnumerable<ISOField> getFields() => fields.Values;

		public void setPackager(ISOPackager p) { packager = p; }

		public byte[] pack()
		{
			if (packager == null) throw new ISOException("null packager");
			return packager.pack(this);
		}

		public void unpack(byte[] b)
		{
			if (packager == null) throw new ISOException("null packager");
			packager.unpack(this, b);
		}

		public override string toString()
		{
			var sb = new StringBuilder("<isomsg>");
			foreach (var f in fields.Values)
				sb.Append("\n  <field id=\"").Append(f.fieldNumber).Append("\" value=\"").Append(getString(f.fieldNumber)).Append("\"/>");
			return sb.Append("\n</isomsg>").ToString();
		}
	}

	public static class ISOUtil
	{
		public static string zeropad(string s, int len)
		{
			if (s.Length > len) throw new ISOException("invalid len " + s.Length + "/" + len);
			return s.PadLeft(len, '0');
		}

		public static string zeropadRight(string s, int len) => s.Length >= len ? s : s.PadRight(len, '0');

		/// <summary>Removes the trailing pad characters.</summary>
		public static string unPadRight(string s, char c) => s.TrimEnd(c);

		/// <summary>Removes leading zeros, keeping one when the text is only zeros.</summary>
		public static string zeroUnPad(string s)
		{
			int start = 0;
			while (start < s.Length && s[start] == '0') start++;
			return start < s.Length ? s.Substring(start) : s.Substring(Math.Max(0, start - 1));
		}
	}

	public static class ISODate
	{
		private static string fmt(java.util.Date d, string pattern) => new java.text.SimpleDateFormat(pattern).format(d);

		public static string getDateTime(java.util.Date d) => fmt(d, "MMddHHmmss");

		public static string getDate(java.util.Date d) => fmt(d, "MMdd");

		public static string getTime(java.util.Date d) => fmt(d, "HHmmss");
	}

	/// <summary>One field's wire format: fixed or LL/LLL variable length, numeric, character or binary (hex).</summary>
	public class ISOFieldPackager : java.lang.Object
	{
		internal enum Kind { Numeric, Char, Amount, Binary, Bitmap }

		private readonly int length;
		private readonly string description;
		private readonly Kind kind;
		private readonly int prefix;

		internal ISOFieldPackager(int length, string description, Kind kind, int prefix)
		{
			this.length = length;
			this.description = description;
			this.kind = kind;
			this.prefix = prefix;
		}

		private static readonly Encoding latin1 = Encoding.GetEncoding(28591);

		internal string pack(ISOField f)
		{
			if (f.value == null) throw new ISOException("field " + f.fieldNumber + " (" + description + ") has no value");
			string v = f.value is byte[] b
				? (kind == Kind.Binary ? BitConverter.ToString(b).Replace("-", "") : latin1.GetString(b))
				: (string)f.value;
			int max = kind == Kind.Binary ? length * 2 : length;
			if (v.Length > max) throw new ISOException("field " + f.fieldNumber + ": invalid len " + v.Length + "/" + max);
			if (prefix > 0) return v.Length.ToString(CultureInfo.InvariantCulture).PadLeft(prefix, '0') + v;
			switch (kind)
			{
				case Kind.Char: return v.PadRight(length, ' ');
				case Kind.Binary: return v.PadRight(max, '0');
				case Kind.Amount: return v.Substring(0, 1) + v.Substring(1).PadLeft(length - 1, '0');
				default: return v.PadLeft(length, '0');
			}
		}

		internal string unpack(string data, ref int pos, int fieldNumber)
		{
			int len = length;
			if (kind == Kind.Binary) len = length * 2;
			if (prefix > 0)
			{
				if (pos + prefix > data.Length || !int.TryParse(data.Substring(pos, prefix), NumberStyles.None, CultureInfo.InvariantCulture, out len))
					throw new ISOException("field " + fieldNumber + ": bad length prefix");
				pos += prefix;
				if (len > length) throw new ISOException("field " + fieldNumber + ": invalid len " + len + "/" + length);
			}
			if (pos + len > data.Length) throw new ISOException("field " + fieldNumber + ": message too short");
			string v = data.Substring(pos, len);
			pos += len;
			return v;
		}
	}

	public class ISOBasePackager : java.lang.Object, ISOPackager
	{
		protected internal ISOFieldPackager[] fld;

		public void setFieldPackager(ISOFieldPackager[] fld) { this.fld = fld; }

		/// <summary>MTI, then the bitmap as hex (a secondary half when a field above 64 is set), then the fields in order.</summary>
		public byte[] pack(ISOMsg m)
		{
			string mti = m.getMTI();
			if (mti == null || mti.Length != 4) throw new ISOException("invalid MTI");
			var sb = new StringBuilder(mti);
			int maxField = 0;
			foreach (var f in m.getFields()) maxField = Math.Max(maxField, f.fieldNumber);
			if (maxField > 128) throw new ISOException("field " + maxField + " is beyond the packager");
			bool secondary = maxField > 64;
			var bitmap = new byte[secondary ? 16 : 8];
			if (secondary) bitmap[0] |= 0x80;
			foreach (var f in m.getFields())
				if (f.fieldNumber > 1) bitmap[(f.fieldNumber - 1) / 8] |= (byte)(0x80 >> ((f.fieldNumber - 1) % 8));
			sb.Append(BitConverter.ToString(bitmap).Replace("-", ""));
			foreach (var f in m.getFields())
			{
				if (f.fieldNumber <= 1) continue;
				if (fld[f.fieldNumber] == null) throw new ISOException("field " + f.fieldNumber + " has no packager");
				sb.Append(fld[f.fieldNumber].pack(f));
			}
			return Encoding.GetEncoding(28591).GetBytes(sb.ToString());
		}

		public void unpack(ISOMsg m, byte[] b)
		{
			string data = Encoding.GetEncoding(28591).GetString(b);
			if (data.Length < 20) throw new ISOException("message too short");
			m.setMTI(data.Substring(0, 4));
			int pos = 4;
			var bitmap = new List<byte>(hex(data.Substring(pos, 16)));
			pos += 16;
			if ((bitmap[0] & 0x80) != 0)
			{
				if (data.Length < pos + 16) throw new ISOException("message too short");
				bitmap.AddRange(hex(data.Substring(pos, 16)));
				pos += 16;
			}
			for (int n = 2; n <= bitmap.Count * 8; n++)
			{
				if ((bitmap[(n - 1) / 8] & (0x80 >> ((n - 1) % 8))) == 0) continue;
				if (fld[n] == null) throw new ISOException("field " + n + " has no packager");
				// Each unpacked field is stored as text, and a binary field as its hex digits.
				// jPOS gives an ISOBinaryField holding the bytes.
				m.set(new ISOField(n, fld[n].unpack(data, ref pos, n)));
			}
			if (pos != data.Length) throw new ISOException("extra data after field " + (bitmap.Count * 8));
		}

		private static byte[] hex(string s)
		{
			var result = new byte[s.Length / 2];
			for (int i = 0; i < result.Length; i++)
				if (!byte.TryParse(s.Substring(i * 2, 2), NumberStyles.HexNumber, CultureInfo.InvariantCulture, out result[i]))
					throw new ISOException("bad bitmap");
			return result;
		}
	}
}

namespace org.jpos.iso.packager
{
	using Kind = org.jpos.iso.ISOFieldPackager.Kind;

	/// <summary>ISO 8583 (1987) with ASCII lengths, numbers and a hex bitmap.</summary>
	public class ISO87APackager : ISOBasePackager
	{
		private static ISOFieldPackager N(int len, string d) => new ISOFieldPackager(len, d, Kind.Numeric, 0);
		private static ISOFieldPackager C(int len, string d) => new ISOFieldPackager(len, d, Kind.Char, 0);
		private static ISOFieldPackager A(int len, string d) => new ISOFieldPackager(len, d, Kind.Amount, 0);
		private static ISOFieldPackager B(int len, string d) => new ISOFieldPackager(len, d, Kind.Binary, 0);
		private static ISOFieldPackager LLN(int len, string d) => new ISOFieldPackager(len, d, Kind.Numeric, 2);
		private static ISOFieldPackager LLC(int len, string d) => new ISOFieldPackager(len, d, Kind.Char, 2);
		private static ISOFieldPackager LLLC(int len, string d) => new ISOFieldPackager(len, d, Kind.Char, 3);

		public ISO87APackager()
		{
			var f = new ISOFieldPackager[129];
			f[0] = N(4, "MESSAGE TYPE INDICATOR");
			f[1] = new ISOFieldPackager(16, "BIT MAP", Kind.Bitmap, 0);
			f[2] = LLN(19, "PAN - PRIMARY ACCOUNT NUMBER");
			f[3] = N(6, "PROCESSING CODE");
			f[4] = N(12, "AMOUNT, TRANSACTION");
			f[5] = N(12, "AMOUNT, SETTLEMENT");
			f[6] = N(12, "AMOUNT, CARDHOLDER BILLING");
			f[7] = N(10, "TRANSMISSION DATE AND TIME");
			f[8] = N(8, "AMOUNT, CARDHOLDER BILLING FEE");
			for (int i = 9; i <= 10; i++) f[i] = N(8, "CONVERSION RATE");
			f[11] = N(6, "SYSTEM TRACE AUDIT NUMBER");
			f[12] = N(6, "TIME, LOCAL TRANSACTION");
			for (int i = 13; i <= 18; i++) f[i] = N(4, "DATE");
			for (int i = 19; i <= 24; i++) f[i] = N(3, "CODE");
			f[25] = N(2, "POINT OF SERVICE CONDITION CODE");
			f[26] = N(2, "POINT OF SERVICE PIN CAPTURE CODE");
			f[27] = N(1, "AUTHORIZATION IDENTIFICATION RESP LEN");
			for (int i = 28; i <= 31; i++) f[i] = A(9, "AMOUNT, FEE");
			f[32] = LLN(11, "ACQUIRING INSTITUTION IDENT CODE");
			f[33] = LLN(11, "FORWARDING INSTITUTION IDENT CODE");
			f[34] = LLC(28, "PAN EXTENDED");
			f[35] = LLN(37, "TRACK 2 DATA");
			f[36] = LLLC(104, "TRACK 3 DATA");
			f[37] = C(12, "RETRIEVAL REFERENCE NUMBER");
			f[38] = C(6, "AUTHORIZATION IDENTIFICATION RESPONSE");
			f[39] = C(2, "RESPONSE CODE");
			f[40] = C(3, "SERVICE RESTRICTION CODE");
			f[41] = C(8, "CARD ACCEPTOR TERMINAL IDENTIFICACION");
			f[42] = C(15, "CARD ACCEPTOR IDENTIFICATION CODE");
			f[43] = C(40, "CARD ACCEPTOR NAME/LOCATION");
			f[44] = LLC(25, "ADITIONAL RESPONSE DATA");
			f[45] = LLC(76, "TRACK 1 DATA");
			for (int i = 46; i <= 48; i++) f[i] = LLLC(999, "ADITIONAL DATA");
			for (int i = 49; i <= 51; i++) f[i] = C(3, "CURRENCY CODE");
			f[52] = B(8, "PIN DATA");
			f[53] = N(16, "SECURITY RELATED CONTROL INFORMATION");
			f[54] = LLLC(120, "ADDITIONAL AMOUNTS");
			for (int i = 55; i <= 63; i++) f[i] = LLLC(999, "RESERVED");
			f[64] = B(8, "MESSAGE AUTHENTICATION CODE FIELD");
			f[65] = B(1, "BITMAP, EXTENDED");
			f[66] = N(1, "SETTLEMENT CODE");
			f[67] = N(2, "EXTENDED PAYMENT CODE");
			f[68] = N(3, "RECEIVING INSTITUTION COUNTRY CODE");
			f[69] = N(3, "SETTLEMENT INSTITUTION COUNTRY CODE");
			f[70] = N(3, "NETWORK MANAGEMENT INFORMATION CODE");
			for (int i = 71; i <= 72; i++) f[i] = N(4, "MESSAGE NUMBER");
			f[73] = N(6, "DATE, ACTION");
			for (int i = 74; i <= 81; i++) f[i] = N(10, "COUNT");
			for (int i = 82; i <= 85; i++) f[i] = N(12, "AMOUNT, FEE");
			for (int i = 86; i <= 89; i++) f[i] = N(16, "AMOUNT");
			f[90] = N(42, "ORIGINAL DATA ELEMENTS");
			f[91] = C(1, "FILE UPDATE CODE");
			f[92] = N(2, "FILE SECURITY CODE");
			f[93] = N(5, "RESPONSE INDICATOR");
			f[94] = C(7, "SERVICE INDICATOR");
			f[95] = C(42, "REPLACEMENT AMOUNTS");
			f[96] = B(8, "MESSAGE SECURITY CODE");
			f[97] = A(17, "AMOUNT, NET SETTLEMENT");
			f[98] = C(25, "PAYEE");
			f[99] = LLN(11, "SETTLEMENT INSTITUTION IDENT CODE");
			f[100] = LLN(11, "RECEIVING INSTITUTION IDENT CODE");
			f[101] = LLC(17, "FILE NAME");
			f[102] = LLC(28, "ACCOUNT IDENTIFICATION 1");
			f[103] = LLC(28, "ACCOUNT IDENTIFICATION 2");
			f[104] = LLLC(100, "TRANSACTION DESCRIPTION");
			for (int i = 105; i <= 127; i++) f[i] = LLLC(999, "RESERVED");
			f[128] = B(8, "MAC 2");
			setFieldPackager(f);
		}
	}
}

namespace org.jpos.util
{
	public interface Loggeable
	{
		void dump(java.io.PrintStream p, string indent);
	}

	public interface LogListener : java.util.EventListener
	{
		LogEvent log(LogEvent ev);
	}

	public class LogEvent : java.lang.Object
	{
		private readonly string realm;
		private readonly List<object> payload = new List<object>();

		public LogEvent(string realm, object message)
		{
			this.realm = realm;
			payload.Add(message);
		}

		public string getRealm() => realm;

		/// <summary>
		/// Only the payload is written, one line per item that is not Loggeable. jPOS wraps it in a
		/// log element that carries the realm and the time.
		/// </summary>
		public void dump(java.io.PrintStream p, string indent)
		{
			foreach (object o in payload)
			{
				if (o is Loggeable l) l.dump(p, indent);
				else p.println(indent + o);
			}
		}
	}
}
