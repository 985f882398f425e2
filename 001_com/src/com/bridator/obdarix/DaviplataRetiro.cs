/*
 * Sends cash-withdrawal and recent-transaction requests as ISO 8583 messages over a Channel and
 * turns the replies into DTOs. The constructor opens the connection once. RetiroEfectivo and
 * consultarUltimasTransacciones each build an 0220 message, call sendAndReceive, map the reply by
 * its field 39 code and disconnect the channel in their finally block. Because only the
 * constructor connects, the connection an instance opens is closed when its first request
 * finishes. Failures come back inside the returned DTOs as codes ("90", "99") and messages rather
 * than as exceptions, except exceptions with no Java counterpart.
 */
using IKVM.Attributes;
using IKVM.Runtime;
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;
using org.jpos.iso;
using java.io;
using java.util.logging;

namespace com.bridator.obdarix
{
	public class DaviplataRetiro : java.lang.Object
	{
		/// <summary>
		/// The connection both request methods share: opened in the constructor and disconnected at
		/// the end of each method.
		/// </summary>
		internal Channel channel;

		[Throws(new string[]
		{
			"java.io.FileNotFoundException"
		})]
		public DaviplataRetiro(string host, int port)
		{
			channel = null;
			// Assigns the static logger on every construction; RetiroEfectivo's catch writes stack
			// traces to its print stream, so it relies on a constructor having run.
			logger = LogSocketListener.getInstance();
			channel = new Channel(host, port);
			logger.log(new java.lang.StringBuilder().append(getClass()).append("Conectando").toString());
			channel.connect();
			logger.log(new java.lang.StringBuilder().append(getClass()).append("Conectado").toString());
		}

		/// <summary>
		/// Builds the withdrawal request from the input DTO's trimmed fields and returns a new DTO
		/// holding either the approval data with error "00" or a rejection code and message; the
		/// input DTO is only read.
		/// </summary>
		public virtual RetiroEfectivoDaviPlataDTO RetiroEfectivo(RetiroEfectivoDaviPlataDTO requestRetiroEfectivo)
		{
			RetiroEfectivoDaviPlataDTO respuesta = new RetiroEfectivoDaviPlataDTO();

			// The amount is whole units scaled by 100, for example "50000" becomes 5000000 and is
			// padded to "000005000000" for field 4. The product is a long, so a large value does
			// not wrap, and a non-numeric or null amount ends in the catch.
			long valorCentavos;
			ISOMsg request;
			ISOMsg response;
			try
			{
				valorCentavos = java.lang.Long.parseLong(java.lang.String.instancehelper_trim(requestRetiroEfectivo.getValorRetirar())) * 100;
				request = new ISOMsg();
				request.setMTI("0220");
				// Field 2 carries the OTP left-padded with zeros to 19 characters, and field 3 the
				// processing code 7777 padded to "007777".
				request.set(new ISOField(2, ISOUtil.zeropad(java.lang.String.instancehelper_trim(requestRetiroEfectivo.getOtp()), 19)));
				request.set(new ISOField(3, ISOUtil.zeropad("7777", 6)));
				request.set(new ISOField(4, ISOUtil.zeropad(java.lang.Long.toString(valorCentavos), 12)));
				request.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
				request.set(new ISOField(32, java.lang.String.instancehelper_trim(requestRetiroEfectivo.getComercio())));
				request.set(new ISOField(41, java.lang.String.instancehelper_trim(requestRetiroEfectivo.getTerminal())));
				request.set(new ISOField(42, java.lang.String.instancehelper_trim(requestRetiroEfectivo.getPuntodeventa())));
				request.set(new ISOField(43, java.lang.String.instancehelper_trim(requestRetiroEfectivo.getClaveUsuario())));
				request.set(new ISOField(63, java.lang.String.instancehelper_trim(requestRetiroEfectivo.getNumCelular())));
				response = channel.sendAndReceive(request);
				if (response != null)
				{
					java.lang.System.@out.println(new java.lang.StringBuilder().append("Valor campo 39: ").append(response.getString(39)).toString());
					// Any field 39 other than "00" is a rejection, and its code and field 63 text
					// are copied as they stand.
					if (!java.lang.String.instancehelper_equals(response.getString(39), "00"))
					{
						respuesta.setError(response.getString(39));
						respuesta.setMensaje(response.getString(63));
					}
					else
					{
						// On approval the transaction id comes from field 37 and the approval code
						// from field 38, and the date-time ends up as the reply's field 123.
						respuesta.setIdTransaccion(response.getString(37));
						respuesta.setFechaHora(request.getString(123));
						respuesta.setCodigoAprobacion(response.getString(38));
						respuesta.setError("00");
						respuesta.setFechaHora(response.getString(123));
					}
				}
				else
				{
					// A null reply is reported as code "90", kept apart from the "99" used when an
					// exception occurs.
					respuesta.setError("90");
					respuesta.setMensaje("NO SE ESTABLECIO CONEXION CON OBDARIX");
				}
			}
			catch (System.Exception ex)
			{
				// MapException yields null for exceptions with no Java counterpart, and those are
				// rethrown; all others become code "99" with the stack trace written to the log
				// stream.
				java.lang.Exception javaException = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (javaException == null)
				{
					throw;
				}
				java.lang.Throwable.instancehelper_printStackTrace(javaException, logger.getPrintStream());
				respuesta.setError("99");
				respuesta.setMensaje("ERROR REALIZANDO RETIRO DAVIPLATA");
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						// Disconnecting in finally closes the channel on every path, the error
						// paths included; an IOException here is only logged, so the prepared DTO
						// is still returned.
						channel.disconnect();
					}
					catch (IOException ioe)
					{
						Logger.getLogger(ikvm.@internal.ClassLiteral<DaviplataRetiro>.Value.getName()).log(Level.SEVERE, null, ioe);
					}
				}
			}
			return respuesta;
		}

		/// <summary>
		/// Queries recent transactions for the user's merchant, terminal, point-of-sale and field
		/// 63 ids, returning one DTO per record, or a single DTO carrying the error code and
		/// message.
		/// </summary>
		public virtual ReporteDaviplataDTO[] consultarUltimasTransacciones(UsuarioDTO usuarioDTO)
		{
			ISOMsg response;
			ISOMsg request;
			string[] registros;
			ReporteDaviplataDTO[] reportes;
			int i;
			string[] campos;
			ReporteDaviplataDTO reporte;
			try
			{
				request = new ISOMsg();
				request.setMTI("0220");
				request.set(new ISOField(3, "7781"));
				request.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
				request.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
				request.set(new ISOField(32, usuarioDTO.getComercioId()));
				request.set(new ISOField(41, usuarioDTO.getTerminalId()));
				request.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
				request.set(new ISOField(63, usuarioDTO.getInpeId()));
				response = channel.sendAndReceive(request);
				if (response != null)
				{
					if (!java.lang.String.instancehelper_equals(response.getString(39), "00"))
					{
						reportes = new ReporteDaviplataDTO[1];
						reporte = new ReporteDaviplataDTO();
						reporte.setIderror(response.getString(39));
						reporte.setMensaje(response.getString(63));
						reportes[0] = reporte;
					}
					else
					{
						string iSOField = response.getString(63);
						if (iSOField != null)
						{
							// Field 63 holds records separated by "@", each split on ':' into id,
							// product, value, phone and status, so "7:Recarga:5000:3000000000:OK"
							// becomes one DTO; each record needs at least five parts.
							registros = StringUtil.separar(response.getString(63), "@");
							reportes = new ReporteDaviplataDTO[registros.Length];
							for (i = 0; i < registros.Length; i = i + 1)
							{
								campos = StringUtil.separar(registros[i], ":");
								reporte = new ReporteDaviplataDTO();
								reporte.setIdTransaccion(campos[0]);
								reporte.setDescripcionProducto(campos[1]);
								reporte.setValor(campos[2]);
								reporte.setCelular(campos[3]);
								reporte.setEstado(campos[4]);
								// Approval code and date are read from the reply as a whole, so
								// every record gets the same values.
								reporte.setCodigoAprobacion(response.getString(38));
								reporte.setFecha(response.getString(123));
								reporte.setIderror("00");
								reportes[i] = reporte;
							}
						}
						else
						{
							// An approved reply without field 63 is reported as error 99 tagged
							// [G2].
							reportes = new ReporteDaviplataDTO[1];
							reporte = new ReporteDaviplataDTO();
							reporte.setIderror("99");
							reporte.setMensaje("ERROR CONSULTANDO DAVIPLATA [G2]");
							reportes[0] = reporte;
						}
					}
				}
				else
				{
					reportes = new ReporteDaviplataDTO[1];
					reporte = new ReporteDaviplataDTO();
					reporte.setIderror("99");
					reporte.setMensaje("NO SE ESTABLECIO CONEXION CON EL SERVIDOR");
					reportes[0] = reporte;
				}
			}
			catch (System.Exception ex)
			{
				java.lang.Exception javaException = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (javaException == null)
				{
					throw;
				}
				// This prints the trace to standard error rather than to the log stream, then
				// returns a single entry tagged [G1].
				java.lang.Throwable.instancehelper_printStackTrace(javaException);
				reportes = new ReporteDaviplataDTO[1];
				reporte = new ReporteDaviplataDTO();
				reporte.setIderror("99");
				reporte.setMensaje("ERROR CONSULTANDO GIROS [G1]");
				reportes[0] = reporte;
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
						Logger.getLogger(ikvm.@internal.ClassLiteral<RecaudoZenrolix>.Value.getName()).log(Level.SEVERE, null, ioe);
					}
				}
			}
			return reportes;
		}

		private static LogSocketListener logger = null;
	}
}
