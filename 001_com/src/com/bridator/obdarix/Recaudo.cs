/*
 * Sends ISO 8583 requests over a Channel to query a bill, pay it, and list the services a merchant
 * can collect, and turns each response into a DTO. The constructor opens the one Channel that all
 * three methods share. Each method builds an MTI 0220 message that differs in processing code
 * (field 3) and fields, calls sendAndReceive, and reads the result from field 39, where "00" means
 * approval. Only the constructor connects, and every method disconnects in its finally block, so
 * each call ends the connection the instance opened. For Java-mapped exceptions, consultar and
 * pagar report estado "99", while getServicios logs the error and returns what it has.
 */
using System.Runtime.CompilerServices;
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;
using ikvm.@internal;
using IKVM.Attributes;
using IKVM.Runtime;
using java.io;
using java.lang;
using java.util;
using java.util.logging;
using org.jpos.iso;

namespace com.bridator.obdarix;

public class Recaudo : Object
{
	internal Channel channel;

	/// <summary>
	/// Static and shared by all instances; when it is null, getServicios prints stack traces to
	/// standard error instead of the listener's stream.
	/// </summary>
	private static LogSocketListener logger = null;

	[MethodImpl(MethodImplOptions.NoInlining)]
	[Throws(new string[] { "java.io.FileNotFoundException" })]
	public Recaudo(string host, int port)
	{
		channel = null;
		channel = new Channel(host, port);
		channel.connect();
	}

	[MethodImpl(MethodImplOptions.NoInlining)]
	public virtual InformacionRecaudoDTO consultar(RecaudoRequestDTO request)
	{
		InformacionRecaudoDTO informacionRecaudoDTO = new InformacionRecaudoDTO();
		ISOMsg isomsg;
		ISOMsg response;
		try
		{
			isomsg = new ISOMsg();
			isomsg.setMTI("0220");
			isomsg.set(new ISOField(3, "770001"));
			// consultar always sends trace 000001, unlike pagar, which takes the trace from the
			// user.
			isomsg.set(new ISOField(11, "000001"));
			isomsg.set(new ISOField(62, request.getCodigoServicio()));
			isomsg.set(new ISOField(63, request.getReferencia()));
			response = channel.sendAndReceive(isomsg);
			if (response != null)
			{
				// The response code is stored whether or not it is "00", so on rejection callers
				// see the host's own code, with field 63 giving the reason.
				informacionRecaudoDTO.setEstado(response.getString(39));
				if (response.getString(39).Equals("00"))
				{
					// Field 4 holds the amount in hundredths; integer division drops the last two
					// digits, so "000000150099" becomes 1500. A field that is not a whole number,
					// or that does not fit in a long, throws here and is handled by the catch
					// below.
					int valor = (int)(Long.parseLong(response.getString(4)) / 100);
					informacionRecaudoDTO.setCodigoServicio(request.getCodigoServicio());
					informacionRecaudoDTO.setReferencia(request.getReferencia());
					informacionRecaudoDTO.setValor(valor);
					informacionRecaudoDTO.setServicio(response.getString(63));
				}
				else
				{
					informacionRecaudoDTO.setError(response.getString(63));
				}
			}
			else
			{
				// A missing response gets the same "99" code and text as an exception, so callers
				// cannot tell the two apart.
				informacionRecaudoDTO.setEstado("99");
				informacionRecaudoDTO.setError("NO SE OBTUVO RESPUESTA");
			}
		}
		catch (System.Exception ex)
		{
			// Exceptions that map to a Java exception end as estado "99"; only non-Java exceptions
			// propagate.
			if (ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.Unused) == null)
			{
				throw;
			}
			informacionRecaudoDTO.setEstado("99");
			informacionRecaudoDTO.setError("NO SE OBTUVO RESPUESTA");
		}
		finally
		{
			if (channel != null)
			{
				try
				{
					channel.disconnect();
				}
				catch (IOException ex)
				{
					Logger.getLogger(ClassLiteral<Giros>.Value.getName()).log(Level.SEVERE, null, ex);
				}
			}
		}
		return informacionRecaudoDTO;
	}

	[MethodImpl(MethodImplOptions.NoInlining)]
	public virtual RecaudoResponseDTO pagar(RecaudoRequestDTO request, UsuarioDTO usuarioDTO)
	{
		RecaudoResponseDTO recaudoResponseDTO = new RecaudoResponseDTO();
		ISOMsg isomsg;
		ISOMsg response;
		try
		{
			isomsg = new ISOMsg();
			isomsg.setMTI("0220");
			isomsg.set(new ISOField(3, "770002"));
			// The amount is sent in hundredths and padded to 12 digits: 1500 becomes
			// "000000150000". The multiplication is done in long, so it does not overflow before
			// padding.
			isomsg.set(new ISOField(4, ISOUtil.zeropad(Long.toString((long)request.getValor() * 100), 12)));
			// ISODate.getDateTime formats the current local time as MMddHHmmss for field 7.
			isomsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
			// The user's trace number is sent twice, padded to 6 digits in field 11 and to 12 in
			// field 37, so trace 42 gives "000042" and "000000000042".
			isomsg.set(new ISOField(11, ISOUtil.zeropad(Integer.toString(usuarioDTO.getTrace()), 6)));
			isomsg.set(new ISOField(32, usuarioDTO.getComercioId()));
			isomsg.set(new ISOField(37, ISOUtil.zeropad(Integer.toString(usuarioDTO.getTrace()), 12)));
			isomsg.set(new ISOField(41, usuarioDTO.getTerminalId()));
			isomsg.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
			isomsg.set(new ISOField(43, usuarioDTO.getClave()));
			isomsg.set(new ISOField(62, request.getCodigoServicio()));
			isomsg.set(new ISOField(63, request.getReferencia()));
			response = channel.sendAndReceive(isomsg);
			if (response != null)
			{
				recaudoResponseDTO.setEstado(response.getString(39));
				if (response.getString(39).Equals("00"))
				{
					// On approval the transaction id is read back from field 37 of the response,
					// not generated locally.
					recaudoResponseDTO.setIdTransaccion(response.getString(37));
				}
				else
				{
					recaudoResponseDTO.setError(response.getString(63));
				}
			}
			else
			{
				recaudoResponseDTO.setEstado("99");
				recaudoResponseDTO.setError("ERROR RECIBIENDO EL PAGO DEL SERVICIO");
			}
		}
		catch (System.Exception ex)
		{
			// Exceptions that map to Java exceptions end as estado "99" here too.
			if (ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.Unused) == null)
			{
				throw;
			}
			recaudoResponseDTO.setEstado("99");
			recaudoResponseDTO.setError("ERROR RECIBIENDO EL PAGO DEL SERVICIO");
		}
		finally
		{
			if (channel != null)
			{
				try
				{
					channel.disconnect();
				}
				catch (IOException ex)
				{
					Logger.getLogger(ClassLiteral<Giros>.Value.getName()).log(Level.SEVERE, null, ex);
				}
			}
		}
		return recaudoResponseDTO;
	}

	[MethodImpl(MethodImplOptions.NoInlining)]
	public virtual ServicioDTO[] getServicios(string comercioId)
	{
		ServicioDTO[] array = null;
		ISOMsg isomsg;
		ISOMsg response;
		try
		{
			isomsg = new ISOMsg();
			isomsg.setMTI("0220");
			isomsg.set(new ISOField(3, ISOUtil.zeropad("770003", 6)));
			isomsg.set(new ISOField(32, comercioId));
			response = channel.sendAndReceive(isomsg);
			if (response != null)
			{
				ServicioDTO servicioDTO = new ServicioDTO();
				servicioDTO.setCodigo("0");
				servicioDTO.setDescripcion("--------");
				// Field 63 holds records separated by "@", each read as codigo and descripcion
				// separated by ":". The first record is never read, and slot 0 gets a
				// "0"/"--------" placeholder instead, so the array has as many entries as there
				// are records.
				string[] registros = StringUtil.separar(response.getString(63), "@");
				array = new ServicioDTO[registros.Length];
				array[0] = servicioDTO;
				for (int i = 1; i < registros.Length; i++)
				{
					servicioDTO = new ServicioDTO();
					servicioDTO.setCodigo(StringUtil.separar(registros[i], ":")[0]);
					servicioDTO.setDescripcion(StringUtil.separar(registros[i], ":")[1]);
					array[i] = servicioDTO;
				}
			}
		}
		catch (System.Exception ex)
		{
			// A Java-mapped failure after array is created returns it partly filled, with null in
			// the slots not yet reached. If the failure comes earlier, or no response arrives, the
			// method returns null.
			Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
			if (exception == null)
			{
				throw;
			}
			if (logger != null)
			{
				exception.printStackTrace(logger.getPrintStream());
			}
			else
			{
				exception.printStackTrace();
			}
		}
		finally
		{
			try
			{
				channel.disconnect();
			}
			catch (IOException ex)
			{
				Logger.getLogger(ClassLiteral<Pines>.Value.getName()).log(Level.SEVERE, null, ex);
			}
		}
		return array;
	}
}
