/*
 * Gets a KeyVALVIDOR from a server over an ISO message Channel and uses it to build an encrypted
 * login URL. getKey opens a new Channel to the host and port given to the constructor. It sends a
 * 0220 message with the terminal in field 41, the serial in field 123 and a random number from 1
 * to 5 in field 25. When the reply's field 39 is "00", it builds the key from that number and the
 * reply's field 25. loginSeguro calls getKey, encrypts the JSON login data with the key and
 * appends the result to the given URL. Failures go to the shared LogSocketListener and come back
 * as null.
 */
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;
using com.bridator.secure.util;
using com.bridator.secure.util.dto;
using ikvm.@internal;
using IKVM.Attributes;
using IKVM.Runtime;
using java.io;
using java.lang;
using java.util.logging;
using org.apache.commons.codec.binary;
using org.codehaus.jackson;
using org.codehaus.jackson.map;
using org.jpos.iso;
using System.Runtime.CompilerServices;

namespace com.bridator.obdarix
{
	public class DynamicKeyExchange : Object
	{
		[MethodImpl(MethodImplOptions.NoInlining)]
		public virtual KeyVALVIDOR getKey(string serial, string terminal)
		{
			KeyVALVIDOR result = null;
			System.Exception pending = null;
			try
			{
				try
				{
					// Math.random() is in [0,1), so times 5 is in [0,5), d2i truncates that to
					// 0..4, and x is 1..5; e.g. 0.73 gives 3.65, then 3, then x = 4.
					int x = 1 + ByteCodeHelper.d2i(Math.random() * 5.0);
					// Kept in the field so the disconnect step after the try blocks can reach it,
					// whichever way the exchange ends.
					channel = new Channel(host, port);
					ISOMsg iSOMsg = new ISOMsg();
					iSOMsg.setMTI("0220");
					iSOMsg.set(3, "112001");
					iSOMsg.set(41, terminal);
					iSOMsg.set(25, Integer.toString(x));
					iSOMsg.set(123, serial);
					channel.connect();
					ISOMsg recibo = channel.sendAndReceive(iSOMsg);
					if (recibo != null)
					{
						if (recibo.getString(39).Equals("00"))
						{
							// The key is also kept in the key field, besides being returned.
							key = new KeyVALVIDOR(serial, x, Integer.parseInt(recibo.getString(25)));
							result = key;
						}
						else
						{
							// On any other response code, only the text in field 123 is logged,
							// and result stays null.
							logger.log(recibo.getString(123));
						}
					}
					else
					{
						java.lang.System.@out.println("no se recibio respuesta");
					}
				}
				catch (System.Exception ex)
				{
					// Exceptions that do not map to a java.lang.Exception are rethrown unchanged
					// and caught as pending below.
					java.lang.Exception ex2 = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
					if (ex2 == null)
					{
						throw;
					}
					ex2.printStackTrace(logger.getPrintStream());
					result = null;
				}
			}
			catch (System.Exception ex)
			{
				// Held back so the channel is disconnected before the exception is rethrown at the
				// end.
				pending = ex;
			}
			if (channel != null)
			{
				try
				{
					channel.disconnect();
				}
				catch (IOException ex)
				{
					IOException t2 = ByteCodeHelper.MapException<IOException>(ex, ByteCodeHelper.MapFlags.NoRemapping);
					t2.printStackTrace(logger.getPrintStream());
					// A failed disconnect returns null even when a key was obtained, and any
					// pending exception is dropped.
					return null;
				}
			}
			if (pending != null)
			{
				throw pending;
			}
			return result;
		}

		[Throws(new string[]
		{
			"java.io.FileNotFoundException"
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public DynamicKeyExchange(string host, int port)
		{
			key = null;
			userLogin = null;
			hwId = null;
			channel = null;
			logger = com.bridator.obdarix.util.LogSocketListener.getInstance();
			this.host = host;
			this.port = port;
		}

		[MethodImpl(MethodImplOptions.NoInlining)]
		public virtual string loginSeguro(string serial, string password, string terminal, string urllogin)
		{
			try
			{
				UserLoginDTO userLoginDTO = new UserLoginDTO();
				ObjectMapper objectMapper = new ObjectMapper();
				KeyVALVIDOR keyVALVIDOR = getKey(serial, terminal);
				if (keyVALVIDOR != null)
				{
					userLoginDTO.setHwid(serial);
					userLoginDTO.setPassword(password);
					userLoginDTO.setUser(terminal);
					UrlDTO urlDTO = new UrlDTO();
					urlDTO.setIdTerminal(terminal);
					urlDTO.setData(keyVALVIDOR.encrypt(objectMapper.writeValueAsString(userLoginDTO)));
					return "https://" + urllogin.Replace("#", ":") + Base64.encodeBase64String(objectMapper.writeValueAsBytes(urlDTO));
				}
				// Reached only when getKey gave null; falls through to return null.
				logger.log("NO KEY");
			}
			catch (System.Exception ex)
			{
				java.lang.Exception ex2 = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				ex2.printStackTrace(logger.getPrintStream());
				return null;
			}
			return null;
		}

		/// <summary>
		/// Static, so every instance shares it, and each constructor sets it again from
		/// getInstance.
		/// </summary>
		private static com.bridator.obdarix.util.LogSocketListener logger;

		private KeyVALVIDOR key;

		private UserLoginDTO userLogin;

		private string hwId;

		private Channel channel;

		private string host;

		private int port;

		private string json;
	}
}
