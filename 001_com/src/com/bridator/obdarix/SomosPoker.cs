/*
 * Builds ISO 8583 messages with jPOS, sends them over a Channel and turns the replies into
 * SomosPokerDTO objects. salePin sends one pin sale and maps the reply's response code, voucher
 * field and pin field into a single DTO. reporte asks for a list of sales and splits the reply
 * into one DTO per record. The host and port constructor connects the channel, and salePin and
 * reporte each disconnect it in their finally blocks, on success or failure. Both methods catch
 * every exception, print the stack trace to the shared static logger and return null.
 */
using System;
using java.lang;

#pragma warning disable 109

namespace com.bridator.obdarix
{
	public class SomosPoker : global::java.lang.Object
	{
		/// <summary>
		/// Maps a response code, which salePin parses from field 39, to a Spanish message: "05"
		/// parses to 5 and gives "Distribuidor Invalido". Several codes share a text, such as 8 and
		/// 14, or 13, 203 and 204. Any unlisted code, such as 1, falls to the default "Error del
		/// Sistema".
		/// </summary>
		public virtual string getError(int index)
		{
			string @string = null;
			switch (index)
			{
			case 0: 
				@string = "Transaccion Exitosa";
				break;
			case 13: 
				@string = "Comercio Invalido";
				break;
			case 14: 
				@string = "Terminal Invalida";
				break;
			case 2: 
				@string = "Pin No Disponible";
				break;
			case 3: 
				@string = "Tipo de Transaccion Invalida";
				break;
			case 4: 
				@string = "Mayorista Invalido";
				break;
			case 5: 
				@string = "Distribuidor Invalido";
				break;
			case 6: 
				@string = "Usuario Invalido";
				break;
			case 7: 
				@string = "Producto Invalido";
				break;
			case 8: 
				@string = "Terminal Invalida";
				break;
			case 9: 
				@string = "No Tiene Saldo";
				break;
			case 50: 
				@string = "Operador Bloqueado, intente más tarde";
				break;
			case 51: 
				@string = "El comercio no tiene comision asignada para este producto";
				break;
			case 80: 
				@string = "Comercio Bloqueado";
				break;
			case 15: 
			case 16: 
			case 17: 
			case 18: 
			case 19: 
				@string = "Error del Sistema";
				break;
			case 99: 
			case 20: 
			case 21: 
			case 22: 
			case 123: 
				@string = "Rechazo del Operador";
				break;
			case 200: 
				@string = "Ejecutivo invalido";
				break;
			case 201: 
				@string = "Clave Invalida";
				break;
			case 202: 
				@string = "Distribuidor Invalido";
				break;
			case 203: 
				@string = "Comercio Invalido";
				break;
			case 204: 
				@string = "Comercio Invalido";
				break;
			case 205: 
				@string = "Distribuidor No tiene una Cuenta";
				break;
			case 206: 
				@string = "Saldo del Distribuidor Bajo";
				break;
			case 207: 
				@string = "Comercio no tiene Cuenta";
				break;
			case 97: 
				@string = "Usuario Invalido";
				break;
			default: 
				@string = "Error del Sistema";
				break;
			}
			return @string;
		}
		
		private com.bridator.iso.Channel channel;
		/// <summary>
		/// Static, so every instance prints stack traces to the same listener; the static
		/// constructor fills it and the host and port constructor fetches it again.
		/// </summary>
		private static com.bridator.obdarix.util.LogSocketListener logger;
		
		/// <summary>
		/// Uses the given channel without calling connect, so the caller must hand it over already
		/// usable.
		/// </summary>
		public SomosPoker(com.bridator.iso.Channel channel) : base()
		{
			this.channel = null;
			this.channel = channel;
		}
		
		/// <exception cref="global::java.io.FileNotFoundException"></exception>
		public SomosPoker(string host, int port) : base()
		{
			channel = null;
			logger = global::com.bridator.obdarix.util.LogSocketListener.getInstance();
			channel = new com.bridator.iso.Channel(host, port);
			// Connecting here means a failed connect throws from the constructor, not from salePin
			// or reporte.
			channel.connect();
		}
		
		/// <summary>
		/// Returns a DTO for any reply, but fills the voucher and pin details only when field 39 is
		/// exactly "00". It returns null when no reply arrives or when any step throws.
		/// </summary>
		public virtual com.bridator.obdarix.dto.SomosPokerDTO salePin(com.bridator.obdarix.dto.SomosPokerRequestDTO request)
		{
			com.bridator.obdarix.dto.SomosPokerDTO response = null;
			try
			{
				// 1 -> Preparar el mensaje.
				org.jpos.iso.ISOMsg message = new org.jpos.iso.ISOMsg();
				message.setMTI("0220");
				message.set(new org.jpos.iso.ISOField(3, org.jpos.iso.ISOUtil.zeropad("990001", 6)));
				// Sends the amount in cents, padded to twelve digits: a valor of 5000 becomes
				// "500000" and then "000000500000".
				message.set(4, org.jpos.iso.ISOUtil.zeropad(java.lang.Integer.toString(request.getValor() * 100), 12));
				message.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new global::java.util.Date())));
				// One trace fills field 11 at six digits and field 37 at twelve, so "123" becomes
				// "000123" and "000000000123". A trace longer than six characters makes zeropad
				// throw, and the method returns null.
				message.set(new org.jpos.iso.ISOField(11, org.jpos.iso.ISOUtil.zeropad(request.getTrace(), 6)));
				message.set(new org.jpos.iso.ISOField(32, request.getComercioId()));
				message.set(new org.jpos.iso.ISOField(37, org.jpos.iso.ISOUtil.zeropad(request.getTrace(), 12)));
				message.set(new org.jpos.iso.ISOField(41, request.getTerminalId()));
				message.set(new org.jpos.iso.ISOField(42, request.getPuntodeventaId()));
				message.set(new org.jpos.iso.ISOField(43, request.getClave()));
				
				// 2 -> Obtenemos la respuesta.
				org.jpos.iso.ISOMsg isoResponse = channel.sendAndReceive(message);
				
				// 3 -> Descomponemos la respuesta.
				if (isoResponse != null)
				{
					response = new com.bridator.obdarix.dto.SomosPokerDTO();
					response.setEstado(isoResponse.getString(39));
					// A non-numeric field 39 throws here. The catch block then logs it and returns
					// null.
					response.setError(getError(java.lang.Integer.parseInt(isoResponse.getString(39))));
					global::java.lang.System.@out.println(new global::java.lang.StringBuilder().append("Estado: ").append(isoResponse.getString(39)).toString());
					if (isoResponse.getString(39).Equals("00"))
					{
						// Field 62 must split on "|" into at least nine voucher parts, and field
						// 63 into at least two, the pin first and the clave second. Fewer parts
						// throw when indexed, and the result becomes null.
						string[] voucher = com.bridator.obdarix.util.StringUtil.separar(isoResponse.getString(62), "|");
						string[] pinClave = com.bridator.obdarix.util.StringUtil.separar(isoResponse.getString(63), "|");
						response.setIdTransaccion(org.jpos.iso.ISOUtil.zeroUnPad(isoResponse.getString(37)));
						// Undoes the cents scaling: "000000500000" parses to 500000, and integer
						// division gives 5000.
						response.setValor(java.lang.Integer.parseInt(isoResponse.getString(4)) / 100);
						response.setConcepto(voucher[7]);
						response.setEncabezado(voucher[0]);
						// Keeps only the first space-separated token of voucher parts 3 and 4, so
						// "A B" stores "A".
						string[] vigencia = global::java.lang.String.instancehelper_split(voucher[4], " ");
						string[] creacion = global::java.lang.String.instancehelper_split(voucher[3], " ");
						response.setFechaCreacion(creacion[0]);
						response.setFechaVigencia(vigencia[0]);
						response.setIva(voucher[6]);
						response.setNumeroConcepto(voucher[8]);
						response.setPiePagina(voucher[1]);
						response.setPrefijo(voucher[5]);
						response.setNumeroPin(pinClave[0]);
						response.setCelular(request.getCelular());
						response.setClave(pinClave[1]);
					}
				}
			}
			catch (global::System.Exception e)
			{
				response = null;
				global::java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (global::java.io.IOException e)
					{
						global::java.util.logging.Logger.getLogger(typeof(SomosPoker).FullName).log(global::java.util.logging.Level.SEVERE, null, e);
					}
				}
			}
			return response;
		}
		
		/// <summary>
		/// Returns one DTO per record. It returns null when no reply arrives, when the code is not
		/// "00", or when any record fails to parse.
		/// </summary>
		public virtual com.bridator.obdarix.dto.SomosPokerDTO[] reporte(com.bridator.obdarix.dto.UsuarioDTO dto)
		{
			com.bridator.obdarix.dto.SomosPokerDTO[] response = null;
			try
			{
				// 1 -> Preparar el mensaje.
				org.jpos.iso.ISOMsg message = new org.jpos.iso.ISOMsg();
				message.setMTI("0220");
				message.set(new org.jpos.iso.ISOField(3, "000903"));
				message.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new global::java.util.Date())));
				message.set(new org.jpos.iso.ISOField(11, org.jpos.iso.ISOUtil.zeropad("1", 6)));
				message.set(new org.jpos.iso.ISOField(32, dto.getInpeId()));
				
				// 2 -> Obtenemos la respuesta.
				org.jpos.iso.ISOMsg isoResponse = channel.sendAndReceive(message);
				
				// 3 -> Descomponemos la respuesta.
				if (isoResponse != null && isoResponse.getString(39).Equals("00"))
				{
					// Records in field 62 are split on "@" and each record's fields on "|". Each
					// record needs at least six fields: idTransaccion, numeroPin, numeroFactura,
					// valor, fechaVenta and a status flag.
					string[] registros = com.bridator.obdarix.util.StringUtil.separar(isoResponse.getString(62), "@");
					response = new com.bridator.obdarix.dto.SomosPokerDTO[registros.Length];
					for (int i = 0; i < registros.Length; i++)
					{
						string[] campos = com.bridator.obdarix.util.StringUtil.separar(registros[i], "|");
						com.bridator.obdarix.dto.SomosPokerDTO item = new com.bridator.obdarix.dto.SomosPokerDTO();
						item.setIdTransaccion(campos[0]);
						item.setNumeroPin(campos[1]);
						item.setNumeroFactura(campos[2]);
						// Parses the amount as it arrives, without the division by 100 that
						// salePin applies.
						item.setValor(java.lang.Integer.parseInt(campos[3]));
						item.setFechaVenta(campos[4]);
						// Only an exact "1" gives EFECTIVA; any other flag, including an empty
						// one, gives RECHAZADA.
						if (campos[5].Equals("1"))
						{
							item.setEstado("EFECTIVA");
						}
						else
						{
							item.setEstado("RECHAZADA");
						}
						response[i] = item;
					}
				}
			}
			catch (global::System.Exception e)
			{
				response = null;
				global::java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						channel.disconnect();
					}
					catch (global::java.io.IOException e)
					{
						global::java.util.logging.Logger.getLogger(typeof(SomosPoker).FullName).log(global::java.util.logging.Level.SEVERE, null, e);
					}
				}
			}
			return response;
		}
		
		/// <summary>
		/// Fills the shared logger once; a java.lang.Exception from getInstance is swallowed and
		/// leaves logger null.
		/// </summary>
		static SomosPoker()
		{
			logger = null;
			try
			{
				logger = global::com.bridator.obdarix.util.LogSocketListener.getInstance();
			}
			catch (global::java.lang.Exception)
			{
			}
		}
	}
}
