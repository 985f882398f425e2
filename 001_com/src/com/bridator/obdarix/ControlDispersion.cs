/*
 * Builds ISO 8583 advice messages (MTI 0220) with jPOS, sends each one over a single Channel and
 * turns the reply into a ControlDispersionDTO. Each public method follows the same path: it fills
 * a fresh ISOMsg whose field 3 selects the operation, calls sendAndReceive, and then maps three
 * outcomes onto the DTO's response code and its error or data text, which mostly come from field
 * 63. The three outcomes are no reply, a field 39 code other than "00", and success. Java
 * exceptions raised along the way are caught and reported as "99" with a fixed message rather than
 * thrown. The channel is the only shared state; most methods disconnect it in a finally block and
 * nothing in this class reconnects it, so call order on one instance matters.
 */
using System;

namespace com.bridator.obdarix
{
	public class ControlDispersion : java.lang.Object
	{
		/// <summary>
		/// Set by either constructor and used by every request method; after a method that
		/// disconnects in its finally block, later calls on the same instance reuse the
		/// disconnected channel.
		/// </summary>
		private com.bridator.iso.Channel channel;

		private static com.bridator.obdarix.util.LogSocketListener logger = null;

		/// <summary>
		/// Wraps a channel supplied by the caller and does not call connect, unlike the host/port
		/// constructor, so requests run on whatever connection state the caller left it in.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[IKVM.Attributes.LineNumberTableAttribute(new byte[] { 159, 189, 232, 45, 231, 84, 103 })]
		public ControlDispersion(com.bridator.iso.Channel channel)
		{
			this.channel = null;
			this.channel = channel;
		}

		/// <summary>
		/// Connects immediately, so any exception from connect propagates out of the constructor
		/// instead of being turned into a "99" DTO.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[IKVM.Attributes.LineNumberTableAttribute(new byte[] { 9, 232, 33, 231, 96, 109, 108 }), IKVM.Attributes.Throws(new string[] { "java.io.FileNotFoundException" })]
		public ControlDispersion(string host, int port)
		{
			channel = null;
			channel = new com.bridator.iso.Channel(host, port);
			channel.connect();
		}

		/// <summary>
		/// Sends processing code 880011 with idPrograma in field 41, idTerminal in field 42 and
		/// clave in field 43. Both the rejection and the success branch copy field 63 into the
		/// error text, so callers must read the response code, not the presence of an error, to
		/// tell them apart.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[IKVM.Attributes.LineNumberTableAttribute(new byte[] { 25, 98, 98, 98, 198, 102, 107, 113, 118, 110, 110, 238, 69, 173, 99, 116, 107, 144, 107, 176, 107, 251, 70, 136, 189, 2, 98, 124, 230, 59, 139, 191, 0, 5, 98, 124, 233, 55, 97, 107, 143, 136, 191, 0, 2, 98, 124, 227, 59, 136, 191, 0, 2, 98, 124, 226, 69 })]
		public virtual com.bridator.obdarix.dto.ControlDispersionDTO GuardarDispersion(string idPrograma, string idTerminal, string clave)
		{
			com.bridator.obdarix.dto.ControlDispersionDTO controlDispersionDTO = new com.bridator.obdarix.dto.ControlDispersionDTO();
			org.jpos.iso.ISOMsg isoMsg;
			org.jpos.iso.ISOMsg isoResponse;
			try
			{
				isoMsg = new org.jpos.iso.ISOMsg();
				isoMsg.setMTI("0220");
				isoMsg.set(new org.jpos.iso.ISOField(3, "880011"));
				// Field 7 gets the current local time in jPOS's MMddHHmmss date-time form.
				isoMsg.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
				isoMsg.set(new org.jpos.iso.ISOField(41, idPrograma));
				isoMsg.set(new org.jpos.iso.ISOField(42, idTerminal));
				isoMsg.set(new org.jpos.iso.ISOField(43, clave));
				isoResponse = channel.sendAndReceive(isoMsg);
				// A null reply is reported as a connection failure with a fixed message. A reply
				// is treated as rejected unless field 39 is exactly "00". If field 39 is absent,
				// getString returns null and the Equals call throws, which lands in the catch as
				// "99" with the generic message.
				if (isoResponse == null)
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setError("NO se establecio conexion con el servidor");
				}
				else if (!isoResponse.getString(39).Equals("00"))
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setError(isoResponse.getString(63));
				}
				else
				{
					controlDispersionDTO.setResponse("00");
					controlDispersionDTO.setError(isoResponse.getString(63));
				}
			}
			catch (Exception exception)
			{
				// Only throwables that map to java.lang.Exception are converted into a "99" DTO;
				// anything else, such as a Java Error, is rethrown unchanged and the finally block
				// still runs.
				if (IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(exception, IKVM.Runtime.ByteCodeHelper.MapFlags.Unused) == null)
				{
					throw;
				}
				controlDispersionDTO.setResponse("99");
				controlDispersionDTO.setError("Ocurrio un problema durante la consulta de la dispersion");
			}
			finally
			{
				// Runs on every path, including after a caught exception. An IOException from
				// disconnect is only logged, so the already built DTO is still returned.
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (java.io.IOException pOE)
					{
						java.util.logging.Logger.getLogger(ikvm.@internal.ClassLiteral<RecaudoZenrolix>.Value.getName()).log(java.util.logging.Level.SEVERE, null, pOE);
					}
				}
			}
			return controlDispersionDTO;
		}

		/// <summary>
		/// Sends processing code 880010 with only the terminal id in field 41. Success is the one
		/// case here that fills the data response, taken from field 124, while a rejection puts
		/// field 63 into the error text.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[IKVM.Attributes.LineNumberTableAttribute(new byte[] { 83, 98, 98, 98, 230, 69, 102, 107, 113, 118, 238, 69, 173, 107, 99, 116, 139, 176, 107, 176, 107, 251, 70, 136, 189, 2, 98, 124, 230, 59, 139, 191, 0, 5, 98, 124, 233, 55, 97, 107, 143, 136, 191, 0, 2, 98, 124, 227, 59, 136, 191, 0, 2, 98, 124, 226, 69 })]
		public virtual com.bridator.obdarix.dto.ControlDispersionDTO ConsultarDispersion(string idTerminal)
		{
			com.bridator.obdarix.dto.ControlDispersionDTO controlDispersionDTO = new com.bridator.obdarix.dto.ControlDispersionDTO();
			org.jpos.iso.ISOMsg isoMsg;
			org.jpos.iso.ISOMsg isoResponse;
			try
			{
				isoMsg = new org.jpos.iso.ISOMsg();
				isoMsg.setMTI("0220");
				isoMsg.set(new org.jpos.iso.ISOField(3, "880010"));
				isoMsg.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
				isoMsg.set(new org.jpos.iso.ISOField(41, idTerminal));
				isoResponse = channel.sendAndReceive(isoMsg);
				// Writes the raw reply to standard output, including the null case, before it is
				// inspected.
				java.lang.System.@out.println(isoResponse);
				if (isoResponse == null)
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setError("NO se establecio conexion con el servidor");
				}
				else if (!isoResponse.getString(39).Equals("00"))
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setError(isoResponse.getString(63));
				}
				else
				{
					controlDispersionDTO.setResponse("00");
					controlDispersionDTO.setDataresponse(isoResponse.getString(124));
				}
			}
			catch (Exception exception)
			{
				if (IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(exception, IKVM.Runtime.ByteCodeHelper.MapFlags.Unused) == null)
				{
					throw;
				}
				controlDispersionDTO.setResponse("99");
				controlDispersionDTO.setError("Exception - Ocurrio un problema durante la consulta de la dispersion");
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (java.io.IOException pOE)
					{
						java.util.logging.Logger.getLogger(ikvm.@internal.ClassLiteral<RecaudoZenrolix>.Value.getName()).log(java.util.logging.Level.SEVERE, null, pOE);
					}
				}
			}
			return controlDispersionDTO;
		}

		/// <summary>
		/// Sends processing code 880012 with programaId in field 61, idTerminal in field 41 and
		/// clave in field 46. This method has no finally block, so the channel stays connected
		/// after it returns or fails.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[IKVM.Attributes.LineNumberTableAttribute(new byte[] { 160, 75, 98, 98, 98, 198, 102, 107, 113, 110, 118, 110, 110, 238, 69, 173, 99, 116, 107, 144, 107, 176, 107, 255, 1, 69, 226, 61, 97, 107, 203 })]
		public virtual com.bridator.obdarix.dto.ControlDispersionDTO rechazarDispersion(string programaId, string idTerminal, string clave)
		{
			com.bridator.obdarix.dto.ControlDispersionDTO controlDispersionDTO = new com.bridator.obdarix.dto.ControlDispersionDTO();
			try
			{
				org.jpos.iso.ISOMsg isoMsg = new org.jpos.iso.ISOMsg();
				isoMsg.setMTI("0220");
				isoMsg.set(new org.jpos.iso.ISOField(3, "880012"));
				isoMsg.set(new org.jpos.iso.ISOField(61, programaId));
				// Field order in the set calls does not matter: ISOMsg keys fields by number, so
				// field 61 being set before field 7 changes nothing in the message.
				isoMsg.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
				isoMsg.set(new org.jpos.iso.ISOField(41, idTerminal));
				isoMsg.set(new org.jpos.iso.ISOField(46, clave));
				org.jpos.iso.ISOMsg isoResponse = channel.sendAndReceive(isoMsg);
				if (isoResponse == null)
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setError("NO se establecio conexion con el servidor");
				}
				else if (!isoResponse.getString(39).Equals("00"))
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setError(isoResponse.getString(63));
				}
				else
				{
					controlDispersionDTO.setResponse("00");
					controlDispersionDTO.setError(isoResponse.getString(63));
				}
			}
			catch (Exception exception)
			{
				if (IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(exception, IKVM.Runtime.ByteCodeHelper.MapFlags.Unused) == null)
				{
					throw;
				}
				controlDispersionDTO.setResponse("99");
				controlDispersionDTO.setError("Ocurrio un problema durante el rechazo de la dispersión");
			}
			return controlDispersionDTO;
		}

		/// <summary>
		/// Uses the same field layout as rechazarDispersion but with processing code 880013, and it
		/// disconnects afterwards. On success, field 63 goes into the data response rather than the
		/// error text.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[IKVM.Attributes.LineNumberTableAttribute(new byte[] { 160, 125, 98, 98, 98, 230, 69, 102, 107, 113, 110, 118, 110, 110, 238, 69, 173, 107, 99, 116, 139, 176, 107, 176, 107, 251, 70, 136, 189, 2, 98, 124, 230, 59, 139, 191, 0, 5, 98, 124, 233, 55, 97, 107, 143, 136, 191, 0, 2, 98, 124, 227, 59, 136, 191, 0, 2, 98, 124, 226, 69 })]
		public virtual com.bridator.obdarix.dto.ControlDispersionDTO aceptarDispersion(string programaId, string idTerminal, string clave)
		{
			com.bridator.obdarix.dto.ControlDispersionDTO controlDispersionDTO = new com.bridator.obdarix.dto.ControlDispersionDTO();
			org.jpos.iso.ISOMsg isoMsg;
			org.jpos.iso.ISOMsg isoResponse;
			try
			{
				isoMsg = new org.jpos.iso.ISOMsg();
				isoMsg.setMTI("0220");
				isoMsg.set(new org.jpos.iso.ISOField(3, "880013"));
				isoMsg.set(new org.jpos.iso.ISOField(61, programaId));
				isoMsg.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
				isoMsg.set(new org.jpos.iso.ISOField(41, idTerminal));
				isoMsg.set(new org.jpos.iso.ISOField(46, clave));
				isoResponse = channel.sendAndReceive(isoMsg);
				java.lang.System.@out.println(isoResponse);
				if (isoResponse == null)
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setError("NO se establecio conexion con el servidor");
				}
				else if (!isoResponse.getString(39).Equals("00"))
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setError(isoResponse.getString(63));
				}
				else
				{
					controlDispersionDTO.setResponse("00");
					controlDispersionDTO.setDataresponse(isoResponse.getString(63));
				}
			}
			catch (Exception exception)
			{
				if (IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(exception, IKVM.Runtime.ByteCodeHelper.MapFlags.Unused) == null)
				{
					throw;
				}
				controlDispersionDTO.setResponse("99");
				controlDispersionDTO.setError("Ocurrio un problema durante la aceptación de la dispersión");
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (java.io.IOException pOE)
					{
						java.util.logging.Logger.getLogger(ikvm.@internal.ClassLiteral<RecaudoZenrolix>.Value.getName()).log(java.util.logging.Level.SEVERE, null, pOE);
					}
				}
			}
			return controlDispersionDTO;
		}

		/// <summary>
		/// Sends processing code 880014 with no fields besides MTI and field 3. Success is reported
		/// as response "0", not "00", so callers comparing against "00" will treat it as a failure.
		/// A rejection stores field 63 as data, not as an error. There is no finally block, so the
		/// channel is left connected.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[IKVM.Attributes.LineNumberTableAttribute(new byte[] { 160, 182, 98, 98, 98, 102, 194, 102, 107, 145, 141, 107, 99, 116, 107, 144, 107, 176, 107, 255, 1, 69, 226, 61, 97, 107, 203 })]
		public virtual com.bridator.obdarix.dto.ControlDispersionDTO listarCentrosAcopio()
		{
			com.bridator.obdarix.dto.ControlDispersionDTO controlDispersionDTO = new com.bridator.obdarix.dto.ControlDispersionDTO();
			try
			{
				org.jpos.iso.ISOMsg isoMsg = new org.jpos.iso.ISOMsg();
				isoMsg.setMTI("0220");
				isoMsg.set(new org.jpos.iso.ISOField(3, "880014"));
				// The whole list is returned as the single field 63 string; parsing it is left to
				// the caller.
				org.jpos.iso.ISOMsg isoResponse = channel.sendAndReceive(isoMsg);
				java.lang.System.@out.println(isoResponse);
				if (isoResponse == null)
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setError("NO se establecio conexion con el servidor");
				}
				else if (!isoResponse.getString(39).Equals("00"))
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setDataresponse(isoResponse.getString(63));
				}
				else
				{
					controlDispersionDTO.setResponse("0");
					controlDispersionDTO.setDataresponse(isoResponse.getString(63));
				}
			}
			catch (Exception exception)
			{
				if (IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(exception, IKVM.Runtime.ByteCodeHelper.MapFlags.Unused) == null)
				{
					throw;
				}
				controlDispersionDTO.setResponse("99");
				controlDispersionDTO.setError("Ocurrio un problema durante la aceptación de la dispersión");
			}
			return controlDispersionDTO;
		}

		/// <summary>
		/// Sends processing code 880015 with idCentroAcopio in field 32. Success is reported as "0"
		/// with field 63 as the data response, and the channel is disconnected afterwards.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[IKVM.Attributes.LineNumberTableAttribute(new byte[] { 160, 220, 98, 98, 98, 102, 194, 102, 107, 113, 142, 141, 107, 99, 116, 107, 144, 107, 176, 107, 251, 70, 136, 189, 2, 98, 124, 230, 59, 139, 191, 0, 5, 98, 124, 233, 55, 97, 107, 143, 136, 191, 0, 2, 98, 124, 227, 59, 136, 191, 0, 2, 98, 124, 226, 69 })]
		public virtual com.bridator.obdarix.dto.ControlDispersionDTO buscarCentrosAcopio(string idCentroAcopio)
		{
			com.bridator.obdarix.dto.ControlDispersionDTO controlDispersionDTO = new com.bridator.obdarix.dto.ControlDispersionDTO();
			org.jpos.iso.ISOMsg isoMsg;
			org.jpos.iso.ISOMsg isoResponse;
			try
			{
				isoMsg = new org.jpos.iso.ISOMsg();
				isoMsg.setMTI("0220");
				isoMsg.set(new org.jpos.iso.ISOField(3, "880015"));
				isoMsg.set(new org.jpos.iso.ISOField(32, idCentroAcopio));
				isoResponse = channel.sendAndReceive(isoMsg);
				java.lang.System.@out.println(isoResponse);
				if (isoResponse == null)
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setError("NO se establecio conexion con el servidor");
				}
				else if (!isoResponse.getString(39).Equals("00"))
				{
					// On a rejection, field 63 is stored through setIdCentroAcopio, so neither the
					// error nor the data text is filled in this branch.
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setIdCentroAcopio(isoResponse.getString(63));
				}
				else
				{
					controlDispersionDTO.setResponse("0");
					controlDispersionDTO.setDataresponse(isoResponse.getString(63));
				}
			}
			catch (Exception exception)
			{
				if (IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(exception, IKVM.Runtime.ByteCodeHelper.MapFlags.Unused) == null)
				{
					throw;
				}
				controlDispersionDTO.setResponse("99");
				controlDispersionDTO.setError("Ocurrio un problema durante la aceptación de la dispersión");
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (java.io.IOException pOE)
					{
						java.util.logging.Logger.getLogger(ikvm.@internal.ClassLiteral<RecaudoZenrolix>.Value.getName()).log(java.util.logging.Level.SEVERE, null, pOE);
					}
				}
			}
			return controlDispersionDTO;
		}

		/// <summary>
		/// Sends processing code 880016 with valor in field 4, idTerminal in field 32,
		/// idCentroAcopio in field 33 and clave in field 47. Every message text, including
		/// connection and exception failures, goes into the data response; the error text is never
		/// set by this method.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		[IKVM.Attributes.LineNumberTableAttribute(new byte[] { 161, 11, 98, 98, 98, 102, 194, 102, 107, 113, 109, 110, 110, 175, 141, 107, 134, 116, 107, 110, 122, 156, 107, 176, 107, 251, 70, 136, 189, 2, 98, 124, 230, 59, 139, 191, 0, 5, 98, 124, 233, 55, 97, 107, 143, 136, 191, 0, 2, 98, 124, 227, 59, 136, 191, 0, 2, 98, 124, 226, 69 })]
		public virtual com.bridator.obdarix.dto.ControlDispersionDTO aceptacionCentroAcopio(string idTerminal, string idCentroAcopio, string valor, string clave)
		{
			com.bridator.obdarix.dto.ControlDispersionDTO controlDispersionDTO = new com.bridator.obdarix.dto.ControlDispersionDTO();
			org.jpos.iso.ISOMsg isoMsg;
			org.jpos.iso.ISOMsg isoResponse;
			try
			{
				isoMsg = new org.jpos.iso.ISOMsg();
				isoMsg.setMTI("0220");
				isoMsg.set(new org.jpos.iso.ISOField(3, "880016"));
				// valor is placed in field 4 exactly as given; this method does no formatting or
				// validation of it.
				isoMsg.set(new org.jpos.iso.ISOField(4, valor));
				isoMsg.set(new org.jpos.iso.ISOField(32, idTerminal));
				isoMsg.set(new org.jpos.iso.ISOField(33, idCentroAcopio));
				isoMsg.set(new org.jpos.iso.ISOField(47, clave));
				isoResponse = channel.sendAndReceive(isoMsg);
				java.lang.System.@out.println(isoResponse);
				if (isoResponse == null)
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setDataresponse("NO se establecio conexion con el servidor");
				}
				else if (!isoResponse.getString(39).Equals("00"))
				{
					controlDispersionDTO.setResponse("99");
					controlDispersionDTO.setDataresponse(isoResponse.getString(63));
				}
				else
				{
					controlDispersionDTO.setResponse("00");
					controlDispersionDTO.setDataresponse(isoResponse.getString(63));
					// Field 62 is split on spaces, with the second token used as the date and the
					// first as the time. For example, "A B" gives fecha "B" and hora "A". A value
					// without a space leaves index 1 out of range, and a missing field makes Split
					// run on null. In both cases the data response has already been set to "00"
					// and field 63, but the catch then overwrites the DTO with "99" and its fixed
					// message.
					controlDispersionDTO.setFecha(isoResponse.getString(62).Split(' ')[1]);
					controlDispersionDTO.setHora(isoResponse.getString(62).Split(' ')[0]);
				}
			}
			catch (Exception exception)
			{
				if (IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(exception, IKVM.Runtime.ByteCodeHelper.MapFlags.Unused) == null)
				{
					throw;
				}
				controlDispersionDTO.setResponse("99");
				controlDispersionDTO.setDataresponse("Ocurrio un problema durante la aceptación de la dispersión");
			}
			finally
			{
				// Disconnects on every path, as in GuardarDispersion, so a second call on the same
				// instance reuses the disconnected channel.
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (java.io.IOException pOE)
					{
						java.util.logging.Logger.getLogger(ikvm.@internal.ClassLiteral<RecaudoZenrolix>.Value.getName()).log(java.util.logging.Level.SEVERE, null, pOE);
					}
				}
			}
			return controlDispersionDTO;
		}
	}
}
