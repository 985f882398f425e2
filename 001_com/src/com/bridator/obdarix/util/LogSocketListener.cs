/*
 * Keeps one process-wide logger that writes each message as a single timestamped line to
 * winpos.log in the user's home directory. If that file cannot be opened, it writes to standard
 * output. getInstance() creates the instance lazily, and log, close and setPrintStream lock on it.
 * After close() the stream is null, so later log calls do nothing until setPrintStream supplies a
 * new stream.
 */
using System;
using IKVM.Runtime;
using IKVM.Attributes;
using System.Runtime.CompilerServices;

namespace com.bridator.obdarix.util
{
	public class LogSocketListener : java.lang.Object
	{
		internal java.io.PrintStream p;

		private java.util.Date d;

		[LineNumberTable(new byte[] { 11, 107, 112, 127, 67, 139 })]
		[MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.Synchronized)]
		public virtual void log(string log)
		{
			if (this.p != null)
			{
				// One Date object is reused for every entry; the method lock keeps concurrent
				// calls from overwriting each other's timestamp.
				this.d.setTime(java.lang.System.currentTimeMillis());
				// Each line is the user.home path, " > [ ", the date, " ]", then the message with
				// newlines turned into spaces and trimmed, so "a\nb " becomes "a b".
				this.p.println(new java.lang.StringBuilder().append(java.lang.System.getProperty("user.home")).append(" > [ ").append(this.d.toString()).append(" ]").append(java.lang.String.instancehelper_trim(java.lang.String.instancehelper_replaceAll(log, "\n", " "))).toString());  
				this.p.flush();
			}
		}

		public virtual java.io.PrintStream getPrintStream()
		{
			return this.p;
		}

		[LineNumberTable(new byte[] { 159, 181, 103, 106 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		[Throws(new string[] { "java.io.FileNotFoundException" })]
		public static LogSocketListener getInstance()
		{
			// The first call creates the instance, and every later call returns that same object.
			if (LogSocketListener.instance != null)
			{
				return LogSocketListener.instance;
			}
			LogSocketListener.instance = new LogSocketListener();
			return LogSocketListener.instance;
		}

		[LineNumberTable(new byte[] { 159, 169, 232, 60, 231, 71, 191, 46, 2, 97, 139, 107 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		[Throws(new string[] { "java.io.FileNotFoundException" })]
		private LogSocketListener()
		{
			this.p = null;
			try
			{
                // The file is opened without append, so each new instance empties any existing
                // winpos.log.
                this.p = new java.io.PrintStream(new java.io.FileOutputStream(new java.lang.StringBuilder().append(java.lang.System.getProperty("user.home")).append("/winpos.log").toString()));
			}
			catch (System.Exception exception)
			{
				if (ByteCodeHelper.MapException<java.lang.Exception>(exception, ByteCodeHelper.MapFlags.Unused) == null)
				{
					throw;
				}
				// Any Java exception while opening the file falls back to System.out; other
				// exceptions are rethrown.
				this.p = java.lang.System.@out;
			}
			this.d = new java.util.Date();
		}

		[LineNumberTable(new byte[] { 159, 187, 104, 103 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		[Throws(new string[] { "java.io.FileNotFoundException" })]
		private LogSocketListener(java.io.PrintStream p) : this()
		{
			// The default constructor has already run, so the file stream is opened first and then
			// replaced by p.
			this.setPrintStream(p);
		}

		[LineNumberTable(new byte[] { 4, 104, 107, 135 })]
		[MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.Synchronized)]
		public virtual void close()
		{
			if (this.p != null)
			{
				this.p.close();
				// Clearing p makes log() a no-op afterwards.
				this.p = null;
			}
		}

		[MethodImpl(MethodImplOptions.Synchronized)]
		public virtual void setPrintStream(java.io.PrintStream p)
		{
			this.p = p;
		}

		/// <summary>
		/// Public and writable, so callers can also read or replace the singleton directly,
		/// bypassing getInstance().
		/// </summary>
		public static LogSocketListener instance;
	}
}
