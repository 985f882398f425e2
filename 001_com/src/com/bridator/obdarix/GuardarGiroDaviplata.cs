/*
 * Sends a money-transfer save request as an ISO 8583 message over a Channel and turns the reply
 * into a GuardarGiroDTO. The constructor builds the Channel from host and port and connects it at
 * once, logging before and after. GuardarGiro then packs fields from the request DTO, calls
 * sendAndReceive once and maps the response code and text onto a new result DTO. It disconnects
 * the channel in its finally block whatever happened. The logger is static, so all instances share
 * it and each constructor call reassigns it from LogSocketListener.getInstance().
 */
using System;
using System.Runtime.CompilerServices;
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;
using IKVM.Runtime;
using java.io;
using java.util.logging;
using org.jpos.iso;

namespace com.bridator.obdarix{
	public class GuardarGiroDaviplata : java.lang.Object{

		internal Channel channel;

		private static LogSocketListener logger;

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    159, 178, 232, 54, 231, 75, 106, 109, 127, 10, 
		    108, 127, 10
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		[global::IKVM.Attributes.Throws(new string[] {
			"java.io.FileNotFoundException"})]
		
		public GuardarGiroDaviplata(string host, int port){
			this.channel = null;
			logger = LogSocketListener.getInstance();
			this.channel = new Channel(host, port);
			logger.log(new java.lang.StringBuilder().append(base.getClass()).append("Conectando")
				.toString());
			this.channel.connect();
			logger.log(new java.lang.StringBuilder().append(base.getClass()).append("Conectado")
				.toString());
		}

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    3, 98, 134, 98, 226, 69, 102, 107, 119, 120, 
		    122, 120, 122, 120, 147, 109, 102, 116, 110, 110, 
		    144, 110, 176, 107, 253, 69, 136, 191, 0, 2, 
		    98, 124, 230, 59, 139, 191, 0, 5, 98, 124, 
		    233, 56, 98, 149, 136, 191, 0, 2, 98, 124, 
		    227, 59, 136, 191, 0, 2, 98, 124, 162
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		
		public virtual GuardarGiroDTO GuardarGiro(GuardarGiroDTO requestGuardarGiro){
			GuardarGiroDTO giroDTO = new GuardarGiroDTO();
			ISOMsg msg;
			try
			{
				ISOMsg isoMsg = new ISOMsg();
				isoMsg.setMTI("0220");
				// The fixed processing code is zero-padded to six digits, so "7779" becomes
				// "007779". Fields 8, 37 and 42 are padded the same way: giroId "123" becomes
				// "00000123". A value longer than its width makes zeropad throw, and the catch
				// turns that into error "90".
				isoMsg.set(new ISOField(3, ISOUtil.zeropad("7779", 6)));
				isoMsg.set(new ISOField(8, ISOUtil.zeropad(requestGuardarGiro.getGiroId(), 8)));
				isoMsg.set(new ISOField(37, ISOUtil.zeropad(requestGuardarGiro.getTrace(), 12)));
				// The terminal id and the point-of-sale key are only trimmed, not padded, and
				// field 61 sends the phone number untouched.
				isoMsg.set(new ISOField(41, java.lang.String.instancehelper_trim(requestGuardarGiro.getIdTerminal())));
				isoMsg.set(new ISOField(42, ISOUtil.zeropad(requestGuardarGiro.getPuntoVenta(), 15)));
				isoMsg.set(new ISOField(43, java.lang.String.instancehelper_trim(requestGuardarGiro.getClavePuntoVenta())));
				isoMsg.set(new ISOField(61, requestGuardarGiro.getNumeroCelular()));
				msg = this.channel.sendAndReceive(isoMsg);
				// A null reply is reported as error "90" with a fixed text instead of throwing.
				if (msg != null)
				{
					// Only "00" in field 39 counts as success, and only then is field 37 copied
					// into idTransaccion. Any other code leaves idTransaccion null and passes on
					// just the code and the field 63 text.
					if (java.lang.String.instancehelper_equals(msg.getString(39), "00"))
					{
						giroDTO.setIdTransaccion(msg.getString(37));
						giroDTO.setError(msg.getString(39));
						giroDTO.setMensaje(msg.getString(63));
					}
					else
					{
						giroDTO.setError(msg.getString(39));
						giroDTO.setMensaje(msg.getString(63));
					}
				}
				else
				{
					giroDTO.setError("90");
					giroDTO.setMensaje("NO SE ESTABLECIO COMUNICACION CON OBDARIX");
				}
			}
			catch (System.Exception ex)
			{
				// Only Java-mappable exceptions are logged and returned as error "90" with the
				// exception text; anything else is rethrown after finally runs.
				java.lang.Exception mapped = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (mapped == null)
				{
					throw;
				}
				mapped.printStackTrace(GuardarGiroDaviplata.logger.getPrintStream());
				giroDTO.setError("90");
				giroDTO.setMensaje(mapped.toString());
			}
			finally
			{
				if (this.channel != null)
				{
					try
					{
						// This runs after success, error or rethrow. A disconnect IOException is
						// logged at SEVERE and swallowed, so it never replaces the result.
						this.channel.disconnect();
					}
					catch (IOException ex)
					{
						Logger.getLogger(ikvm.@internal.ClassLiteral<GuardarGiroDaviplata>.Value.getName()).log(Level.SEVERE, null, ex);
					}
				}
			}
			return giroDTO;
		}
	}
}
