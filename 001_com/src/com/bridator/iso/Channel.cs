/*
 * Opens an ISO 8583 connection to a host and port through a TripleDESAsciiChannel built with an
 * ISO87APackager and a 60-second timeout, and exchanges messages over it. connect() creates the
 * channel that sendAndReceive() and disconnect() use, so it has to be called first. sendTest()
 * builds its own channel from its arguments and overwrites the shared field, then sends one 0800
 * message and returns the reply as text. Java exceptions are printed as stack traces and reported
 * as a null or false result; any other exception is rethrown.
 */
using System;
using com.bridator.iso.crypto.channel;
using IKVM.Runtime;
using IKVM.Attributes;
using System.Runtime.CompilerServices;
using org.jpos.iso.packager;

namespace com.bridator.iso
{
	public class Channel : java.lang.Object
	{
		private TripleDESAsciiChannel channel;

		private string host;

		private int port;

		[LineNumberTable(new byte[] { 159, 176, 232, 53, 135, 103, 231, 73, 107, 107 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public Channel()
		{
			this.channel = null;
			this.host = null;
			this.port = 0;
			// The no-argument constructor fixes the host and port here; the two-argument
			// constructor takes them from the caller.
			this.host = "203.0.113.10";
			this.port = 8001;
		}

		[LineNumberTable(new byte[] { 31, 98, 98, 130, 146, 112, 107, 102, 107, 118, 114, 146, 108, 108, 99, 137, 253, 70, 226, 61, 98, 167 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public virtual string sendTest(string host, int port)
		{
			string result = null;
			try
			{
				// Uses the method's parameters rather than the host and port fields, and replaces
				// whatever channel connect() left in the field.
				channel = new TripleDESAsciiChannel(host, port, new ISO87APackager());
				channel.setTimeout(60000);
				channel.connect();
				org.jpos.iso.ISOMsg isomsg = new org.jpos.iso.ISOMsg();
				isomsg.setMTI("0800");
				// Field 7 carries the current date and time as formatted by ISODate.getDateTime;
				// fields 11 and 70 are fixed values.
				isomsg.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
				isomsg.set(new org.jpos.iso.ISOField(11, "119892"));
				isomsg.set(new org.jpos.iso.ISOField(70, "001"));
				channel.send(isomsg);
				org.jpos.iso.ISOMsg isomsg2 = channel.receive();
				if (isomsg2 != null)
				{
					result = isomsg2.toString();
				}
				else
				{
					// Returned when receive() yields no message, even though the connection itself
					// succeeded.
					result = "No se Pudo Conectar";
				}
			}
			catch (System.Exception exception)
			{
				// Only exceptions that map to java.lang.Exception are swallowed here, leaving
				// result null; anything else is rethrown unchanged.
				java.lang.Exception ex = ByteCodeHelper.MapException<java.lang.Exception>(exception, ByteCodeHelper.MapFlags.None);
				if (ex == null)
				{
					throw;
				}
				java.lang.Throwable.instancehelper_printStackTrace(ex);
			}
			return result;
		}

		[LineNumberTable(new byte[] { 159, 171, 98, 102, 113 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public static void main(string[] args)
		{
			Channel channel = new Channel();
			channel.sendTest("203.0.113.10", 8001);
		}

		[LineNumberTable(new byte[] { 159, 181, 232, 48, 135, 103, 231, 78, 103, 103 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public Channel(string host, int port)
		{
			this.channel = null;
			this.host = null;
			this.port = 0;
			this.host = host;
			this.port = port;
		}

		[LineNumberTable(new byte[] { 159, 187, 162, 156, 112, 107, 223, 4, 226, 61, 97, 166 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public virtual bool connect()
		{
			bool result = false;
			try
			{
				channel = new TripleDESAsciiChannel(host, port, new ISO87APackager());
				channel.setTimeout(60000);
				channel.connect();
				// The result reports the channel's own connected state after connect(), not just
				// the absence of an exception.
				result = channel.isConnected();
			}
			catch (System.Exception exception)
			{
				java.lang.Exception ex = ByteCodeHelper.MapException<java.lang.Exception>(exception, ByteCodeHelper.MapFlags.None);
				if (ex == null)
				{
					throw;
				}
				java.lang.Throwable.instancehelper_printStackTrace(ex);
			}
			return result;
		}

		[LineNumberTable(new byte[] { 11, 130, 109, 108, 117, 255, 4, 69, 226, 61, 97, 176 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public virtual org.jpos.iso.ISOMsg sendAndReceive(org.jpos.iso.ISOMsg msg)
		{
			org.jpos.iso.ISOMsg isomsg = null;
			try
			{
				// If the channel is not connected, nothing is sent and null is returned.
				if (channel.isConnected())
				{
					channel.send(msg);
					// The packed bytes of the outgoing message are logged through the static
					// LogSocketListener.instance, which is assigned by
					// LogSocketListener.getInstance().
					com.bridator.obdarix.util.LogSocketListener.instance.log(java.lang.String.newhelper(msg.pack()));
					isomsg = channel.receive();
				}
			}
			catch (System.Exception exception)
			{
				java.lang.Exception ex = ByteCodeHelper.MapException<java.lang.Exception>(exception, ByteCodeHelper.MapFlags.None);
				if (ex == null)
				{
					throw;
				}
				// The stack trace goes to the logger's stream instead of standard error.
				java.lang.Throwable.instancehelper_printStackTrace(ex, com.bridator.obdarix.util.LogSocketListener.instance.getPrintStream());
			}
			return isomsg;
		}

		[LineNumberTable(new byte[] { 26, 104, 107 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		[Throws(new string[] { "java.io.IOException" })]
		public virtual void disconnect()
		{
			// disconnect() does nothing when connect() or sendTest() has never created a channel.
			if (this.channel != null)
			{
				this.channel.disconnect();
			}
		}
	}
}
