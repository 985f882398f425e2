/*
 * Exchanges ISO 8583 messages with a remote server over a jPOS PADChannel, with BDataPackager
 * deciding how the fields are encoded. connect creates the channel that every other method reads,
 * so it must run before guardarHuella, consultarHuella, auditoria, insertPagoSubsidio or
 * disconnect. Each of those four request methods builds a fresh message with MTI 0220 and a field
 * 3 code that tells the operations apart. It then checks that the channel is connected, sends,
 * waits for one reply and, except in auditoria, reads the response code in field 39. The request
 * sits in a shared field that each call replaces, so one instance carries one exchange at a time.
 */
using System;

namespace com.bridator.bigdata.protocol.client
{
	public class VerifyClient : java.lang.Object
	{
		private org.jpos.iso.channel.PADChannel channel;

		private string host;

		private int port;

		private org.jpos.iso.ISOMsg request;

		/// <summary>
		/// Acts only while the static logger is still null. It builds a log file name from a fixed
		/// directory, a prefix and the current time in yyyyMMdd-HHmm form, so the name changes from
		/// minute to minute. If the file cannot be created, the FileNotFoundException is printed
		/// rather than passed on.
		/// </summary>
		private static void getLogger()
		{
			if (com.bridator.bigdata.protocol.client.VerifyClient.logger == null)
			{
				java.text.SimpleDateFormat simpleDateFormat = new java.text.SimpleDateFormat("yyyyMMdd-HHmm");
				try
				{
					new java.io.PrintStream(new java.io.FileOutputStream(
						new java.lang.StringBuilder().append("/var/local/core/logs/VERIFYCLIENT__").append(
						((java.text.DateFormat)simpleDateFormat).format(new java.util.Date()))
						.append(".log")
						.toString()
						));
					throw new java.lang.NoClassDefFoundError(
					"com.bridator.util.LogSocketListener");
				}
				catch (java.io.FileNotFoundException e)
				{
					java.lang.Throwable.instancehelper_printStackTrace(e);
				}
			}
		}

		/// <summary>
		/// Stores the endpoint only; no socket is opened until connect is called.
		/// </summary>
		public VerifyClient(string host, int port)
		{
			this.channel = null;
			this.host = null;
			this.port = 0;
			this.request = null;
			this.host = host;
			this.port = port;
			com.bridator.bigdata.protocol.client.VerifyClient.getLogger();
		}

		public virtual bool connect()
		{
			org.jpos.util.Logger logger = new org.jpos.util.Logger();
			java.lang.System.@out.println("INICIANDO CONEXION");
			// The channel targets the stored host and port, and BDataPackager decides how each
			// field is laid out on the wire.
			this.channel = new org.jpos.iso.channel.PADChannel
				(this.host, this.port, 
				new com.bridator.bigdata.protocol.packager.BDataPackager());
			// The timeout is in milliseconds, so a receive waits up to 20 seconds for a reply.
			this.channel.setTimeout(20000);
			throw new java.lang.NoClassDefFoundError(
			"com.bridator.util.LogSocketListener");
		}

		/// <summary>
		/// On response code 00 the result is the integer the server puts in field 37. Any other
		/// code raises an exception whose message is the reply's field 63 text. A missing reply or
		/// an unconnected channel raises one with a fixed message, and all of these land in the
		/// catch block.
		/// </summary>
		public virtual int guardarHuella(string documento, byte[] template1, byte[] template2, byte[] imagen1, byte[] imagen2)
		{
			this.request = new org.jpos.iso.ISOMsg();
			int num;
			try
			{
				this.request.setMTI("0220");
				this.request.@set(new org.jpos.iso.ISOField(3, "708001"));
				// Fields 120 to 123 carry the four byte arrays as binary values, and field 63
				// carries the document string.
				this.request.@set(120, template1);
				this.request.@set(121, template2);
				this.request.@set(122, imagen1);
				this.request.@set(123, imagen2);
				this.request.@set(new org.jpos.iso.ISOField(63, documento));
				if (this.channel.isConnected())
				{
					this.channel.send(this.request);
					org.jpos.iso.ISOMsg iSOMsg = this.channel.receive();
					if (iSOMsg != null)
					{
						if (java.lang.String.instancehelper_equals(iSOMsg.getString(39), "00"))
						{
							num = java.lang.Integer.parseInt(iSOMsg.getString(37));
						}
						else
						{
							string @string = iSOMsg.getString(63);
							throw new java.lang.Exception(@string);
						}
					}
					else
					{
						string text = "ERROR NO SE RECIBIO RESPUESTA DEL SERVIDOR";
						throw new java.lang.Exception(text);
					}
				}
				else
				{
					string text2 = "ERROR NO ESTA CONECTADO CON EL SISTEMA DE VERIFICACION";
					throw new java.lang.Exception(text2);
				}
			}
			catch (Exception ex)
			{
				// MapException gives the java.lang.Exception form of the caught exception; a null
				// result means it has none, so the original is rethrown unchanged.
				java.lang.Exception ex2 = IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(ex, IKVM.Runtime.ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				throw new java.lang.NoClassDefFoundError(
				"com.bridator.util.LogSocketListener");
			}
			return num;
		}

		public virtual VerifyResponseVO consultarHuella(string idHuella)
		{
			// Unlike the other calls, this one reports a missing reply, an unconnected channel or
			// a non-00 code by setting an error text on the returned object rather than throwing,
			// so callers must check that text.
			VerifyResponseVO verifyResponseVO = new VerifyResponseVO();
			this.request = new org.jpos.iso.ISOMsg();
			org.jpos.iso.ISOMsg iSOMsg;
			try
			{
				this.request.setMTI("0220");
				this.request.@set(new org.jpos.iso.ISOField(3, "708002"));
				// The id is trimmed and left-padded with zeros to 12 characters, so " 45 " is sent
				// as 000000000045.
				this.request.@set(
					new org.jpos.iso.ISOField(37, 
					org.jpos.iso.ISOUtil.zeropad
					(java.lang.String.instancehelper_trim(idHuella), 12)));
				if (this.channel.isConnected())
				{
					this.channel.send(this.request);
					iSOMsg = this.channel.receive();
					if (iSOMsg != null)
					{
						if (java.lang.String.instancehelper_equals(
							iSOMsg.getString(39), "00"))
						{
							// The id comes from the argument, while the document and both
							// templates come from reply fields 63, 120 and 121.
							verifyResponseVO.setId(
							java.lang.Integer.parseInt(idHuella));
							verifyResponseVO.setDocumento(iSOMsg.getString(63));
							verifyResponseVO.setTemplate1((byte[])iSOMsg.getValue(120));
							verifyResponseVO.setTemplate2((byte[])iSOMsg.getValue(121));
						}
						else
						{
							verifyResponseVO.setError
							("NO EXISTE EL ID DE HUELLA");
						}
					}
					else
					{
						verifyResponseVO.setError("ERROR NO SE RECIBIO RESPUESTA");
					}
				}
				else
				{
					verifyResponseVO.setError((
					"ERROR NO ESTA CONECTADO CON EL SISTEMA DE VERIFICACION"));
				}
			}
			catch (Exception ex)
			{
				java.lang.Exception ex2 = IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(ex, IKVM.Runtime.ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				throw new java.lang.NoClassDefFoundError(
				"com.bridator.util.LogSocketListener");
			}
			return verifyResponseVO;
		}

		public virtual bool auditoria(string idHuella, byte[] template, byte[] imagen)
		{
			this.request = new org.jpos.iso.ISOMsg();
			bool result;
			try
			{
				this.request.setMTI("0220");
				this.request.@set(new org.jpos.iso.ISOField(3, "708003"));
				// Unlike consultarHuella, the id goes into field 37 as given, without trimming or
				// padding.
				this.request.@set(new org.jpos.iso.ISOField(37, idHuella));
				this.request.@set(120, template);
				this.request.@set(122, imagen);
				if (this.channel.isConnected())
				{
					this.channel.send(this.request);
					org.jpos.iso.ISOMsg iSOMsg = this.channel.receive();
					if (iSOMsg != null)
					{
						// Any reply counts as success, because its response code is never read.
						result = true;
					}
					else
					{
						string text = "NO SE RECIBIO RESPUESTA";
						throw new java.lang.Exception(text);
					}
				}
				else
				{
					string text2 = "ERROR NO ESTA CONECTADO CON EL SISTEMA DE VERIFICACION";
					throw new java.lang.Exception(text2);
				}
			}
			catch (Exception ex)
			{
				java.lang.Exception ex2 = IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(ex, IKVM.Runtime.ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				throw new java.lang.NoClassDefFoundError(
				"com.bridator.util.LogSocketListener");
			}
			return result;
		}

		public virtual bool insertPagoSubsidio
			(string idTransaccion, string idHuella,
			string idSubsidio, byte[] template, byte[] imagen, string finger_id)
		{
			this.request = new org.jpos.iso.ISOMsg();
			bool result;
			try
			{
				this.request.setMTI("0220");
				this.request.@set(new org.jpos.iso.ISOField(3, "708004"));
				this.request.@set(new org.jpos.iso.ISOField(37, idTransaccion));
				// finger_id is left-padded with zeros to three characters, so "7" is sent as 007.
				this.request.@set(new org.jpos.iso.ISOField(40, 
					org.jpos.iso.ISOUtil.zeropad(finger_id, 3)));
				// Field 62 carries the subsidy id and field 63 the fingerprint id, while field 37
				// above holds the transaction id.
				this.request.@set(new org.jpos.iso.ISOField(62, idSubsidio));
				this.request.@set(new org.jpos.iso.ISOField(63, idHuella));
				this.request.@set(120, template);
				this.request.@set(122, imagen);
				if (this.channel.isConnected())
				{
					this.channel.send(this.request);
					org.jpos.iso.ISOMsg iSOMsg = this.channel.receive();
					if (iSOMsg != null)
					{
						if (java.lang.String.instancehelper_equals(
							iSOMsg.getString(39), "00"))
						{
							result = true;
						}
						else
						{
							string @string = iSOMsg.getString(63);
							throw new java.lang.Exception(@string);
						}
					}
					else
					{
						string text = "NO SE RECIBIO RESPUESTA";
						throw new java.lang.Exception(text);
					}
				}
				else
				{
					string text2 = 
						"ERROR NO ESTA CONECTADO CON EL SISTEMA DE VERIFICACION";
					throw new java.lang.Exception(text2);
				}
			}
			catch (Exception ex)
			{
				java.lang.Exception ex2 = IKVM.Runtime.ByteCodeHelper.MapException<java.lang.Exception>(ex, IKVM.Runtime.ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				throw new java.lang.NoClassDefFoundError(
				"com.bridator.util.LogSocketListener");
			}
			return result;
		}

		public virtual void disconnect()
		{
			// Closes the channel only if it is open; the channel itself must already exist, so
			// connect has to have run first.
			if (this.channel.isConnected())
			{
				this.channel.disconnect();
			}
		}

		private static object logger = null;
	}
}
