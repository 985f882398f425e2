/*
 * Wraps each terminal request as an ISO 8583 message built by mensaje (MTI 0220, processing code
 * in field 3, current time in field 7), adds the call's own fields, and sends it once through
 * enviar, which disconnects the channel afterwards whatever happens. A reply counts as accepted
 * only when aprobado finds "00" in field 39, and the data comes back packed in field 63 or field
 * 4. No public method throws: each catches any exception, prints its stack trace to the shared
 * LogSocketListener stream and returns its default result (null, false, "0" or a user with estado
 * "-1").
 */
namespace com.bridator.obdarix
{
	/// <summary>
	/// The terminal's common calls: login, products, balance, password change, billing resolution,
	/// barcode reading and SMS. Like its sibling services, the host/port constructor connects and
	/// each call sends one message and disconnects.
	/// </summary>
	public class Comunes : java.lang.Object, com.bridator.obdarix.util.RALDALIX
	{
		// Processing codes of the calls that RALDALIX does not name.
		public const string PCODE_TIPOPRODUCTO = "000023";
		public const string PCODE_SALDO = "000024";
		public const string PCODE_SALDOCELLVOZ = "000025";
		public const string PCODE_RESOLUCION = "000026";
		public const string PCODE_LEEIAC = "000027";
		public const string PCODE_SMS = "000028";

		private com.bridator.iso.Channel channel;

		/// <summary>
		/// Static, so every instance shares it, and each constructor call reassigns it from
		/// getInstance.
		/// </summary>
		private static com.bridator.obdarix.util.LogSocketListener logger;

		/// <summary>
		/// Set once from connect's result; only login reads it, to pick which error text the
		/// default user carries.
		/// </summary>
		private bool connected;

		public Comunes(string host, int port)
		{
			channel = null;
			logger = com.bridator.obdarix.util.LogSocketListener.getInstance();
			channel = new com.bridator.iso.Channel(host, port);
			connected = channel.connect();
		}

		private org.jpos.iso.ISOMsg mensaje(string codigo)
		{
			org.jpos.iso.ISOMsg msg = new org.jpos.iso.ISOMsg();
			msg.setMTI("0220");
			msg.set(new org.jpos.iso.ISOField(3, codigo));
			// ISODate.getDateTime formats the time as ten digits: month, day, hour, minute and
			// second, in the default time zone.
			msg.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
			return msg;
		}

		private org.jpos.iso.ISOMsg enviar(org.jpos.iso.ISOMsg msg)
		{
			// The finally runs whether sendAndReceive returns or throws; a failure to disconnect
			// is logged at SEVERE and swallowed, so it cannot replace the response or the original
			// exception.
			try
			{
				return channel.sendAndReceive(msg);
			}
			finally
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

		private static bool aprobado(org.jpos.iso.ISOMsg respuesta)
		{
			// Only the exact text "00" counts; a null response is never approved.
			return respuesta != null && java.lang.String.instancehelper_equals(respuesta.getString(39), "00");
		}

		/// <summary>
		/// On approval field 63 holds the login record that UsuarioDTO parses. Otherwise the user
		/// carries the response code as its estado and the switch's text as its mensaje.
		/// </summary>
		public virtual com.bridator.obdarix.dto.UsuarioDTO login(string terminalId, string clave, string serial, string version)
		{
			com.bridator.obdarix.dto.UsuarioDTO usuario = new com.bridator.obdarix.dto.UsuarioDTO();
			// These defaults are what the caller gets if sending throws or no response arrives:
			// estado "-1" with the connect-error text when the constructor failed to connect, or
			// else the receive-error text.
			usuario.setEstado("-1");
			usuario.setMensaje(connected ? com.bridator.obdarix.util.RALDALIX.MESSAGE_ERROR_RECEIVE : com.bridator.obdarix.util.RALDALIX.MESSAGE_ERROR_CONNECT);
			try
			{
				org.jpos.iso.ISOMsg msg = mensaje(com.bridator.obdarix.util.RALDALIX.PCODE_LOGIN);
				// The trace number for a login is always the literal "1".
				msg.set(new org.jpos.iso.ISOField(11, "1"));
				msg.set(new org.jpos.iso.ISOField(41, terminalId));
				msg.set(new org.jpos.iso.ISOField(43, clave));
				msg.set(new org.jpos.iso.ISOField(62, serial));
				msg.set(new org.jpos.iso.ISOField(63, version));
				org.jpos.iso.ISOMsg respuesta = enviar(msg);
				if (aprobado(respuesta))
				{
					// The user parsed from field 63 replaces the default object, and the key that
					// was sent is copied onto it.
					usuario = new com.bridator.obdarix.dto.UsuarioDTO(respuesta.getString(63));
					usuario.setClave(clave);
				}
				else if (respuesta != null)
				{
					usuario.setEstado(respuesta.getString(39));
					usuario.setMensaje(respuesta.getString(63));
				}
			}
			catch (System.Exception e)
			{
				java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			return usuario;
		}

		/// <summary>
		/// Field 63 lists the terminal's products as "id:description" items joined by "@".
		/// </summary>
		public virtual com.bridator.obdarix.dto.TipoProductoDTO[] consultarTipoProducto(com.bridator.obdarix.dto.UsuarioDTO usuario)
		{
			// Stays null when the reply is missing or not approved, or when anything throws before
			// the array is allocated.
			com.bridator.obdarix.dto.TipoProductoDTO[] productos = null;
			try
			{
				org.jpos.iso.ISOMsg msg = mensaje(PCODE_TIPOPRODUCTO);
				msg.set(new org.jpos.iso.ISOField(32, usuario.getComercioId()));
				msg.set(new org.jpos.iso.ISOField(41, usuario.getTerminalId()));
				org.jpos.iso.ISOMsg respuesta = enviar(msg);
				if (aprobado(respuesta))
				{
					string[] items = com.bridator.obdarix.util.StringUtil.separar(respuesta.getString(63), "@");
					// For a reply "1:A@2:B", items is {"1:A", "2:B"} and two products are built.
					// If an item splits into fewer than two parts, item[1] throws, the catch runs,
					// and the array already allocated is returned with its later entries still
					// null.
					productos = new com.bridator.obdarix.dto.TipoProductoDTO[items.Length];
					for (int i = 0; i < items.Length; i++)
					{
						string[] item = com.bridator.obdarix.util.StringUtil.separar(items[i], ":");
						productos[i] = new com.bridator.obdarix.dto.TipoProductoDTO();
						productos[i].setId(item[0]);
						productos[i].setDescripcion(item[1]);
					}
				}
			}
			catch (System.Exception e)
			{
				java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			return productos;
		}

		/// <summary>
		/// The terminal's balance in whole pesos, from field 4; "0" when there is no answer.
		/// </summary>
		public virtual string saldo(com.bridator.obdarix.dto.UsuarioDTO usuario)
		{
			string saldo = "0";
			try
			{
				org.jpos.iso.ISOMsg msg = mensaje(PCODE_SALDO);
				msg.set(new org.jpos.iso.ISOField(41, usuario.getTerminalId()));
				msg.set(new org.jpos.iso.ISOField(42, usuario.getPuntodeventaId()));
				org.jpos.iso.ISOMsg respuesta = enviar(msg);
				if (aprobado(respuesta))
				{
					// zeroUnPad strips the zero padding on the left, so "000000015000" becomes
					// "15000".
					saldo = org.jpos.iso.ISOUtil.zeroUnPad(respuesta.getString(4));
				}
			}
			catch (System.Exception e)
			{
				java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			return saldo;
		}

		/// <summary>
		/// Same request and parsing as saldo, except that the only added field is the phone number
		/// in field 34, with no terminal or point-of-sale fields.
		/// </summary>
		public virtual string saldoCellvoz(string numero)
		{
			string saldo = "0";
			try
			{
				org.jpos.iso.ISOMsg msg = mensaje(PCODE_SALDOCELLVOZ);
				msg.set(new org.jpos.iso.ISOField(34, numero));
				org.jpos.iso.ISOMsg respuesta = enviar(msg);
				if (aprobado(respuesta))
				{
					saldo = org.jpos.iso.ISOUtil.zeroUnPad(respuesta.getString(4));
				}
			}
			catch (System.Exception e)
			{
				java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			return saldo;
		}

		/// <summary>
		/// The old key goes in field 43 and the new one in field 63, which tells this code apart
		/// from the operator list that shares it.
		/// </summary>
		public virtual bool cambiarClave(com.bridator.obdarix.dto.UsuarioDTO usuario)
		{
			bool cambiada = false;
			try
			{
				org.jpos.iso.ISOMsg msg = mensaje(com.bridator.obdarix.util.RALDALIX.PCODE_CAMBIOCLAVE);
				msg.set(new org.jpos.iso.ISOField(11, java.lang.Integer.toString(usuario.getTrace())));
				msg.set(new org.jpos.iso.ISOField(41, usuario.getTerminalId()));
				msg.set(new org.jpos.iso.ISOField(43, usuario.getClave()));
				msg.set(new org.jpos.iso.ISOField(63, usuario.getNuevaClave()));
				org.jpos.iso.ISOMsg respuesta = enviar(msg);
				if (aprobado(respuesta))
				{
					// On approval the caller's user object is changed in place, so later calls
					// send the new key from getClave.
					usuario.setClave(usuario.getNuevaClave());
					cambiada = true;
				}
			}
			catch (System.Exception e)
			{
				java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			return cambiada;
		}

		/// <summary>
		/// The billing header of a sale. Field 63 holds "encabezado@resolucion@tirilla".
		/// </summary>
		public virtual com.bridator.obdarix.dto.ResolucionFacturacionDTO resolucion(com.bridator.obdarix.dto.UsuarioDTO usuario, string idTransaccion, string referencia, string valor, string codigoProducto)
		{
			com.bridator.obdarix.dto.ResolucionFacturacionDTO resolucion = null;
			try
			{
				org.jpos.iso.ISOMsg msg = mensaje(PCODE_RESOLUCION);
				msg.set(new org.jpos.iso.ISOField(4, valor));
				msg.set(new org.jpos.iso.ISOField(37, idTransaccion));
				msg.set(new org.jpos.iso.ISOField(41, usuario.getTerminalId()));
				msg.set(new org.jpos.iso.ISOField(61, referencia));
				msg.set(new org.jpos.iso.ISOField(62, codigoProducto));
				org.jpos.iso.ISOMsg respuesta = enviar(msg);
				// Any response yields a DTO carrying field 39 as estado, approved or not; null
				// comes back only when there is no response or sending throws.
				if (respuesta != null)
				{
					resolucion = new com.bridator.obdarix.dto.ResolucionFacturacionDTO();
					resolucion.setEstado(respuesta.getString(39));
					if (aprobado(respuesta))
					{
						// If field 63 splits into fewer than three parts, the index throws and is
						// caught, and the DTO is still returned with estado set and only the
						// fields filled before the failure.
						string[] datos = com.bridator.obdarix.util.StringUtil.separarComplex(respuesta.getString(63), "@");
						resolucion.setEncabezado(datos[0]);
						resolucion.setResolucion(datos[1]);
						resolucion.setTirilla(datos[2]);
					}
				}
			}
			catch (System.Exception e)
			{
				java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			return resolucion;
		}

		/// <summary>
		/// Reads a GS1 barcode. Field 63 holds "iac|ref1|ref2|valor|fecha|nombre"; iderror "0" means it was read.
		/// </summary>
		public virtual com.bridator.obdarix.dto.ConvenioDTO leeIAC(string codigo, string terminalId)
		{
			com.bridator.obdarix.dto.ConvenioDTO convenio = null;
			try
			{
				org.jpos.iso.ISOMsg msg = mensaje(PCODE_LEEIAC);
				msg.set(new org.jpos.iso.ISOField(41, terminalId));
				msg.set(new org.jpos.iso.ISOField(62, codigo));
				org.jpos.iso.ISOMsg respuesta = enviar(msg);
				if (respuesta != null)
				{
					convenio = new com.bridator.obdarix.dto.ConvenioDTO();
					if (aprobado(respuesta))
					{
						string[] datos = com.bridator.obdarix.util.StringUtil.separarComplex(respuesta.getString(63), "|");
						// iderror is set to "0" before the parts are read, so a field 63 with
						// fewer than six parts still returns a convenio marked "0", with the
						// fields past the last part left unset.
						convenio.setIderror("0");
						convenio.setIac(datos[0]);
						convenio.setRef1(datos[1]);
						convenio.setRef2(datos[2]);
						convenio.setValor(datos[3]);
						convenio.setFecha(datos[4]);
						convenio.setNombre(datos[5]);
					}
					else
					{
						convenio.setIderror(respuesta.getString(39));
						convenio.setMensaje(respuesta.getString(63));
					}
				}
			}
			catch (System.Exception e)
			{
				java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			return convenio;
		}

		public virtual bool sendSMS(string celular, string texto, string idTransaccion)
		{
			bool enviado = false;
			try
			{
				org.jpos.iso.ISOMsg msg = mensaje(PCODE_SMS);
				msg.set(new org.jpos.iso.ISOField(37, idTransaccion));
				msg.set(new org.jpos.iso.ISOField(62, celular));
				msg.set(new org.jpos.iso.ISOField(63, texto));
				// True only when a response arrives with "00"; a missing response, a rejection and
				// an exception all give false.
				enviado = aprobado(enviar(msg));
			}
			catch (System.Exception e)
			{
				java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
			}
			return enviado;
		}
	}
}
