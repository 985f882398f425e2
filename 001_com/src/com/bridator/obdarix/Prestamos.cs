/*
 * Builds ISO 8583 0220 messages with jPOS from a user DTO and a loan request, sends each through a
 * Channel and turns the reply into a PrestamoResponseDTO. crearPrestamo and devolucion share this
 * flow. Each one fills the message, calls sendAndReceive, maps the reply code, logs any Java
 * exception and disconnects the channel in its finally block. All instances share one static
 * logger.
 */
using System;
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;
using ikvm.@internal;
using IKVM.Runtime;
using java.io;
using java.lang;
using java.net;
using java.util;
using java.util.logging;
using org.jpos.iso;

namespace com.bridator.obdarix
{
	public class Prestamos : java.lang.Object
	{
		/// <summary>
		/// Used by both request methods, and each of them disconnects it in its finally block, so
		/// after one call this class no longer holds it connected.
		/// </summary>
		private Channel channel;

		/// <summary>
		/// Static, so every instance shares it, and each constructor reassigns it from
		/// LogSocketListener.getInstance.
		/// </summary>
		private static LogSocketListener logger = null;

		/// <summary>
		/// Initialises the static logger, as the host and port constructor does, so later calls
		/// can log their exceptions.
		/// </summary>
		public Prestamos(Channel channel)
		{
			this.channel = null;
			logger = LogSocketListener.getInstance();
			this.channel = channel;
		}

		/// <summary>
		/// Connects at once, unlike the Channel constructor, which uses the given channel without
		/// calling connect.
		/// </summary>
		public Prestamos(string host, int port)
		{
			channel = null;
			logger = LogSocketListener.getInstance();
			channel = new Channel(host, port);
			logger.log(new StringBuilder().append(getClass()).append(" Conectando ").toString());
			channel.connect();
		}

		public virtual PrestamoResponseDTO crearPrestamo(UsuarioDTO usuarioDTO, PrestamoRequestDTO request)
		{
			PrestamoResponseDTO prestamoResponseDTO = null;
			try
			{
				ISOMsg iSOMsg = new ISOMsg();
				iSOMsg.setMTI("0220");
				// Field 3 holds 880002 here and 880004 in devolucion, and the rest of the message
				// is built the same way.
				iSOMsg.set(new ISOField(3, "880002"));
				// Appends two zeros to the value and pads the result to 12 digits, so valor "150"
				// becomes "15000" and then "000000015000". If the result is longer than 12,
				// zeropad throws and the method returns null.
				iSOMsg.set(new ISOField(4, ISOUtil.zeropad(new StringBuilder().append(request.getValor()).append("00").toString(), 12)));
				iSOMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
				// The same trace fills field 11 at 6 digits and field 37 at 12, so trace 42 gives
				// "000042" and "000000000042".
				iSOMsg.set(new ISOField(11, ISOUtil.zeropad(Integer.toString(usuarioDTO.getTrace()), 6)));
				iSOMsg.set(new ISOField(32, usuarioDTO.getComercioId()));
				iSOMsg.set(new ISOField(37, ISOUtil.zeropad(Integer.toString(usuarioDTO.getTrace()), 12)));
				iSOMsg.set(new ISOField(41, usuarioDTO.getTerminalId()));
				iSOMsg.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
				iSOMsg.set(new ISOField(43, usuarioDTO.getClave()));
				iSOMsg.set(new ISOField(62, request.getUsuario()));
				iSOMsg.set(new ISOField(63, request.getClave()));
				ISOMsg iSOMsg2 = channel.sendAndReceive(iSOMsg);
				// The DTO is created only after the exchange, so any exception before this line
				// makes the method return null.
				prestamoResponseDTO = new PrestamoResponseDTO();
				if (iSOMsg2 != null)
				{
					if (iSOMsg2.getString(39).Equals("00"))
					{
						prestamoResponseDTO.setResponse("00");
						// If field 37 is not an integer, parseInt throws after the response is
						// already set to "00", and idTransaccion stays 0.
						prestamoResponseDTO.setIdTransaccion(Integer.parseInt(iSOMsg2.getString(37)));
					}
					else
					{
						prestamoResponseDTO.setResponse(iSOMsg2.getString(39));
						prestamoResponseDTO.setError(iSOMsg2.getString(63));
					}
				}
				else
				{
					// A missing reply maps to code 99 with a fixed error text.
					prestamoResponseDTO.setResponse("99");
					prestamoResponseDTO.setError("NO SE PUDO REALIZAR LA TRANSACCION");
				}
			}
			catch (System.Exception ex)
			{
				// MapException yields null for exceptions with no Java counterpart, and those are
				// rethrown. Java exceptions are only printed to the logger stream, and the method
				// still returns the DTO.
				java.lang.Exception ex2 = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				ex2.printStackTrace(logger.getPrintStream());
			}
			finally
			{
				// Runs after success, a handled failure or a rethrow alike. A failing disconnect
				// is logged at SEVERE and does not change the returned DTO.
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (IOException exception2)
					{
						Logger.getLogger(ClassLiteral<Prestamos>.Value.getName()).log(Level.SEVERE, null, exception2);
					}
				}
			}
			return prestamoResponseDTO;
		}

		/// <summary>
		/// Follows the same flow as crearPrestamo, and only the processing code in field 3 differs.
		/// </summary>
		public virtual PrestamoResponseDTO devolucion(UsuarioDTO usuarioDTO, PrestamoRequestDTO request)
		{
			PrestamoResponseDTO prestamoResponseDTO = null;
			try
			{
				ISOMsg iSOMsg = new ISOMsg();
				iSOMsg.setMTI("0220");
				iSOMsg.set(new ISOField(3, "880004"));
				iSOMsg.set(new ISOField(4, ISOUtil.zeropad(new StringBuilder().append(request.getValor()).append("00").toString(), 12)));
				iSOMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
				iSOMsg.set(new ISOField(11, ISOUtil.zeropad(Integer.toString(usuarioDTO.getTrace()), 6)));
				iSOMsg.set(new ISOField(32, usuarioDTO.getComercioId()));
				iSOMsg.set(new ISOField(37, ISOUtil.zeropad(Integer.toString(usuarioDTO.getTrace()), 12)));
				iSOMsg.set(new ISOField(41, usuarioDTO.getTerminalId()));
				iSOMsg.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
				iSOMsg.set(new ISOField(43, usuarioDTO.getClave()));
				iSOMsg.set(new ISOField(62, request.getUsuario()));
				iSOMsg.set(new ISOField(63, request.getClave()));
				ISOMsg iSOMsg2 = channel.sendAndReceive(iSOMsg);
				prestamoResponseDTO = new PrestamoResponseDTO();
				if (iSOMsg2 != null)
				{
					if (iSOMsg2.getString(39).Equals("00"))
					{
						prestamoResponseDTO.setResponse("00");
						prestamoResponseDTO.setIdTransaccion(Integer.parseInt(iSOMsg2.getString(37)));
					}
					else
					{
						prestamoResponseDTO.setResponse(iSOMsg2.getString(39));
						prestamoResponseDTO.setError(iSOMsg2.getString(63));
					}
				}
				else
				{
					prestamoResponseDTO.setResponse("99");
					prestamoResponseDTO.setError("NO SE PUDO REALIZAR LA TRANSACCION");
				}
			}
			catch (System.Exception ex)
			{
				java.lang.Exception ex2 = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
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
					catch (IOException exception2)
					{
						Logger.getLogger(ClassLiteral<Prestamos>.Value.getName()).log(Level.SEVERE, null, exception2);
					}
				}
			}
			return prestamoResponseDTO;
		}
	}
}
