/*
 * Exchanges ISO 8583 messages with a remote host over a Channel to list products, send top-up
 * requests and fetch a report of today's top-ups. Each public request method builds an ISOMsg with
 * MTI 0220 and a processing code in field 3, calls channel.sendAndReceive, maps the reply into
 * DTOs and disconnects the channel in a finally block. Because every request disconnects and
 * nothing here reconnects, the channel is left disconnected after one call. Exceptions are printed
 * to the shared logger's stream and the method returns whatever it had built by then, often null.
 */
using System;
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;
using com.google.gson;
using ikvm.@internal;
using IKVM.Attributes;
using IKVM.Runtime;
using java.io;
using java.lang;
using java.text;
using java.util;
using java.util.logging;
using org.jpos.iso;

namespace com.bridator.obdarix
{
	/// <summary>
	/// Each instance owns one channel, and the four request methods share it; the logger is shared
	/// by all instances.
	/// </summary>
	public class Recarga : java.lang.Object
	{
		/// <summary>
		/// Set either by the caller or by the host/port constructor. Every request method calls
		/// disconnect on it in its finally block.
		/// </summary>
		internal Channel channel;

		/// <summary>
		/// First assigned by the static constructor and assigned again by the host/port
		/// constructor. It stays null if the static lookup failed and no host/port instance has
		/// been created, and then the log calls below would fail.
		/// </summary>
		private static LogSocketListener logger;

		/// <summary>
		/// Uses the channel exactly as given. It does not connect the channel, so the caller must
		/// connect it before calling a request method.
		/// </summary>
		public Recarga(Channel channel)
		{
			this.channel = null;
			this.channel = channel;
		}

		/// <summary>
		/// Creates and connects its own channel before returning, and refreshes the static logger
		/// for every instance.
		/// </summary>
		[Throws(new string[] { "java.io.FileNotFoundException" })]
		public Recarga(string host, int port)
		{
			channel = null;
			logger = LogSocketListener.getInstance();
			channel = new Channel(host, port);
			channel.connect();
		}

		/// <summary>
		/// Returns null if there is no reply, if the response code is not "00", or if an exception
		/// is thrown before the array is created.
		/// </summary>
		public virtual ProductoDTO[] getOperadores(string puntodeventaId)
		{
			new ProductoDTO();
			ProductoDTO[] array = null;
			try
			{
				ISOMsg iSOMsg = new ISOMsg();
				iSOMsg.setMTI("0220");
				iSOMsg.set(new ISOField(3, "000030"));
				iSOMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
				iSOMsg.set(new ISOField(42, puntodeventaId));
				ISOMsg response = channel.sendAndReceive(iSOMsg);
				logger.log(getClass().getName() + " RECIBIO ");
				// Field 39 carries the response code, and only "00" is parsed.
				if (response != null && java.lang.String.instancehelper_equals(response.getString(39), "00"))
				{
					// Field 62 holds "@"-separated records. The first record is the item count,
					// and each later record is "codigo:descripcion". For example, "2@A:Uno@B:Dos"
					// yields two products.
					string[] registros = StringUtil.separar(response.getString(62), "@");
					logger.log(getClass().getName() + " RECIBIO " + registros[0]);
					// The array is sized by the count the host sends, not by the number of records
					// received. The loop starts at index 1 so that the count record is skipped.
					array = new ProductoDTO[Integer.parseInt(registros[0])];
					int j = 0;
					for (int i = 1; i < registros.Length; i++)
					{
						string[] campos = StringUtil.separar(registros[i], ":");
						ProductoDTO productoDTO = new ProductoDTO();
						productoDTO.setCodigo(campos[0]);
						productoDTO.setDescripcion(campos[1]);
						array[j] = productoDTO;
						j++;
						logger.log(getClass().getName() + " RECIBIO " + productoDTO);
					}
					logger.log(getClass().getName() + " RECIBIO ");
				}
			}
			catch (System.Exception ex)
			{
				// Exceptions that convert to a Java exception are logged, and the method then
				// returns normally. Any other exception is rethrown.
				java.lang.Exception ex2 = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				Throwable.instancehelper_printStackTrace(ex2, logger.getPrintStream());
			}
			finally
			{
				// Runs on both success and failure, so the channel is always disconnected after
				// this call. An IOException from disconnect is logged at SEVERE and not thrown.
				try
				{
					channel.disconnect();
				}
				catch (java.io.IOException ex5)
				{
					java.io.IOException ex6 = ByteCodeHelper.MapException<java.io.IOException>(ex5, ByteCodeHelper.MapFlags.NoRemapping);
					if (ex6 == null)
					{
						throw;
					}
					Logger.getLogger(ClassLiteral<Pines>.Value.getName()).log(Level.SEVERE, null, ex6);
				}
			}
			return array;
		}

		/// <summary>
		/// Sends a top-up request with processing code 000004. A reply is mapped to its response
		/// code, transaction id and field 123 text. A missing reply gives estado "-1" with a
		/// no-connection message. If an exception is thrown, the result is null.
		/// </summary>
		public virtual RecargaResponseDTO sendRecharge(RecargaRequestDTO request)
		{
			RecargaResponseDTO recargaResponseDTO = null;
			try
			{
				// Scales the amount by 100 before it is zero-padded to 12 digits. For example, a
				// value of 25 becomes 2500 and is sent as "000000002500". A large enough value
				// overflows the int multiplication.
				int valor = request.getValor() * 100;
				ISOMsg iSOMsg = new ISOMsg();
				iSOMsg.setMTI("0220");
				iSOMsg.set(new ISOField(3, "000004"));
				iSOMsg.set(new ISOField(4, ISOUtil.zeropad(Integer.toString(valor), 12)));
				iSOMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
				iSOMsg.set(new ISOField(32, request.getComercioId()));
				iSOMsg.set(new ISOField(37, request.getTrace()));
				iSOMsg.set(new ISOField(40, request.getCodigoOperador()));
				iSOMsg.set(new ISOField(41, request.getTerminalId()));
				iSOMsg.set(new ISOField(42, request.getPuntodeventaId()));
				iSOMsg.set(new ISOField(43, request.getClave()));
				// Only operator code "400" gets the number zero-padded to 12 characters in field
				// 123; all other operators get the number unchanged.
				if (java.lang.String.instancehelper_equals(request.getCodigoOperador(), "400"))
				{
					iSOMsg.set(new ISOField(123, ISOUtil.zeropad(request.getNumero(), 12)));
				}
				else
				{
					iSOMsg.set(new ISOField(123, request.getNumero()));
				}
				ISOMsg response = channel.sendAndReceive(iSOMsg);
				// A null reply is turned into a DTO with estado "-1" rather than a null return, so
				// callers can tell a missing reply apart from a thrown exception, which returns
				// null.
				if (response != null)
				{
					recargaResponseDTO = new RecargaResponseDTO();
					recargaResponseDTO.setEstado(response.getString(39));
					recargaResponseDTO.setIdTransaccion(response.getString(37));
					recargaResponseDTO.setError(response.getString(123));
				}
				else
				{
					recargaResponseDTO = new RecargaResponseDTO();
					recargaResponseDTO.setEstado("-1");
					recargaResponseDTO.setError("NO HAY CONEXION CON OBDARIX");
				}
			}
			catch (System.Exception ex)
			{
				java.lang.Exception ex2 = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				Throwable.instancehelper_printStackTrace(ex2, logger.getPrintStream());
			}
			finally
			{
				try
				{
					channel.disconnect();
				}
				catch (java.io.IOException ex5)
				{
					java.io.IOException ex6 = ByteCodeHelper.MapException<java.io.IOException>(ex5, ByteCodeHelper.MapFlags.NoRemapping);
					if (ex6 == null)
					{
						throw;
					}
					Logger.getLogger(ClassLiteral<Pines>.Value.getName()).log(Level.SEVERE, null, ex6);
				}
			}
			return recargaResponseDTO;
		}

		/// <summary>
		/// Builds the same message as sendRecharge and handles the reply the same way; the only
		/// difference is that it logs the scaled amount first.
		/// </summary>
		public virtual RecargaResponseDTO sendRechargeMB(RecargaRequestDTO request)
		{
			RecargaResponseDTO recargaResponseDTO = null;
			try
			{
				int valor = request.getValor() * 100;
				logger.log("valor recarga: " + valor);
				ISOMsg iSOMsg = new ISOMsg();
				iSOMsg.setMTI("0220");
				iSOMsg.set(new ISOField(3, "000004"));
				iSOMsg.set(new ISOField(4, ISOUtil.zeropad(Integer.toString(valor), 12)));
				iSOMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
				iSOMsg.set(new ISOField(32, request.getComercioId()));
				iSOMsg.set(new ISOField(37, request.getTrace()));
				iSOMsg.set(new ISOField(40, request.getCodigoOperador()));
				iSOMsg.set(new ISOField(41, request.getTerminalId()));
				iSOMsg.set(new ISOField(42, request.getPuntodeventaId()));
				iSOMsg.set(new ISOField(43, request.getClave()));
				if (java.lang.String.instancehelper_equals(request.getCodigoOperador(), "400"))
				{
					iSOMsg.set(new ISOField(123, ISOUtil.zeropad(request.getNumero(), 12)));
				}
				else
				{
					iSOMsg.set(new ISOField(123, request.getNumero()));
				}
				ISOMsg response = channel.sendAndReceive(iSOMsg);
				if (response != null)
				{
					recargaResponseDTO = new RecargaResponseDTO();
					recargaResponseDTO.setEstado(response.getString(39));
					recargaResponseDTO.setIdTransaccion(response.getString(37));
					recargaResponseDTO.setError(response.getString(123));
				}
				else
				{
					recargaResponseDTO = new RecargaResponseDTO();
					recargaResponseDTO.setEstado("-1");
					recargaResponseDTO.setError("NO HAY CONEXION CON OBDARIX");
				}
			}
			catch (System.Exception ex)
			{
				java.lang.Exception ex2 = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				Throwable.instancehelper_printStackTrace(ex2, logger.getPrintStream());
			}
			finally
			{
				try
				{
					channel.disconnect();
				}
				catch (java.io.IOException ex5)
				{
					java.io.IOException ex6 = ByteCodeHelper.MapException<java.io.IOException>(ex5, ByteCodeHelper.MapFlags.NoRemapping);
					if (ex6 == null)
					{
						throw;
					}
					Logger.getLogger(ClassLiteral<Pines>.Value.getName()).log(Level.SEVERE, null, ex6);
				}
			}
			return recargaResponseDTO;
		}

		/// <summary>
		/// Queries the top-ups for this user and phone number from today's date, sent as yyyyMMdd,
		/// and returns one RecargaDTO per record in the reply.
		/// </summary>
		public virtual RecargaDTO[] reporte(UsuarioDTO usuarioDTO, string numero)
		{
			RecargaDTO[] array = null;
			Gson gson = new GsonBuilder().create();
			SimpleDateFormat simpleDateFormat = new SimpleDateFormat("yyyyMMdd");
			try
			{
				ISOMsg iSOMsg = new ISOMsg();
				iSOMsg.setMTI("0220");
				// Sets processing code "000050".
				iSOMsg.set(new ISOField(3, ISOUtil.zeropad("50", 6)));
				RecargaDTO recargaDTO = new RecargaDTO();
				recargaDTO.setIdUsuario(usuarioDTO.getInpeId());
				recargaDTO.setCelular(numero);
				recargaDTO.setFechaDesde(((DateFormat)simpleDateFormat).format(new Date()));
				// The query criteria travel in field 123 as the Gson JSON form of a RecargaDTO.
				iSOMsg.set(new ISOField(123, gson.toJson(recargaDTO)));
				ISOMsg response = channel.sendAndReceive(iSOMsg);
				if (response != null && java.lang.String.instancehelper_equals(response.getString(39), "00"))
				{
					string[] registros = StringUtil.separar(response.getString(62), "@");
					// Unlike getOperadores, every "@" record is a data row, including the first,
					// so the array length equals the record count.
					array = new RecargaDTO[registros.Length];
					for (int i = 0; i < registros.Length; i++)
					{
						recargaDTO = new RecargaDTO();
						string[] campos = StringUtil.separar(registros[i], ":");
						java.lang.System.@out.println(campos.Length);
						recargaDTO.setCelular(campos[0]);
						// Each row needs at least eight ":"-separated fields. Fields 1 to 3 are
						// joined back as "a b:c", because the splitting on ":" also split the
						// time.
						recargaDTO.setFechaDesde(campos[1] + " " + campos[2] + ":" + campos[3]);
						recargaDTO.setOperador(campos[4]);
						recargaDTO.setRespuesta(campos[5]);
						recargaDTO.setTransaccion(campos[6]);
						recargaDTO.setValor(campos[7]);
						array[i] = recargaDTO;
					}
				}
			}
			catch (System.Exception ex)
			{
				java.lang.Exception ex2 = ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				Throwable.instancehelper_printStackTrace(ex2, logger.getPrintStream());
			}
			finally
			{
				// Unlike the other methods, this one checks for a null channel before
				// disconnecting.
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (java.io.IOException ex5)
					{
						java.io.IOException ex6 = ByteCodeHelper.MapException<java.io.IOException>(ex5, ByteCodeHelper.MapFlags.NoRemapping);
						if (ex6 == null)
						{
							throw;
						}
						Logger.getLogger(ClassLiteral<Recarga>.Value.getName()).log(Level.SEVERE, null, ex6);
					}
				}
			}
			return array;
		}

		/// <summary>
		/// Maps a numeric host error code to a Spanish message. Several codes share the same
		/// message.
		/// </summary>
		public virtual string getError(int index)
		{
			switch (index)
			{
				case 0:
					return "Transaccion Exitosa";
				case 2:
					return "Pin No Disponible";
				case 3:
					return "Tipo de Transaccion Invalida";
				case 4:
					return "Mayorista Invalido";
				case 6:
					return "Usuario Invalido";
				case 7:
					return "Producto Invalido";
				case 8:
					return "Terminal Invalida";
				case 9:
					return "No Tiene Saldo";
				case 13:
					return "Comercio Invalido";
				case 14:
					return "Terminal Invalida";
				case 15:
					return "Distribuidor Invalido";
				case 16:
				case 17:
				case 18:
				case 19:
				case 111:
				case 112:
				case 113:
				case 114:
					return "Error del Sistema";
				case 20:
				case 21:
				case 22:
				case 99:
				case 123:
					return "Rechazo del Operador";
				case 50:
					return "Operador Bloqueado, intente más tarde";
				case 51:
					return "El comercio no tiene comision asignada para este producto";
				case 80:
					return "Comercio Bloqueado";
				case 200:
					return "Ejecutivo invalido";
				case 201:
					return "Clave Invalida";
				case 202:
					return "Distribuidor Invalido";
				case 203:
					return "Comercio Invalido";
				case 204:
					return "Comercio Invalido";
				case 205:
					return "Distribuidor No tiene una Cuenta";
				case 206:
					return "Saldo del Distribuidor Bajo";
				case 207:
					return "Comercio no tiene Cuenta";
				// Any code not listed here, including 1, 5 and 10 to 12, falls back to the generic
				// system-error text.
				default:
					return "Error del Sistema";
			}
		}

		/// <summary>
		/// Looks up the shared logger once, when the class is first used.
		/// </summary>
		static Recarga()
		{
			LogSocketListener logger2 = null;
			try
			{
				logger2 = LogSocketListener.getInstance();
			}
			catch (System.Exception ex)
			{
				// A failure that converts to a Java exception is swallowed and leaves the logger
				// null; any other failure is rethrown.
				if (ByteCodeHelper.MapException<java.lang.Exception>(ex, ByteCodeHelper.MapFlags.Unused) == null)
				{
					throw;
				}
			}
			Recarga.logger = logger2;
		}
	}
}
