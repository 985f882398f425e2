/*
 * Builds ISO 8583 request messages with jPOS, sends each over a shared channel, and turns
 * delimited text from the response fields into lottery and ticket DTOs. Every public query builds
 * an MTI 0220 message whose field 3 processing code picks the operation, calls sendAndReceive, and
 * parses the reply only when field 39 is "00", except the sale, which also reports failures. Each
 * query calls disconnect in its finally block, and only the host/port constructor calls connect.
 * Exceptions are printed to the static logger's stream rather than thrown, so callers get null or
 * partly filled results. getError turns sale reply codes into Spanish messages.
 */
namespace com.bridator.obdarix
{
	using LoteriaDTO = com.bridator.obdarix.dto.LoteriaDTO;
	using LogSocketListener = com.bridator.obdarix.util.LogSocketListener;
	using StringUtil = com.bridator.obdarix.util.StringUtil;
	using ISOComponent = org.jpos.iso.ISOComponent;
	using ISODate = org.jpos.iso.ISODate;
	using ISOException = org.jpos.iso.ISOException;
	using ISOField = org.jpos.iso.ISOField;
	using ISOMsg = org.jpos.iso.ISOMsg;
	using ISOUtil = org.jpos.iso.ISOUtil;
	using Logger = java.util.logging.Logger;
	using Level = java.util.logging.Level;

	public class Loteria
	{
		/// <summary>
		/// Used by every query and disconnected at the end of each one, whether it succeeded or
		/// not.
		/// </summary>
		private com.bridator.iso.Channel channel;
		/// <summary>
		/// Shared by all instances; set by the static constructor and again by the host/port
		/// constructor, and left null if getInstance throws in the static constructor.
		/// </summary>
		private static LogSocketListener logger;

		/// <summary>
		/// Maps a field 39 reply code to a user message; saleLoteria calls it when the code is not
		/// "00". Several codes share one text, for example 8, 13 and 14 all give "Terminal
		/// Invalida". Any code not listed, such as 1 or 300, falls to the default "Error del
		/// Sistema".
		/// </summary>
		public virtual string getError(int index)
		{
			string description;
			switch (index)
			{
			case 2:
				description = "Pin No Disponible";
				break;
			case 3:
				description = "Tipo de Transaccion Invalida";
				break;
			case 4:
				description = "Mayorista Invalido";
				break;
			case 5:
				description = "Distribuidor Invalido";
				break;
			case 6:
				description = "Usuario Invalido";
				break;

			case 7:
				description = "Producto Invalido";
				break;
			case 8:
			case 13:
			case 14:
				description = "Terminal Invalida";
				break;
			case 9:
				description = "No Tiene Saldo";
				break;
			case 50:
				description = "Operador Bloqueado, intente más tarde";
				break;
			case 51:
				description = "El comercio no tiene comision asignada para este producto";
				break;
			case 80:
				description = "Comercio bloqueado";
				break;
			case 97:
				description = "Usuario Invalido";
				break;
			case 15:
			case 16:
			case 17:
			case 111:
			case 112:
			case 113:
			case 114:
				description = "No se encontraron registros de ciudad para el punto de venta, verifique su clave";
				break;
			case 18:
			case 19:
			case 999:
				description = "Error del Sistema";
				break;
			case 20:
			case 21:
			case 22:
			case 99:
			case 123:
				description = "Rechazo del Operador";
				break;
			case 200:
				description = "Ejecutivo invalido";
				break;
			case 201:
				description = "Clave Invalida";
				break;
			case 202:
				description = "Distribuidor Invalido";
				break;
			case 203:
				description = "Comercio Invalido";
				break;
			case 204:
				description = "Comercio Invalido";
				break;
			case 205:
				description = "Distribuidor No tiene una Cuenta";
				break;
			case 206:
				description = "Saldo del Distribuidor Bajo";
				break;
			case 207:
				description = "Comercio no tiene Cuenta";
				break;
			default:
				description = "Error del Sistema";
				break;
			}
			return description;
		}

		/// <summary>
		/// Stores the given channel without connecting it, so the caller must connect it before any
		/// query.
		/// </summary>
		public Loteria(com.bridator.iso.Channel channel)
		{
			this.channel = null;
			this.channel = channel;
		}

		/// <summary>
		/// Creates the channel and connects it here, and refreshes the shared logger.
		/// </summary>
		public Loteria(string host, int port)
		{
			channel = null;
			logger = LogSocketListener.getInstance();
			channel = new com.bridator.iso.Channel(host, port);
			channel.connect();
		}

		/// <summary>
		/// Requests the lottery list with processing code 000080, a zero amount, a fixed trace of
		/// 000001 and the terminal id in field 41.
		/// </summary>
		public virtual LoteriaDTO[] consultarLoterias(string terminalId)
		{
			LoteriaDTO[] loterias = null;
			try
			{
				ISOMsg message = new ISOMsg();
				message.setMTI("0220");
				message.set(new ISOField(3, "000080"));
				message.set(new ISOField(4, "0"));
				java.util.Date date = new java.util.Date();
				message.set(new ISOField(7, ISODate.getDateTime(date)));
				message.set(new ISOField(11, ISOUtil.zeropad("1",6)));
				message.set(new ISOField(41, terminalId));
				ISOMsg responseMessage = channel.sendAndReceive(message);
				// A null reply or any code other than "00" leaves the result null.
				if (responseMessage != null && string.Equals(responseMessage.getString(39), "00"))
				{
					string datos = responseMessage.getString(63);
					// Field 63 is split on "@" and the first segment is skipped, so the array has
					// one slot more than the entries filled. For example, "X@A@B" gives three
					// slots, holding A and B at 0 and 1 and null at 2. Each entry needs at least
					// eight colon-separated parts, because index 7 is read.
					string[] lst = StringUtil.separar(datos,"@");
					loterias = new LoteriaDTO[lst.Length];
					for (int i = 1; i < lst.Length; i++)
					{
						string[] data = StringUtil.separar(lst[i], ":");
						LoteriaDTO l = new LoteriaDTO();
						// Colon positions: 0 id, 1 description, 2 fraction value, 3 draw number, 4
						// draw date, 7 lottery number.
						l.setIdLoteria(data[0]);
						l.setDescripcion(data[1]);
						l.setNumeroLoteria(data[7]);
						l.setNumeroSorteo(data[3]);
						l.setFechaSorteo(data[4]);
						l.setValorFraccion(data[2]);
						loterias[i - 1] = l;
					}
				}
			}
			catch (global::System.Exception ex)
			{
				// A parse error such as a short entry ends the loop here, and the array already
				// built is returned with the remaining slots null.
				java.lang.Throwable.instancehelper_printStackTrace(ex, logger.getPrintStream());
			}
			finally
			{
				// Runs after every outcome; an IOException from disconnect is logged through
				// java.util.logging rather than the socket logger.
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (java.io.IOException ex)
					{
						java.io.IOException ex1 = ex;
						Logger.getLogger(typeof(Loteria).FullName).log(Level.SEVERE, null, ex1);
					}
				}
			}
			return loterias;
		}

		/// <summary>
		/// idLoteria must have the form code-draw. For "5-1234", field 40 gets "005" and field 59
		/// and each ticket's draw number get "1234". Without a dash, reading index 1 throws, the
		/// exception is caught, and null is returned.
		/// </summary>
		public virtual com.bridator.obdarix.dto.BilleteDTO[] consultarNumero(string numero, string idLoteria, string puntodeventaId, string terminalId)
		{
			com.bridator.obdarix.dto.BilleteDTO[] billetes = null;
			try
			{
				ISOMsg message = new ISOMsg();
				message.setMTI("0220");
				message.set(new ISOField(3, "000081"));
				java.util.Date date = new java.util.Date();
				message.set(new ISOField(7, ISODate.getDateTime(date)));
				message.set(new ISOField(11, ISOUtil.zeropad("1",6)));
				message.set(new ISOField(40, ISOUtil.zeropad(StringUtil.separar(idLoteria, "-")[0], 3)));
				message.set(new ISOField(42, puntodeventaId));
				message.set(new ISOField(41, terminalId));
				message.set(new ISOField(58, "10"));
				message.set(new ISOField(59, StringUtil.separar(idLoteria, "-")[1]));
				message.set(new ISOField(63, numero));
				ISOMsg responseMessage = channel.sendAndReceive(message);
				if (responseMessage != null && string.Equals(responseMessage.getString(39), "00"))
				{
					string datos = responseMessage.getString(63);
					// Java's regex split is used here, where "@" and ":" match literally. The
					// layout is the same as in consultarLoterias: the first segment is skipped,
					// the last slot stays null, and each entry is series:fraction.
					string[] lst = java.lang.String.instancehelper_split(datos, "@");
					billetes = new com.bridator.obdarix.dto.BilleteDTO[lst.Length];
					for (int i = 1; i < lst.Length; i++)
					{
						string[] data = java.lang.String.instancehelper_split(lst[i], ":");
						com.bridator.obdarix.dto.BilleteDTO b = new com.bridator.obdarix.dto.BilleteDTO();
						b.setNumero(numero);
						b.setNumSorteo(StringUtil.separar(idLoteria, "-")[1]);
						b.setSerie(data[0]);
						b.setFraccion(data[1]);
						billetes[i - 1] = b;
					}
				}
			}
			catch (global::System.Exception ex)
			{
				java.lang.Throwable.instancehelper_printStackTrace(ex, logger.getPrintStream());
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (java.io.IOException ex)
					{
						java.io.IOException ex1 = ex;
						Logger.getLogger(typeof(Loteria).FullName).log(Level.SEVERE, null, ex1);
					}
				}
			}
			return billetes;
		}

		/// <summary>
		/// Returns null if no reply arrives or the request fails before the send. Otherwise it
		/// returns a new DTO holding the reply status.
		/// </summary>
		public virtual com.bridator.obdarix.dto.BilleteDTO saleLoteria(com.bridator.obdarix.dto.BilleteDTO request)
		{
			com.bridator.obdarix.dto.BilleteDTO billete = null;
			try
			{
				// Field 4 carries the value times 100, zero-padded to 12 digits. For example, 20
				// becomes "000000002000".
				int valor = request.getValor() * 100;
				ISOMsg message = new ISOMsg();
				message.setMTI("0220");
				message.set(new ISOField(3, "000082"));
				message.set(new ISOField(4, ISOUtil.zeropad(java.lang.Integer.toString(valor), 12)));
				java.util.Date date = new java.util.Date();
				// Unlike the queries, field 7 carries only the date from getDate, not getDateTime.
				message.set(new ISOField(7, ISODate.getDate(date)));
				// The same trace goes padded into field 11 and as-is into field 37.
				message.set(new ISOField(11, ISOUtil.zeropad(request.getTrace(), 6)));
				// Series and phone are sent only when present; the other fields are set even if
				// their values are null.
				if (request.getSerie() != null)
				{
					message.set(new ISOField(62, request.getSerie()));
				}
				message.set(new ISOField(63, request.getNumero()));
				message.set(new ISOField(32, request.getComercioId()));
				message.set(new ISOField(37, request.getTrace()));
				message.set(new ISOField(41, request.getTerminalId()));
				message.set(new ISOField(42, request.getPuntodeventaId()));
				message.set(new ISOField(43, request.getClave()));
				message.set(new ISOField(59, request.getNombre()));
				message.set(new ISOField(68, request.getIdLoteria().Trim()));
				message.set(new ISOField(82, request.getNumSorteo()));
				message.set(new ISOField(88, request.getCedula()));
				message.set(new ISOField(61, request.getFecha()));
				if (request.getCelular() != null)
				{
					message.set(new ISOField(123, request.getCelular()));
				}
				ISOMsg responseMessage = channel.sendAndReceive(message);
				if (responseMessage != null)
				{
					billete = new com.bridator.obdarix.dto.BilleteDTO();
					// The status is set before anything else, so a later exception still returns
					// the DTO with its status.
					billete.setEstado(responseMessage.getString(39));
					if (string.Equals(responseMessage.getString(39), "00"))
					{
						string datos = responseMessage.getString(63);
						// Field 63 is colon-separated: 0 winner transaction id, 4 series, 6
						// fraction. The remaining fields are copied from the request.
						string[] data = java.lang.String.instancehelper_split(datos, ":");
						billete.setIdTransaccion(responseMessage.getString(37));
						billete.setIdTransaccionGana(data[0]);
						billete.setSerie(data[4]);
						billete.setFecha(request.getFecha());
						billete.setFraccion(data[6]);
						billete.setNumSorteo(request.getNumSorteo());
						billete.setNombre(request.getNombre());
						billete.setValor(request.getValor());
						billete.setNumero(request.getNumero());
					}
					else
					{
						// A non-numeric code makes parseInt throw, and the DTO is returned with
						// its status but no message.
						billete.setMensaje(getError(java.lang.Integer.parseInt(responseMessage.getString(39))));
					}

				}
			}
			catch (global::System.Exception ex)
			{
				java.lang.Throwable.instancehelper_printStackTrace(ex, logger.getPrintStream());
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (java.io.IOException ex)
					{
						java.io.IOException ex1 = ex;
						Logger.getLogger(typeof(Loteria).FullName).log(Level.SEVERE, null, ex1);
					}
				}
			}
			return billete;
		}

		/// <summary>
		/// Requests a transaction report (000900) for the id in field 32 and parses field 62.
		/// </summary>
		public virtual com.bridator.obdarix.dto.BilleteDTO[] reporte(com.bridator.obdarix.dto.UsuarioDTO dto)
		{
			com.bridator.obdarix.dto.BilleteDTO[] billetes = null;
			try
			{
				ISOMsg message = new ISOMsg();
				message.setMTI("0220");
				message.set(new ISOField(3, "000900"));
				java.util.Date date = new java.util.Date();
				message.set(new ISOField(7, ISODate.getDateTime(date)));
				message.set(new ISOField(11, ISOUtil.zeropad("1",6)));
				message.set(new ISOField(32, dto.getInpeId()));
				ISOMsg responseMessage = channel.sendAndReceive(message);
				if (responseMessage != null && string.Equals(responseMessage.getString(39), "00"))
				{
					// Unlike the other queries, every "@" segment is used from index 0, so no slot
					// is left null on success.
					string[] lst = StringUtil.separar(responseMessage.getString(62), "@");
					billetes = new com.bridator.obdarix.dto.BilleteDTO[lst.Length];
					for (int i = 0; i < lst.Length; i++)
					{
						// Each record is "|"-separated with at least eight parts: 0 transaction, 1
						// key, 2 number, 3 name, 4 winner id, and 5 integer value. A 7 of "1"
						// marks it EFECTIVA; any other value marks it RECHAZADA.
						string[] data = StringUtil.separar(lst[i],"|");
						com.bridator.obdarix.dto.BilleteDTO b = new com.bridator.obdarix.dto.BilleteDTO();
						b.setIdTransaccion(data[0]);
						b.setClave(data[1]);
						b.setNumero(data[2]);
						b.setNombre(data[3]);
						b.setIdTransaccionGana(data[4]);
						b.setValor(java.lang.Integer.parseInt(data[5]));
						if (string.Equals(data[7],"1"))
						{
							b.setEstado("EFECTIVA");
						}
						else
						{
							b.setEstado("RECHAZADA");
						}
						billetes[i] = b;
					}
				}
			}
			catch (global::System.Exception ex)
			{
				java.lang.Throwable.instancehelper_printStackTrace(ex, logger.getPrintStream());
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (java.io.IOException ex)
					{
						java.io.IOException ex1 = ex;
						Logger.getLogger(typeof(Loteria).FullName).log(Level.SEVERE, null, ex1);
					}
				}
			}
			return billetes;
		}

		// Static initializer for logger
		static Loteria()
		{
			// Any failure of getInstance is swallowed, leaving logger null until a host/port
			// instance is created.
			logger = null;
			try
			{
				logger = LogSocketListener.getInstance();
			}
			catch (global::System.Exception)
			{
			}
		}
	}
}
