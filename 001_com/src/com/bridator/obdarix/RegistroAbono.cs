/*
 * Sends two kinds of ISO 8583 requests over a shared channel and turns each reply into a result
 * object. Each public method builds a 0220 message with a fixed processing code, calls
 * sendAndReceive, and copies reply fields 39 and 63 into idError and mensaje. A missing reply, a
 * missing field or a Java exception gives code "99" instead. The channel is disconnected in a
 * finally block after every call, whatever the outcome.
 */
using ikvm.@internal;
using IKVM.Runtime;
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;
using java.io;
using java.lang;
using java.util;
using java.util.logging;
using org.jpos.iso;

namespace com.bridator.obdarix
{
	public class RegistroAbono : java.lang.Object
	{
		/// <summary>
		/// Supplied by the caller and shared by both methods. If it is null, the send fails into
		/// the catch with code "99" and the disconnect is skipped.
		/// </summary>
		private com.bridator.iso.Channel channel;
		private LogSocketListener logger;

		public RegistroAbono(com.bridator.iso.Channel channel)
		{
			this.channel = null;
			logger = null;
			this.channel = channel;
		}

		/// <summary>
		/// Sends processing code 7785 and returns the outcome in idError and mensaje. Java
		/// exceptions are turned into code "99" rather than thrown.
		/// </summary>
		public virtual RegistroAbonoDTO registrarAbono(string idTerminal, string valor, string clave)
		{
			ISOMsg solicitud = new ISOMsg();
			RegistroAbonoDTO resultado = new RegistroAbonoDTO();
			try
			{
				solicitud.setMTI("0220");
				solicitud.set(new ISOField(3, "7785"));
				// The amount is left-padded with zeros to 12 digits, so "15000" becomes
				// "000000015000". zeropad throws ISOException for a value longer than 12 digits,
				// which ends in the catch with code "99".
				solicitud.set(new ISOField(4, ISOUtil.zeropad(valor, 12)));
				solicitud.set(new ISOField(7, ISODate.getDateTime(new Date())));
				// The trace number is the constant "000001" on every request.
				solicitud.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
				// The terminal id is trimmed before padding to 8, so " T12 " becomes "00000T12".
				solicitud.set(new ISOField(41, ISOUtil.zeropad(java.lang.String.instancehelper_trim(idTerminal), 8)));
				solicitud.set(new ISOField(43, clave));
				ISOMsg respuesta = channel.sendAndReceive(solicitud);
				if (respuesta != null)
				{
					// Field 39 is checked before 63, so a reply missing both reports the Bit.39
					// message.
					if (!respuesta.hasField(39))
					{
						resultado.setIdError("99");
						resultado.setMensaje("Error en el servicio (Bit.39) [dll]");
					}
					else if (!respuesta.hasField(63))
					{
						resultado.setIdError("99");
						resultado.setMensaje("Error en el servicio (Bit.63) [dll]");
					}
					else if (respuesta.getString(39).Equals("00"))
					{
						// Approved ("00") and other codes copy fields 39 and 63 the same way, so
						// callers tell success from failure only by idError.
						resultado.setIdError(respuesta.getString(39));
						resultado.setMensaje(respuesta.getString(63));
					}
					else
					{
						resultado.setIdError(respuesta.getString(39));
						resultado.setMensaje(respuesta.getString(63));
					}
				}
				else
				{
					resultado.setIdError("99");
					resultado.setMensaje("No se recibio respuesta del servidor");
				}
			}
			catch (System.Exception ex)
			{
				// A null mapping means the exception is not a java.lang.Exception, so it is
				// rethrown untouched.
				java.lang.Exception error = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (error == null)
				{
					throw;
				}
				resultado.setIdError("99");
				resultado.setMensaje(new java.lang.StringBuilder().append("Fallo la transacción ").append(Throwable.instancehelper_getMessage(error)).toString());
			}
			finally
			{
				// Only IOException from disconnect is caught and logged; any other exception it
				// throws propagates.
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (IOException ioe)
					{
						// The logger name is taken from RecaudoZenrolix, not from this class.
						Logger.getLogger(ClassLiteral<RecaudoZenrolix>.Value.getName()).log(Level.SEVERE, null, ioe);
					}
				}
			}
			return resultado;
		}

		/// <summary>
		/// Follows the same flow as registrarAbono with processing code 7788. Fields 27, 32, 60 and
		/// 61 are sent unpadded, and only idError and mensaje are set on the result.
		/// </summary>
		public virtual FacturaPendienteDTO consultarFacturaPendiente(string identificadorDispositivo, string idComercio, string idUsuario, string clave)
		{
			ISOMsg solicitud = new ISOMsg();
			FacturaPendienteDTO resultado = new FacturaPendienteDTO();
			try
			{
				solicitud.setMTI("0220");
				solicitud.set(new ISOField(3, "7788"));
				solicitud.set(new ISOField(7, ISODate.getDateTime(new Date())));
				solicitud.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
				solicitud.set(new ISOField(27, identificadorDispositivo));
				solicitud.set(new ISOField(32, idComercio));
				solicitud.set(new ISOField(60, idUsuario));
				solicitud.set(new ISOField(61, clave));
				ISOMsg respuesta = channel.sendAndReceive(solicitud);
				if (respuesta != null)
				{
					if (!respuesta.hasField(39))
					{
						resultado.setIdError("99");
						resultado.setMensaje("Error en el servicio (Bit.39) [dll]");
					}
					else if (!respuesta.hasField(63))
					{
						resultado.setIdError("99");
						resultado.setMensaje("Error en el servicio (Bit.63) [dll]");
					}
					else if (respuesta.getString(39).Equals("00"))
					{
						resultado.setIdError(respuesta.getString(39));
						resultado.setMensaje(respuesta.getString(63));
					}
					else
					{
						resultado.setIdError(respuesta.getString(39));
						resultado.setMensaje(respuesta.getString(63));
					}
				}
				else
				{
					resultado.setIdError("99");
					resultado.setMensaje("No se recibio respuesta del servidor");
				}
			}
			catch (System.Exception ex)
			{
				java.lang.Exception error = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (error == null)
				{
					throw;
				}
				resultado.setIdError("99");
				resultado.setMensaje(new java.lang.StringBuilder().append("Fallo la transacción ").append(Throwable.instancehelper_getMessage(error)).toString());
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (IOException ioe)
					{
						Logger.getLogger(ClassLiteral<RecaudoZenrolix>.Value.getName()).log(Level.SEVERE, null, ioe);
					}
				}
			}
			return resultado;
		}
	}
}
