/*
 * Sends deposit and report requests to a remote host as jPOS ISO messages and turns the replies
 * into DTOs. The constructor opens the Channel, and it is the only place that calls connect. Each
 * public method builds a 0220 message, sends it with sendAndReceive, and maps reply field 39
 * (status) and field 63 (data or message) onto its result. Every failure path, whether no reply, a
 * non-"00" code or an exception, comes back as a status code inside the result rather than as a
 * thrown exception. Both methods call disconnect in their finally blocks.
 */
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;
using IKVM.Attributes;
using java.io;
using java.lang;
using java.util.logging;
using org.jpos.iso;
using ikvm.@internal;
using ikvm.extensions;
using IKVM.Runtime;

namespace com.bridator.obdarix
{
	public class DaviplataAbono : global::System.Object
	{
		/// <summary>
		/// Opened in the constructor and shared by both methods; each method disconnects it when it
		/// finishes.
		/// </summary>
		internal Channel channel;

		/// <summary>
		/// Static, so every instance shares it; each constructor call reassigns it from
		/// LogSocketListener.getInstance().
		/// </summary>
		private static LogSocketListener logger = null;

		[Throws(new string[]
		{
			"java.io.FileNotFoundException"
		})]
		public DaviplataAbono(string host, int port)
		{
			channel = null;
			// The logger is fetched before connecting, because the connection steps below log
			// through it.
			logger = com.bridator.obdarix.util.LogSocketListener.getInstance();
			channel = new Channel(host, port);
			logger.log(new StringBuilder().append(this.getClass()).append("Conectando").toString());
			// If connect throws, construction fails and no instance is returned.
			channel.connect();
			logger.log(new StringBuilder().append(this.getClass()).append("Conectado").toString());
		}

		/// <summary>
		/// Sends a deposit request and always returns a DTO. Estado is "00" with the transaction id
		/// on approval, the host's field 39 code on rejection, "90" when no reply arrives, and "91"
		/// on any mapped exception.
		/// </summary>
		public virtual AbonoDaviplataDTO abonoEfectivo(AbonoDaviplataDTO requestAbonoEfectivo)
		{
			AbonoDaviplataDTO result = new AbonoDaviplataDTO();
			try
			{
				// Amount is given in whole units and sent in hundredths, so "1500" becomes 150000
				// and field 4 becomes "000000150000". A non-numeric or null value lands in the
				// "91" branch. The product is a long, so a large value does not wrap.
				long valor = Long.parseLong(requestAbonoEfectivo.getValor().Trim()) * 100;
				ISOMsg request = new ISOMsg();
				request.setMTI("0220");
				// Left-pads the trimmed account number with zeros to 19 characters, so "12345"
				// becomes fourteen zeros followed by "12345"; a null account throws and ends in
				// the "91" branch.
				request.set(new ISOField(2, ISOUtil.zeropad(requestAbonoEfectivo.getNumeroCuenta().Trim(), 19)));
				// Processing code "17770" is padded to six characters, giving "017770".
				request.set(new ISOField(3, ISOUtil.zeropad("17770", 6)));
				request.set(new ISOField(4, ISOUtil.zeropad(Long.toString(valor), 12)));
				// Transmission date-time is taken from the local clock at send time.
				request.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
				// Sent as given, without Trim, unlike the other text fields.
				request.set(new ISOField(25, requestAbonoEfectivo.getTipoProducto()));
				request.set(new ISOField(32, requestAbonoEfectivo.getComercioId().Trim()));
				request.set(new ISOField(37, requestAbonoEfectivo.getTrace().Trim()));
				request.set(new ISOField(41, requestAbonoEfectivo.getTerminalId().Trim()));
				request.set(new ISOField(42, requestAbonoEfectivo.getPuntodeventaId().Trim()));
				request.set(new ISOField(43, requestAbonoEfectivo.getClave().Trim()));
				// Joins four values with "=": documento, tipoDocumento, then the depositor's phone
				// untrimmed and again trimmed, for example "123=CC=300 =300".
				request.set(new ISOField(63, new StringBuilder().append(requestAbonoEfectivo.getDocumento()).append("=").append(requestAbonoEfectivo.getTipoDocumento()).append("=").append(requestAbonoEfectivo.getNumeroCelularDepositante()).append("=").append(requestAbonoEfectivo.getNumeroCelularDepositante().Trim()).toString()));
				ISOMsg response = channel.sendAndReceive(request);
				if (response != null)
				{
					// A reply without field 39 makes Equals throw on null, which is caught and
					// reported as "91".
					if (response.getString(39).Equals("00"))
					{
						result.setEstado("00");
						// On approval the transaction id is read from reply field 37.
						result.setIdTransaccion(response.getString(37));
						result.setMensaje(response.getString(63));
					}
					else
					{
						result.setEstado(response.getString(39));
						result.setMensaje(response.getString(63));
					}
				}
				else
				{
					result.setEstado("90");
					result.setMensaje("NO SE ESTABLECIO CONEXION CON OBDARIX");
				}
			}
			catch (global::System.Exception ex)
			{
				// Only exceptions that map to a Java exception are turned into "91"; anything that
				// maps to null is rethrown unchanged.
				java.lang.Exception exception = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (exception == null)
				{
					throw;
				}
				result.setEstado("91");
				result.setMensaje("EXCEPCION NO CONTROLADA");
				// The stack trace goes to the logger's stream, not to standard error.
				Throwable.instancehelper_printStackTrace(exception, logger.getPrintStream());
			}
			finally
			{
				// Disconnect runs on every path, and its IOException is only logged, so the result
				// built above is still returned.
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (IOException ex)
					{
						Logger.getLogger(ClassLiteral<DaviplataAbono>.Value.getName()).log(Level.SEVERE, null, ex);
					}
				}
			}
			return result;
		}

		/// <summary>
		/// Requests the recent transactions for a user and returns an array. Parsed rows carry
		/// iderror "00"; every failure returns a one-element array whose iderror is "99" or the
		/// host's field 39 code.
		/// </summary>
		public virtual ReporteDaviplataDTO[] consultarUltimasTransacciones(UsuarioDTO usuarioDTO)
		{
			ReporteDaviplataDTO[] result;
			try
			{
				ISOMsg request = new ISOMsg();
				request.setMTI("0220");
				// Unlike the deposit, the processing code is sent unpadded, as five characters.
				request.set(new ISOField(3, "17771"));
				request.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
				// The trace number is fixed at "000001" on every call.
				request.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
				request.set(new ISOField(32, usuarioDTO.getComercioId()));
				request.set(new ISOField(41, usuarioDTO.getTerminalId()));
				request.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
				request.set(new ISOField(63, usuarioDTO.getInpeId()));
				ISOMsg response = channel.sendAndReceive(request);
				if (response != null)
				{
					if (response.getString(39).Equals("00"))
					{
						if (response.getString(63) != null)
						{
							// Reply field 63 holds records separated by "@". Each record holds six
							// ":"-separated values in this order: id, product description, amount,
							// phone, status and date.
							string[] registros = StringUtil.separar(response.getString(63), "@");
							result = new ReporteDaviplataDTO[registros.Length];
							for (int i = 0; i < registros.Length; i++)
							{
								// A record with fewer than six parts makes an index below throw,
								// and the whole call falls to the catch with message "[G1]".
								string[] campos = StringUtil.separar(registros[i], ":");
								ReporteDaviplataDTO reporteDaviplataDTO = new ReporteDaviplataDTO();
								reporteDaviplataDTO.setIdTransaccion(campos[0]);
								reporteDaviplataDTO.setDescripcionProducto(campos[1]);
								reporteDaviplataDTO.setValor(campos[2]);
								reporteDaviplataDTO.setCelular(campos[3]);
								reporteDaviplataDTO.setEstado(campos[4]);
								reporteDaviplataDTO.setFecha(campos[5]);
								reporteDaviplataDTO.setIderror("00");
								result[i] = reporteDaviplataDTO;
							}
						}
						else
						{
							// Approval without field 63 is still treated as an error, tagged
							// "[G2]".
							result = new ReporteDaviplataDTO[1];
							ReporteDaviplataDTO reporteDaviplataDTO = new ReporteDaviplataDTO();
							reporteDaviplataDTO.setIderror("99");
							reporteDaviplataDTO.setMensaje("ERROR CONSULTANDO DAVIPLATA [G2]");
							result[0] = reporteDaviplataDTO;
						}
					}
					else
					{
						result = new ReporteDaviplataDTO[1];
						ReporteDaviplataDTO reporteDaviplataDTO = new ReporteDaviplataDTO();
						reporteDaviplataDTO.setIderror(response.getString(39));
						reporteDaviplataDTO.setMensaje(response.getString(63));
						result[0] = reporteDaviplataDTO;
					}
				}
				else
				{
					result = new ReporteDaviplataDTO[1];
					ReporteDaviplataDTO reporteDaviplataDTO = new ReporteDaviplataDTO();
					reporteDaviplataDTO.setIderror("99");
					reporteDaviplataDTO.setMensaje("NO SE ESTABLECIO CONEXION CON EL SERVIDOR");
					result[0] = reporteDaviplataDTO;
				}
			}
			catch (global::System.Exception ex)
			{
				java.lang.Exception exception = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (exception == null)
				{
					throw;
				}
				// Unlike abonoEfectivo, the stack trace goes to the default error stream.
				Throwable.instancehelper_printStackTrace(exception);
				result = new ReporteDaviplataDTO[1];
				ReporteDaviplataDTO reporteDaviplataDTO = new ReporteDaviplataDTO();
				reporteDaviplataDTO.setIderror("99");
				reporteDaviplataDTO.setMensaje("ERROR CONSULTANDO GIROS [G1]");
				result[0] = reporteDaviplataDTO;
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
						Logger.getLogger(ClassLiteral<RecaudoZenrolix>.Value.getName()).log(Level.SEVERE, null, ex);
					}
				}
			}
			return result;
		}
	}
}
