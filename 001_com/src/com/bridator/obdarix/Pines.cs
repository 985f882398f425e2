/*
 * Wraps a Channel to exchange ISO 8583 messages built with jPOS. Each public request method
 * follows the same path: it builds an MTI 0220 message, calls sendAndReceive, splits delimited
 * text from response fields into DTOs, and calls disconnect in a finally block. Any exception is
 * printed to the shared static logger's print stream, and the method returns whatever result
 * variable it had assigned by then, which may be null. Only the host/port constructor calls
 * connect, so as far as this class goes, each instance built that way serves one request. getError
 * turns a numeric response code into a message for the sale methods.
 */
using ikvm.@internal;
using java.io;
using java.lang;
using java.util;
using java.util.logging;
using org.jpos.iso;

namespace com.bridator.obdarix
{
	public class Pines : Object
	{
		/// <summary>
		/// The single channel that every request method sends on and then disconnects.
		/// </summary>
		internal com.bridator.iso.Channel channel = null;

		/// <summary>
		/// Shared by all instances, and the host/port constructor reassigns it. The catch blocks
		/// write stack traces through its print stream.
		/// </summary>
		private static com.bridator.obdarix.util.LogSocketListener logger;

		/// <summary>
		/// Does not call connect, so the caller supplies a channel in whatever state the requests
		/// need.
		/// </summary>
		public Pines(com.bridator.iso.Channel channel)
		{
			this.channel = channel;
		}

		/// <summary>
		/// Fetches the logger and then opens the connection. If connect throws, the exception
		/// leaves the constructor.
		/// </summary>
		public Pines(string host, int port)
		{
			channel = null;
			logger = com.bridator.obdarix.util.LogSocketListener.getInstance();
			channel = new com.bridator.iso.Channel(host, port);
			channel.connect();
		}

		/// <summary>
		/// Sends processing code "000021" with the merchant id in field 32. Response field 63 must
		/// hold "id:description" pairs joined by "@". For example, "5:Alpha@7:Beta" yields three
		/// entries: the placeholder (0, "--------"), then (5, Alpha) and (7, Beta). A null response
		/// returns null.
		/// </summary>
		public virtual com.bridator.obdarix.dto.ProveedorDTO[] getProviders(string comercioId)
		{
			com.bridator.obdarix.dto.ProveedorDTO[] proveedores = null;
			try
			{
				ISOMsg msg = new ISOMsg();
				msg.setMTI("0220");
				msg.set(new ISOField(3, ISOUtil.zeropad("21", 6)));
				msg.set(new ISOField(32, comercioId));
				ISOMsg response = channel.sendAndReceive(msg);
				if (response != null)
				{
					com.bridator.obdarix.dto.ProveedorDTO proveedorDTO = new com.bridator.obdarix.dto.ProveedorDTO();
					proveedorDTO.setId(0);
					proveedorDTO.setDescripcion("--------");
					string[] items = com.bridator.obdarix.util.StringUtil.separar(response.getString(63), "@");
					// The array is sized one larger for the placeholder and is assigned before
					// parsing. If an item fails, either from a non-numeric id or a missing ':',
					// the caller gets the array with its remaining slots null.
					proveedores = new com.bridator.obdarix.dto.ProveedorDTO[items.Length + 1];
					proveedores[0] = proveedorDTO;
					for (int i = 0; i < items.Length; i++)
					{
						proveedorDTO = new com.bridator.obdarix.dto.ProveedorDTO();
						proveedorDTO.setId(Integer.parseInt(com.bridator.obdarix.util.StringUtil.separar(items[i], ":")[0]));
						proveedorDTO.setDescripcion(com.bridator.obdarix.util.StringUtil.separar(items[i], ":")[1]);
						proveedores[i + 1] = proveedorDTO;
					}
				}
			}
			catch (System.Exception e)
			{
				Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			finally
			{
				try
				{
					// Runs on success and failure alike. An IOException from disconnect is logged
					// and not rethrown.
					channel.disconnect();
				}
				catch (IOException ex)
				{
					Logger.getLogger(ClassLiteral<Pines>.Value.getName()).log(Level.SEVERE, null, ex);
				}
			}
			return proveedores;
		}

		/// <summary>
		/// Lists the products of one provider. Response field 62 holds "code:description" items
		/// joined by "@". Unlike getProviders, no placeholder is added and codes stay strings.
		/// </summary>
		public virtual com.bridator.obdarix.dto.ProductoDTO[] getProducto(string comercioId, int idProveedor)
		{
			com.bridator.obdarix.dto.ProductoDTO[] productos = null;
			try
			{
				ISOMsg msg = new ISOMsg();
				msg.setMTI("0220");
				msg.set(new ISOField(3, ISOUtil.zeropad("22", 6)));
				msg.set(new ISOField(32, comercioId));
				// The provider id is zero-padded to three digits, so 7 becomes "007".
				msg.set(new ISOField(40, ISOUtil.zeropad(Integer.toString(idProveedor), 3)));
				ISOMsg response = channel.sendAndReceive(msg);
				if (response != null)
				{
					string[] items = com.bridator.obdarix.util.StringUtil.separar(response.getString(62), "@");
					productos = new com.bridator.obdarix.dto.ProductoDTO[items.Length];
					for (int i = 0; i < items.Length; i++)
					{
						com.bridator.obdarix.dto.ProductoDTO productoDTO = new com.bridator.obdarix.dto.ProductoDTO();
						productoDTO.setCodigo(com.bridator.obdarix.util.StringUtil.separar(items[i], ":")[0]);
						productoDTO.setDescripcion(com.bridator.obdarix.util.StringUtil.separar(items[i], ":")[1]);
						productos[i] = productoDTO;
					}
				}
			}
			catch (System.Exception e)
			{
				Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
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
			return productos;
		}

		/// <summary>
		/// Makes two round trips. The first message, processing code "000086", asks about the
		/// product in field 40. The second, code "000500", carries the amount taken from that reply
		/// along with the merchant, terminal, point-of-sale, key and phone fields. Both use the
		/// same trace, padded to 6 digits in field 11 and to 12 in field 37.
		/// </summary>
		public virtual com.bridator.obdarix.dto.PinesResponseDTO salePin(com.bridator.obdarix.dto.PinesRequestDTO request)
		{
			com.bridator.obdarix.dto.PinesResponseDTO pinesResponseDTO = null;
			try
			{
				ISOMsg msg = new ISOMsg();
				msg.setMTI("0220");
				msg.set(new ISOField(3, "000086"));
				msg.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
				msg.set(new ISOField(11, ISOUtil.zeropad(request.getTrace(), 6)));
				msg.set(new ISOField(40, ISOUtil.zeropad(request.getCodigoProducto(), 3)));
				ISOMsg response = channel.sendAndReceive(msg);
				if (response != null)
				{
					// Takes the text after the first ':' in field 63 and multiplies it by 100. For
					// example, "X:50" gives 5000, and field 4 is padded to "000000005000".
					int valor = Integer.parseInt(com.bridator.obdarix.util.StringUtil.separar(response.getString(63), ":")[1]) * 100;
					msg = new ISOMsg();
					msg.setMTI("0220");
					msg.set(new ISOField(3, ISOUtil.zeropad("500", 6)));
					msg.set(4, ISOUtil.zeropad(Integer.toString(valor), 12));
					msg.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
					msg.set(new ISOField(11, ISOUtil.zeropad(request.getTrace(), 6)));
					msg.set(new ISOField(32, request.getComercioId()));
					msg.set(new ISOField(37, ISOUtil.zeropad(request.getTrace(), 12)));
					msg.set(new ISOField(40, ISOUtil.zeropad(request.getCodigoProducto(), 3)));
					msg.set(new ISOField(41, request.getTerminalId()));
					msg.set(new ISOField(42, request.getPuntodeventaId()));
					msg.set(new ISOField(43, request.getClave()));
					msg.set(new ISOField(123, request.getCelular()));
					response = channel.sendAndReceive(msg);
					if (response != null)
					{
						pinesResponseDTO = new com.bridator.obdarix.dto.PinesResponseDTO();
						// Only response code "00" fills the serial, pin and expiry from field 63
						// ("serial:pin:expiry"). Any other code sets just the state and its
						// message.
						if (response.getString(39).Equals("00"))
						{
							pinesResponseDTO.setEstado(response.getString(39));
							pinesResponseDTO.setError(getError(Integer.parseInt(response.getString(39))));
							string[] datos = com.bridator.obdarix.util.StringUtil.separar(response.getString(63), ":");
							pinesResponseDTO.setIdTransaccion(ISOUtil.zeroUnPad(response.getString(37)));
							pinesResponseDTO.setIdProducto(response.getString(40));
							pinesResponseDTO.setFechaExpiracion(datos[2]);
							// Field 4 is divided back by 100, so "000000005000" gives 50. The
							// fields set before this line stay filled if a later parse throws.
							// This includes a 12-digit amount above the int range, which makes
							// parseInt throw.
							pinesResponseDTO.setValor(Integer.parseInt(response.getString(4)) / 100);
							pinesResponseDTO.setSerial(datos[0]);
							pinesResponseDTO.setPin(datos[1]);
						}
						else
						{
							pinesResponseDTO.setEstado(response.getString(39));
							pinesResponseDTO.setError(getError(Integer.parseInt(response.getString(39))));
						}
					}
				}
			}
			catch (System.Exception e)
			{
				Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			finally
			{
				try
				{
					channel.disconnect();
				}
				catch (IOException ex)
				{
					ex.printStackTrace(logger.getPrintStream());
					Logger.getLogger(ClassLiteral<Pines>.Value.getName()).log(Level.SEVERE, null, ex);
				}
			}
			return pinesResponseDTO;
		}

		/// <summary>
		/// Same two-step exchange as salePin except for how the amount is derived from the first
		/// reply.
		/// </summary>
		public virtual com.bridator.obdarix.dto.PinesResponseDTO salePinMB(com.bridator.obdarix.dto.PinesRequestDTO request)
		{
			com.bridator.obdarix.dto.PinesResponseDTO pinesResponseDTO = null;
			try
			{
				ISOMsg msg = new ISOMsg();
				msg.setMTI("0220");
				msg.set(new ISOField(3, "000086"));
				msg.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
				msg.set(new ISOField(11, ISOUtil.zeropad(request.getTrace(), 6)));
				msg.set(new ISOField(40, ISOUtil.zeropad(request.getCodigoProducto(), 3)));
				ISOMsg response = channel.sendAndReceive(msg);
				if (response != null)
				{
					string text = com.bridator.obdarix.util.StringUtil.separar(response.getString(63), ":")[1];
					// Dots are stripped and the amount is not multiplied. For example, "X:5.000"
					// becomes 5000 and is sent as "000000005000". The reply's field 4 is still
					// divided by 100, giving 50.
					text = text.Replace(".", "");
					int valor = Integer.parseInt(text);
					logger.log("Valor double: " + valor);
					msg = new ISOMsg();
					msg.setMTI("0220");
					msg.set(new ISOField(3, ISOUtil.zeropad("500", 6)));
					msg.set(4, ISOUtil.zeropad(Integer.toString(valor), 12));
					msg.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
					msg.set(new ISOField(11, ISOUtil.zeropad(request.getTrace(), 6)));
					msg.set(new ISOField(32, request.getComercioId()));
					msg.set(new ISOField(37, ISOUtil.zeropad(request.getTrace(), 12)));
					msg.set(new ISOField(40, ISOUtil.zeropad(request.getCodigoProducto(), 3)));
					msg.set(new ISOField(41, request.getTerminalId()));
					msg.set(new ISOField(42, request.getPuntodeventaId()));
					msg.set(new ISOField(43, request.getClave()));
					msg.set(new ISOField(123, request.getCelular()));
					response = channel.sendAndReceive(msg);
					if (response != null)
					{
						pinesResponseDTO = new com.bridator.obdarix.dto.PinesResponseDTO();
						if (response.getString(39).Equals("00"))
						{
							pinesResponseDTO.setEstado(response.getString(39));
							pinesResponseDTO.setError(getError(Integer.parseInt(response.getString(39))));
							string[] datos = com.bridator.obdarix.util.StringUtil.separar(response.getString(63), ":");
							pinesResponseDTO.setIdTransaccion(ISOUtil.zeroUnPad(response.getString(37)));
							pinesResponseDTO.setIdProducto(response.getString(40));
							pinesResponseDTO.setFechaExpiracion(datos[2]);
							pinesResponseDTO.setValor(Integer.parseInt(response.getString(4)) / 100);
							pinesResponseDTO.setSerial(datos[0]);
							pinesResponseDTO.setPin(datos[1]);
						}
						else
						{
							pinesResponseDTO.setEstado(response.getString(39));
							pinesResponseDTO.setError(getError(Integer.parseInt(response.getString(39))));
						}
					}
				}
			}
			catch (System.Exception e)
			{
				Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			finally
			{
				try
				{
					channel.disconnect();
				}
				catch (IOException ex)
				{
					ex.printStackTrace(logger.getPrintStream());
					Logger.getLogger(ClassLiteral<Pines>.Value.getName()).log(Level.SEVERE, null, ex);
				}
			}
			return pinesResponseDTO;
		}

		/// <summary>
		/// Requests a report with processing code "000901" and the user's id in field 32. Field 11
		/// is always "000001".
		/// </summary>
		public virtual com.bridator.obdarix.dto.PinDTO[] reporte(com.bridator.obdarix.dto.UsuarioDTO dto)
		{
			com.bridator.obdarix.dto.PinDTO[] pines = null;
			try
			{
				ISOMsg msg = new ISOMsg();
				msg.setMTI("0220");
				msg.set(new ISOField(3, "000901"));
				msg.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
				msg.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
				msg.set(new ISOField(32, dto.getInpeId()));
				ISOMsg response = channel.sendAndReceive(msg);
				// Unlike the sale methods, a response code other than "00" returns null rather
				// than a DTO carrying the code.
				if (response != null && response.getString(39).Equals("00"))
				{
					string[] items = com.bridator.obdarix.util.StringUtil.separar(response.getString(62), "@");
					pines = new com.bridator.obdarix.dto.PinDTO[items.Length];
					for (int i = 0; i < items.Length; i++)
					{
						// Each "@"-separated item must have at least five "|"-separated parts:
						// transaction id, product id, integer value, status flag and expiry. A
						// flag of "1" maps to EFECTIVO, and any other flag maps to RECHAZADA.
						string[] campos = com.bridator.obdarix.util.StringUtil.separar(items[i], "|");
						com.bridator.obdarix.dto.PinDTO pinDTO = new com.bridator.obdarix.dto.PinDTO();
						pinDTO.setIdTransaccion(campos[0]);
						pinDTO.setIdProducto(campos[1]);
						pinDTO.setFechaExpiracion(campos[4]);
						pinDTO.setValor(Integer.parseInt(campos[2]));
						if (campos[3].Equals("1"))
						{
							pinDTO.setEstado("EFECTIVO");
						}
						else
						{
							pinDTO.setEstado("RECHAZADA");
						}
						pines[i] = pinDTO;
					}
				}
			}
			catch (System.Exception e)
			{
				Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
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
			return pines;
		}

		/// <summary>
		/// Maps a numeric response code to a Spanish message, with any unlisted code giving "Error
		/// del Sistema". Several codes share a message: 8 and 14; 13, 203 and 204; and 5 and 202.
		/// The callers parse field 39 first, so "00" becomes 0.
		/// </summary>
		public virtual string getError(int index)
		{
			string result;
			switch (index)
			{
			case 0:
				result = "Transaccion Exitosa";
				break;
			case 2:
				result = "Pin No Disponible";
				break;
			case 3:
				result = "Tipo de Transaccion Invalida";
				break;
			case 4:
				result = "Mayorista Invalido";
				break;
			case 5:
				result = "Distribuidor Invalido";
				break;
			case 6:
				result = "Usuario Invalido";
				break;
			case 7:
				result = "Producto Invalido";
				break;
			case 8:
				result = "Terminal Invalida";
				break;
			case 9:
				result = "No Tiene Saldo";
				break;
			case 13:
				result = "Comercio Invalido";
				break;
			case 14:
				result = "Terminal Invalida";
				break;
			case 20:
			case 21:
			case 22:
			case 99:
			case 123:
				result = "Rechazo del Operador";
				break;
			case 50:
				result = "Operador Bloqueado, intente más tarde";
				break;
			case 51:
				result = "El comercio no tiene comision asignada para este producto";
				break;
			case 80:
				result = "Comercio Bloqueado";
				break;
			case 200:
				result = "Ejecutivo invalido";
				break;
			case 201:
				result = "Clave Invalida";
				break;
			case 202:
				result = "Distribuidor Invalido";
				break;
			case 203:
			case 204:
				result = "Comercio Invalido";
				break;
			case 205:
				result = "Distribuidor No tiene una Cuenta";
				break;
			case 206:
				result = "Saldo del Distribuidor Bajo";
				break;
			case 207:
				result = "Comercio no tiene Cuenta";
				break;
			default:
				result = "Error del Sistema";
				break;
			}
			return result;
		}

		/// <summary>
		/// Initializes the shared logger when the type loads and ignores any exception, leaving
		/// logger null if getInstance fails.
		/// </summary>
		static Pines()
		{
			logger = null;
			try
			{
				logger = com.bridator.obdarix.util.LogSocketListener.getInstance();
			}
			catch (System.Exception)
			{
			}
		}
	}
}
