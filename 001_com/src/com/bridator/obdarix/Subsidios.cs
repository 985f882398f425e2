/*
 * Sends subsidy requests to a host as jPOS ISO messages over a com.bridator.iso.Channel and maps
 * the replies into DTOs. Each public method builds a message with MTI 0220 and its own field 3
 * code, calls sendAndReceive on the shared channel, and treats field 39 equal to "00" as success.
 * Every method ends by disconnecting the channel in its finally block, so one call closes the
 * connection that the host/port constructor opened. Exceptions are caught and printed, and the
 * method returns whatever its result variable holds at that point.
 */
using System;
using System.IO;
using System.Text;
namespace com.bridator.obdarix
{
	public class Subsidios : java.lang.Object
	{
		/// <summary>
		/// Sets the channel to null before a constructor assigns it; both constructors call this
		/// first.
		/// </summary>
		private void  InitBlock()
		{
			channel = null;
		}
		private com.bridator.iso.Channel channel;
		/// <summary>
		/// Static, so it is shared by all instances. Both constructors assign it, and the catch
		/// blocks print to it.
		/// </summary>
		private static com.bridator.obdarix.util.LogSocketListener logger = null;
		/// <summary>
		/// Uses a channel the caller supplies and does not connect it, so the caller must open it
		/// before any request method runs.
		/// </summary>
		public Subsidios(com.bridator.iso.Channel channel) : base()
		{
			InitBlock();
			logger = com.bridator.obdarix.util.LogSocketListener.getInstance();
			this.channel = channel;
		}
		[IKVM.Attributes.Throws(new System.String[]{ "java.io.FileNotFoundException" })]
		public Subsidios(System.String host, int port) : base()
		{
			InitBlock();
			logger = com.bridator.obdarix.util.LogSocketListener.getInstance();
			// Builds and connects its own channel; a connect failure is not caught here, so it
			// leaves the constructor.
			this.channel = new com.bridator.iso.Channel(host, port);
			logger.log(this.getClass().toString() + " Conectando ");
			this.channel.connect();
		}
		public virtual com.bridator.obdarix.dto.PersonaSubsidioDTO consultar(String cedula, com.bridator.obdarix.dto.UsuarioDTO usuarioDTO)
		{
			// Stays null if the send throws, because the DTO is only created after a reply
			// arrives.
			com.bridator.obdarix.dto.PersonaSubsidioDTO persona = null;
			try
			{
				//PREPARAR MENSAJE
				org.jpos.iso.ISOMsg message = new org.jpos.iso.ISOMsg();
				message.setMTI("0220");
				message.set(new org.jpos.iso.ISOField(3, "880000"));
				message.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
				message.set(new org.jpos.iso.ISOField(11, "1"));
				message.set(new org.jpos.iso.ISOField(41, usuarioDTO.getTerminalId()));
				message.set(new org.jpos.iso.ISOField(63, cedula));
				//ENVIO MENSAJE Y RESPUESTA
				org.jpos.iso.ISOMsg respuesta = this.channel.sendAndReceive(message);
				persona = new com.bridator.obdarix.dto.PersonaSubsidioDTO();
				if (respuesta != null)
				{
					// On any field 39 other than "00", the error text comes from field 123.
					if (java.lang.String.instancehelper_equals(respuesta.getString(39), "00"))
					{
						//ALMACENA RESPUESTA
						System.String[] respuestas = com.bridator.obdarix.util.StringUtil.separar(respuesta.getString(63), ":");
						// Reads four parts in the order id, names, surnames, amount; a reply with
						// fewer parts or a non-numeric id or amount throws here and leaves a
						// partly filled DTO to be returned.
						persona.setIdSubsidio(java.lang.Integer.parseInt(respuestas[0]));
						persona.setNombres(respuestas[1]);
						persona.setApellidos(respuestas[2]);
						persona.setValor(java.lang.Integer.parseInt(respuestas[3]));
					}
					else
					{
						persona.setError(respuesta.getString(123));
					}
				}
				else
				{
					persona.setError("ERROR RESPUESTA");
				}
			}
			catch (System.Exception ex)
			{
				java.lang.Throwable.instancehelper_printStackTrace(ex, logger.getPrintStream());
			}
			finally
			{
				if (channel != null)
				{
					try
					{
						// Disconnects whether the call succeeded or not; a later request on this
						// instance would use a disconnected channel.
						channel.disconnect();
					}
					catch (java.io.IOException ex)
					{
						// IOExceptions from disconnect go to the java.util.logging logger named
						// after the Comunes class, not to the socket logger.
						java.util.logging.Logger.getLogger(ikvm.@internal.ClassLiteral<Comunes>.Value.getName()).log(java.util.logging.Level.SEVERE, null, ex);
					}
				}
			}
			return persona;
		}
		public virtual com.bridator.obdarix.dto.RegistroEfectivoResponseDTO registroEfectivo(String valor, com.bridator.obdarix.dto.UsuarioDTO usuarioDTO)
		{
			com.bridator.obdarix.dto.RegistroEfectivoResponseDTO respuestaDto = new com.bridator.obdarix.dto.RegistroEfectivoResponseDTO();
			try
			{
				// These defaults are what the caller sees if anything below throws before a reply
				// is mapped.
				respuestaDto.setResponse("99");
				respuestaDto.setError("ERROR GENERAL");
				//PREPARAR MENSAJE
				org.jpos.iso.ISOMsg message = new org.jpos.iso.ISOMsg();
				message.setMTI("0220");
				message.set(new org.jpos.iso.ISOField(3, "881009"));
				message.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
				message.set(new org.jpos.iso.ISOField(11, "1"));
				message.set(new org.jpos.iso.ISOField(32, usuarioDTO.getComercioId()));
				message.set(new org.jpos.iso.ISOField(41, usuarioDTO.getTerminalId()));
				message.set(new org.jpos.iso.ISOField(42, usuarioDTO.getPuntodeventaId()));
				message.set(new org.jpos.iso.ISOField(43, usuarioDTO.getClave()));
				message.set(new org.jpos.iso.ISOField(62, usuarioDTO.getInpeId()));
				message.set(new org.jpos.iso.ISOField(63, valor));
				//ENVIO MENSAJE Y RESPUESTA
				org.jpos.iso.ISOMsg respuesta = this.channel.sendAndReceive(message);
				if (respuesta != null)
				{
					// Both branches copy field 63 into the error text, so only the response code
					// tells success ("00") from failure ("99").
					if (java.lang.String.instancehelper_equals(respuesta.getString(39), "00"))
					{
						respuestaDto.setResponse("00");
						respuestaDto.setError(respuesta.getString(63));
					}
					else
					{
						respuestaDto.setError(respuesta.getString(63));
						respuestaDto.setResponse("99");
					}
				}
				else
				{
					respuestaDto.setResponse("99");
					respuestaDto.setError("ERROR DE COMUNICACION");
				}
			}
			catch (System.Exception ex)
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
						java.util.logging.Logger.getLogger(ikvm.@internal.ClassLiteral<Comunes>.Value.getName()).log(java.util.logging.Level.SEVERE, null, ex);
					}
				}
			}
			return respuestaDto;
		}
		public virtual com.bridator.obdarix.dto.PagoSubsidioDTO pagar(com.bridator.obdarix.dto.UsuarioDTO usuarioDTO, com.bridator.obdarix.dto.PersonaSubsidioDTO persona, byte[] imagen)
		{
			// Stays null if building or sending the message throws, since the DTO is created only
			// after the send.
			com.bridator.obdarix.dto.PagoSubsidioDTO pagoDto = null;
			try
			{
				//PREPARAR MENSAJE
				org.jpos.iso.ISOMsg message = new org.jpos.iso.ISOMsg();
				message.setMTI("0220");
				message.set(new org.jpos.iso.ISOField(3, "880001"));
				// Field 4 holds the amount times 100, zero-padded to 12 digits: a valor of 50000
				// gives 5000000, which becomes 000005000000. The product is an int, so valor must
				// stay at or below 21474836 to fit.
				message.set(new org.jpos.iso.ISOField(4, org.jpos.iso.ISOUtil.zeropad(java.lang.Integer.toString(persona.getValor() * 100), 12)));
				message.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
				// Unlike the other requests, which use a fixed trace, this one takes the trace
				// from the user DTO.
				message.set(new org.jpos.iso.ISOField(11, java.lang.Integer.toString(usuarioDTO.getTrace())));
				message.set(new org.jpos.iso.ISOField(32, usuarioDTO.getComercioId()));
				// Reads field 11 back, so it must be set first; a trace of 345 gives 000000000345.
				message.set(new org.jpos.iso.ISOField(37, org.jpos.iso.ISOUtil.zeropad(message.getString(11), 12)));
				message.set(new org.jpos.iso.ISOField(41, usuarioDTO.getTerminalId()));
				message.set(new org.jpos.iso.ISOField(42, usuarioDTO.getPuntodeventaId()));
				message.set(new org.jpos.iso.ISOField(43, usuarioDTO.getClave()));
				// Joins id, cedula, poder, third-party name and third-party cedula with colons; a
				// null part is appended as the text null.
				message.set(new org.jpos.iso.ISOField(63, new java.lang.StringBuilder().append(persona.getIdSubsidio()).append(":").append(persona.getCedula()).append(":").append(persona.getPoder()).append(":").append(persona.getNombreTercero()).append(":").append(persona.getCedulaTercero()).toString()));
				//ENVIO MENSAJE Y RESPUESTA
				org.jpos.iso.ISOMsg respuesta = this.channel.sendAndReceive(message);
				pagoDto = new com.bridator.obdarix.dto.PagoSubsidioDTO();
				if (respuesta != null)
				{
					if (java.lang.String.instancehelper_equals(respuesta.getString(39), "00"))
					{
						pagoDto.setEstado("00");
						pagoDto.setIdTransaccion(respuesta.getString(37));
					}
					else
					{
						// On failure the raw field 39 code is kept as the state, so callers can
						// see codes other than "99".
						pagoDto.setEstado(respuesta.getString(39));
						pagoDto.setError(respuesta.getString(63));
					}
				} // SI NO HUBO RESPUESTA
				else
				{
					// "99" here means no reply at all.
					pagoDto.setEstado("99");
					pagoDto.setError("NO SE PUDO REALIZAR LA TRANSACCION POR FAVOR COMUNIQUESE CON SERVICIO AL CLIENTE");
				}
			}
			catch (System.Exception ex)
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
						java.util.logging.Logger.getLogger(ikvm.@internal.ClassLiteral<Comunes>.Value.getName()).log(java.util.logging.Level.SEVERE, null, ex);
					}
				}
			}
			return pagoDto;
		}
		public virtual com.bridator.obdarix.dto.SubsidioDTO[] reporte(com.bridator.obdarix.dto.UsuarioDTO dto)
		{
			com.bridator.obdarix.dto.SubsidioDTO[] listaSubsidios = null;
			try
			{
				//PREPARAR MENSAJE
				org.jpos.iso.ISOMsg message = new org.jpos.iso.ISOMsg();
				message.setMTI("0220");
				message.set(new org.jpos.iso.ISOField(3, "880003"));
				message.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
				// Pads the trace to six digits, so it is sent as 000001.
				message.set(new org.jpos.iso.ISOField(11, org.jpos.iso.ISOUtil.zeropad("1", 6)));
				message.set(new org.jpos.iso.ISOField(32, dto.getInpeId()));
				//ENVIO MENSAJE Y RESPUESTA
				org.jpos.iso.ISOMsg respuesta = this.channel.sendAndReceive(message);
				// A missing reply or a code other than "00" leaves the result null, not an empty
				// array.
				if (respuesta != null && java.lang.String.instancehelper_equals(respuesta.getString(39), "00"))
				{
					// Field 62 is split on "@" into records and each record on "|", with one array
					// slot per record.
					System.String[] lista = com.bridator.obdarix.util.StringUtil.separar(respuesta.getString(62), "@");
					listaSubsidios = new com.bridator.obdarix.dto.SubsidioDTO[lista.Length];
					for (int i = 0; i < lista.Length; i++)
					{
						System.String[] elemento = com.bridator.obdarix.util.StringUtil.separar(lista[i], "|");
						com.bridator.obdarix.dto.SubsidioDTO subsidioDto = new com.bridator.obdarix.dto.SubsidioDTO();
						subsidioDto.setIdTransaccion(elemento[0]);
						// The amount is read from position 5, after the id, names, cedula,
						// department and city at positions 0 to 4.
						subsidioDto.setValor(elemento[5]);
						subsidioDto.setNombres(elemento[1]);
						subsidioDto.setCedula(elemento[2]);
						subsidioDto.setDepartamento(elemento[3]);
						subsidioDto.setCiudad(elemento[4]);
						listaSubsidios[i] = subsidioDto;
					}
				}
			}
			catch (System.Exception ex)
			{
				// Prints the trace to the default stream instead of the socket logger. If a record
				// is too short, the array is already allocated, so later slots stay null.
				java.lang.Throwable.instancehelper_printStackTrace(ex);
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
						java.util.logging.Logger.getLogger(ikvm.@internal.ClassLiteral<Comunes>.Value.getName()).log(java.util.logging.Level.SEVERE, null, ex);
					}
				}
			}
			return listaSubsidios;
		}
	}
}
