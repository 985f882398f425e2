/*
 * Sends enrollment bytes to a server in an ISO message over a Channel and reports whether the
 * server accepted them. One constructor takes a given channel and the other creates one to host
 * and port and connects it. enrolar sends a 0220 message with field 3 set to "000000" and the
 * bytes in field 120. It returns true only for a non-null reply whose field 39 is "00". Its
 * finally block disconnects the channel whether or not the send succeeded.
 */
using com.bridator.iso;
using com.bridator.obdarix.util;
using ikvm.@internal;
using IKVM.Attributes;
using IKVM.Runtime;
using java.io;
using java.lang;
using java.util.logging;
using org.jpos.iso;
using System.Runtime.CompilerServices;

namespace com.bridator.obdarix
{
	public class FingerPrint : Object
	{
		[MethodImpl(MethodImplOptions.NoInlining)]
		public FingerPrint(Channel channel)
		{
			this.channel = null;
			this.channel = channel;
			logger = LogSocketListener.getInstance();
		}

		[Throws(new string[]
		{
			"java.io.FileNotFoundException"
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public FingerPrint(string host, int port)
		{
			channel = null;
			java.lang.System.@out.println("INIciando-....");
			logger = LogSocketListener.getInstance();
			channel = new Channel(host, port);
			logger.log(getClass().toString() + " Conectando ");
			// Connecting here means a connection failure surfaces from the constructor, not from
			// enrolar.
			channel.connect();
		}

		[MethodImpl(MethodImplOptions.NoInlining)]
		public virtual bool enrolar(byte[] data)
		{
			bool result = false;
			try
			{
				ISOMsg iSOMsg = new ISOMsg();
				iSOMsg.setMTI("0220");
				iSOMsg.set(new ISOField(3, "000000"));
				iSOMsg.set(120, data);
				logger.log("ENVIANDO");
				ISOMsg response = channel.sendAndReceive(iSOMsg);
				// A null reply or any code other than "00" gives false.
				result = response != null && "00".Equals(response.getString(39));
			}
			catch (System.Exception ex)
			{
				java.lang.Exception ex2 = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				// Exceptions are logged and swallowed, so the method returns false instead of
				// throwing.
				logger.log(ex2.getMessage());
				ex2.printStackTrace(logger.getPrintStream());
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (IOException ex3)
					{
						IOException ex4 = ByteCodeHelper.MapException<IOException>(ex3, ByteCodeHelper.MapFlags.NoRemapping);
						// A failed disconnect is logged through java.util.logging, not the socket
						// logger, and the result computed above is still returned.
						Logger.getLogger(ClassLiteral<FingerPrint>.Value.getName()).log(Level.SEVERE, null, ex4);
					}
				}
			}
			return result;
		}

		private static LogSocketListener logger;

		private Channel channel;
	}
}
