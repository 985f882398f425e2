/*
 * Sends ISO 8583 messages through a Channel to a remote service. One request checks a transfer for
 * a person and returns a ConsultarGiroDTO; the other fetches a user's recent transactions as an
 * array of ReporteGirosDaviplataDTO. The constructor connects, and each request method builds an
 * ISOMsg with MTI 0220, calls sendAndReceive, copies response fields 39 and 63 into DTOs and
 * disconnects in its finally block. Nothing here reconnects the channel afterwards, so create one
 * instance per request.
 */
using System;
using java.io;

using java.lang;
using java.util;
using java.util.logging;
using com.bridator.obdarix.util;
using com.bridator.iso;
using com.bridator.obdarix.dto;
using org.jpos.iso;

namespace com.bridator.obdarix
{
 
public class ConsultarGirosDaviplata : java.lang.Object
{

	  internal Channel channel;

	  /// <summary>
	  /// Static, so all instances share it; each constructor call fetches it again from
	  /// LogSocketListener.getInstance().
	  /// </summary>
	  private static LogSocketListener logger = null;

	  public ConsultarGirosDaviplata(string host, int port)
	  {
			this.channel = null;
			logger = LogSocketListener.getInstance();
			this.channel = new Channel(host, port);
			logger.log((new StringBuilder()).append(getClass()).append("Conectando").ToString());
			this.channel.connect();
			logger.log((new StringBuilder()).append(getClass()).append("Conectado").ToString());
	  }

	  public virtual ConsultarGiroDTO ConsultarGiro(ConsultarGiroDTO requestConsultarGiro)
	  {
			ConsultarGiroDTO consultarGiroRespuestaDTO = new ConsultarGiroDTO();
			try
			{
				 ISOMsg msg = new ISOMsg();
				 msg.setMTI("0220");


				 msg.set(new ISOField(3,ISOUtil.zeropad("7778", 6)));
				 // zeropad fills on the left with '0' up to the given length. For example, cedula
				 // "123" and fechaNacimiento "456" join to "123=456", which gains 30 leading zeros
				 // to reach 37 characters. A value longer than its length makes zeropad throw, and
				 // the catch below handles it.
				 msg.set(new ISOField(35,ISOUtil.zeropad(requestConsultarGiro.getCedula() + "=" + requestConsultarGiro.getFechaNacimiento(), 37)));
				 msg.set(new ISOField(41,ISOUtil.zeropad(requestConsultarGiro.getTerminal(), 8)));
				 msg.set(new ISOField(42,ISOUtil.zeropad(requestConsultarGiro.getCodigo(), 15)));
				 msg.set(new ISOField(43,ISOUtil.zeropad(requestConsultarGiro.getClave(), 40)));


				 ISOMsg response = this.channel.sendAndReceive(msg);

				 if (response != null)
				 {
					  // Both branches copy the response code and message unchanged, so callers
					  // detect success by error being "00".
					  if (response.getString(39).Equals("00"))
					  {
							consultarGiroRespuestaDTO.setError(response.getString(39));
							consultarGiroRespuestaDTO.setMensaje(response.getString(63));
					  }
					  else
					  {
							consultarGiroRespuestaDTO.setError(response.getString(39));
							consultarGiroRespuestaDTO.setMensaje(response.getString(63));
					  }
				 }
				 else
				 {
					  consultarGiroRespuestaDTO.setError("90");
					  consultarGiroRespuestaDTO.setMensaje("NO SE ESTABLECIO COMUNICACION CON OBDARIX");
				 }
			}
			catch (java.lang.Exception exception)
			{
				 // After an exception the DTO is returned with error and mensaje still null, so
				 // callers must handle a null error as well as a code.
				 exception.printStackTrace(logger.getPrintStream());
			}
			finally
			{
				 if (this.channel != null)
				 {
					  try
					  {
							this.channel.disconnect();
					  }
					  catch (IOException ex)
					  {
							Logger.getLogger(typeof(ConsultarGirosDaviplata).FullName).log(Level.SEVERE, null, ex);
					  }
				 }
			}
			return consultarGiroRespuestaDTO;
	  }

	  /// <summary>
	  /// Every return hands back an array, never null. On success there is one entry per record in
	  /// field 63, each with iderror "00". Otherwise there is a single entry carrying an error code
	  /// and message.
	  /// </summary>
	  public virtual ReporteGirosDaviplataDTO[] consultarUltimasTransacciones(UsuarioDTO usuarioDTO)
	  {
			 try
			 {
				  ISOMsg msg = new ISOMsg();
				  msg.setMTI("0220");
				  msg.set(new ISOField(3, "7780"));
				  // Field 7 carries the current time from ISODate.getDateTime, while field 11 is
				  // always "000001" (zeropad of "1" to 6).
				  msg.set(new ISOField(7, ISODate.getDateTime(new Date())));
				  msg.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
				  msg.set(new ISOField(32, usuarioDTO.getComercioId()));
				  msg.set(new ISOField(41, usuarioDTO.getTerminalId()));
				  msg.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
				  msg.set(new ISOField(63, usuarioDTO.getInpeId()));

				  ISOMsg response = this.channel.sendAndReceive(msg);

				  if (response != null)
				  {
					   if (response.getString(39).Equals("00"))
					   {
							if (response.getString(63) != null)
							{
								 // separar is given '@' to get the records and ':' to get each
								 // record's parts. Parts 0 to 4 fill idTransaccion,
								 // descripcionProducto, valor, celular and fecha in that order, so
								 // every record needs at least five parts.
								 string[] resultado = com.bridator.obdarix.util.StringUtil.separar(response.getString(63), "@");
								 ReporteGirosDaviplataDTO[] ultimasTransacciones = new ReporteGirosDaviplataDTO[resultado.Length];
								 for (int i = 0; i < resultado.Length; i++)
								 {
									  string[] partes = com.bridator.obdarix.util.StringUtil.separar(resultado[i], ":");
									  ReporteGirosDaviplataDTO reporte = new ReporteGirosDaviplataDTO();
									  reporte.setIdTransaccion(partes[0]);
									  reporte.setDescripcionProducto(partes[1]);
									  reporte.setValor(partes[2]);
									  reporte.setCelular(partes[3]);
									  reporte.setFecha(partes[4]);
									  reporte.setIderror("00");
									  ultimasTransacciones[i] = reporte;
								 }

									return ultimasTransacciones;
							}
							else
							{
								 // Code "99" with tag [G2] marks a "00" response that lacks field
								 // 63. Tag [G1] below marks an exception, so the tag tells which
								 // path produced the error.
								 ReporteGirosDaviplataDTO[] ultimasTransacciones = new ReporteGirosDaviplataDTO[1];
								 ReporteGirosDaviplataDTO reporte = new ReporteGirosDaviplataDTO();
								 reporte.setIderror("99");
								 reporte.setMensaje("ERROR CONSULTANDO GIROS [G2]");
								 ultimasTransacciones[0] = reporte;

								 return ultimasTransacciones;
							}
					   }
					   else
					   {
							ReporteGirosDaviplataDTO[] ultimasTransacciones = new ReporteGirosDaviplataDTO[1];
							ReporteGirosDaviplataDTO reporte = new ReporteGirosDaviplataDTO();
							reporte.setIderror(response.getString(39));
							reporte.setMensaje(response.getString(63));
							ultimasTransacciones[0] = reporte;

							return ultimasTransacciones;
					   }
				  }
				  else
				  {
						ReporteGirosDaviplataDTO[] ultimasTransacciones = new ReporteGirosDaviplataDTO[1];
						ReporteGirosDaviplataDTO reporte = new ReporteGirosDaviplataDTO();
						reporte.setIderror("99");
						reporte.setMensaje("NO SE ESTABLECIO CONEXION CON EL SERVIDOR");
						ultimasTransacciones[0] = reporte;
						return ultimasTransacciones;
				  }
			 }
			 catch (java.lang.Exception e)
			 {
				  e.printStackTrace();
				  ReporteGirosDaviplataDTO[] ultimasTransacciones = new ReporteGirosDaviplataDTO[1];
				  ReporteGirosDaviplataDTO reporte = new ReporteGirosDaviplataDTO();
				  reporte.setIderror("99");
				  reporte.setMensaje("ERROR CONSULTANDO GIROS [G1]");
				  ultimasTransacciones[0] = reporte;
				  return ultimasTransacciones;
			 } finally
			 {
				  // Runs after the return value is chosen but before the caller receives it, so
				  // the channel is disconnected on every path, including each early return.
				  if (this.channel != null)
				  {
					   try
					   {
							this.channel.disconnect();
					   }
					   catch (IOException ex)
					   {
							Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, ex);
					   }
				  }
			 }
	  }
}

}
