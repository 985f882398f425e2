/*
 * Instance-based logger that writes to standard output unless given another stream. Each log call
 * writes one timestamped, single-line entry and flushes it. After close() the stream is null, so
 * later log calls do nothing until setPrintStream supplies a new stream.
 */
using System;
using ikvm.runtime;
using IKVM.Attributes;
using System.Runtime.CompilerServices;

namespace com.bridator.secure.util.dto
{
	public class LogSocketListener : java.lang.Object
	{
		internal java.io.PrintStream p;

		private java.util.Date d;

		[LineNumberTable(new byte[] { 
			159, 167, 232, 60, 231, 69, 107, 107
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public LogSocketListener()
		{
			this.p = null;
			// This is the default target; the one-argument constructor replaces it with the stream
			// it is given.
			this.p = java.lang.System.@out;
			this.d = new java.util.Date();
		}

		[MethodImpl(MethodImplOptions.Synchronized)]
		public virtual void setPrintStream(java.io.PrintStream p)
		{
			this.p = p;
		}

		[LineNumberTable(new byte[] { 
			159, 173, 104, 103
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public LogSocketListener(java.io.PrintStream p) : this()
		{
			this.setPrintStream(p);
		}

		[LineNumberTable(new byte[] { 
			159, 182, 104, 107, 135
		})]
		[MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.Synchronized)]
		public virtual void close()
		{
			if (this.p != null)
			{
				this.p.close();
				// Clearing p makes log() a no-op until setPrintStream is called again.
				this.p = null;
			}
		}

		[LineNumberTable(new byte[] { 
			159, 189, 104, 112, 127, 52, 139
		})]
		[MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.Synchronized)]
		public virtual void log(string log)
		{
			if (this.p != null)
			{
				this.d.setTime(java.lang.System.currentTimeMillis());
				// Same line format as the obdarix logger, but without the home-directory prefix:
				// "[ date ]" followed by the trimmed message with newlines replaced by spaces.
				this.p.println(new java.lang.StringBuilder().append("[ ").append(this.d.toString()).append(" ]").append(java.lang.String.instancehelper_trim(java.lang.String.instancehelper_replaceAll(log, "\n", " "))).toString());  
				this.p.flush();
			}
		}

		public virtual java.io.PrintStream getPrintStream()
		{
			return this.p;
		}
	}
}
