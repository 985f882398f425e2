/*
 * Accepts incoming jPOS ISO messages and passes each one to a thread pool, so that the listener
 * thread returns without waiting for processing. Each pooled Process clones the request into a
 * response, processes it, and sends that response back through the originating ISOSource. If
 * processing fails, the response is marked with field 39 set to "99" and carries the error text in
 * field 123.
 */
using System;

namespace com.bridator.bigdata.protocol
{
	public class ListenerFingerprint : global::java.lang.Object, global::org.jpos.iso.ISORequestListener
	{
		/// <summary>
		/// These bounds become the pool's minimum and maximum thread counts, 100 and 200, when the
		/// constructor builds it.
		/// </summary>
		private static int minThread = 100;

		private static int maxThread = 200;

		private object valvidorConnection;

		private global::org.jpos.util.ThreadPool poolMessage;

		public ListenerFingerprint()
		{
			poolMessage = new global::org.jpos.util.ThreadPool(minThread, maxThread);
			valvidorConnection = null;
			global::java.lang.System.@out.println("Iniciando Listener ISO");
			throw new global::java.lang.NoClassDefFoundError("com.bridator.connection.VALVIDORConnection");
		}

		/// <summary>
		/// Gives the nested Process class access to its owning listener's private field.
		/// </summary>
		internal static object getConnection(global::com.bridator.bigdata.protocol.ListenerFingerprint listener)
		{
			return listener.valvidorConnection;
		}

		public virtual bool process(global::org.jpos.iso.ISOSource source, global::org.jpos.iso.ISOMsg msg)
		{
			int result = 0;
			try
			{
				global::java.lang.System.@out.println("Entrada Mensaje");
				poolMessage.execute(new global::com.bridator.bigdata.protocol.ListenerFingerprint.Process(this, source, msg));
			}
			catch (global::System.Exception ex)
			{
				// Only exceptions that map to java.lang.Exception are printed and swallowed here.
				// Anything else maps to null and is rethrown unchanged.
				global::java.lang.Exception ex2 = global::IKVM.Runtime.ByteCodeHelper.MapException<global::java.lang.Exception>(ex, global::IKVM.Runtime.ByteCodeHelper.MapFlags.None);
				if (ex2 == null)
				{
					throw;
				}
				ex2.printStackTrace();
			}
			// Nothing ever changes result, so process returns false on every path.
			return result != 0;
		}

		internal sealed class Process : global::java.lang.Object, global::java.lang.Runnable
		{
			internal ListenerFingerprint outer;

			private global::org.jpos.iso.ISOSource source;

			private global::org.jpos.iso.ISOMsg msg;

			public Process(global::com.bridator.bigdata.protocol.ListenerFingerprint listener, global::org.jpos.iso.ISOSource source, global::org.jpos.iso.ISOMsg msg)
			{
				outer = listener;
				this.source = null;
				this.msg = null;
				this.source = source;
				this.msg = msg;
			}

			public void run()
			{
				// Working on a clone keeps setResponseMTI and the field edits below from altering
				// the caller's msg.
				global::org.jpos.iso.ISOMsg response = (global::org.jpos.iso.ISOMsg)msg.clone();
				global::java.lang.System.currentTimeMillis();
				try
				{
					response.setResponseMTI();
					// A missing or non-numeric field 3 makes parseInt throw NumberFormatException,
					// which the catch below handles.
					global::java.lang.Integer.parseInt(msg.getString(3));
					global::java.io.PrintStream output = global::java.lang.System.@out;
					global::java.lang.StringBuilder text = new global::java.lang.StringBuilder().append("Procesando Mensaje ");
					global::com.bridator.bigdata.protocol.ListenerFingerprint.getConnection(outer);
					throw new global::java.lang.NoClassDefFoundError("com.bridator.connection.VALVIDORConnection");
				}
				catch (global::System.Exception ex)
				{
					global::java.lang.Exception error = global::IKVM.Runtime.ByteCodeHelper.MapException<global::java.lang.Exception>(ex, global::IKVM.Runtime.ByteCodeHelper.MapFlags.None);
					if (error == null)
					{
						throw;
					}
					error.printStackTrace();
					try
					{
						response.set((global::org.jpos.iso.ISOComponent)new global::org.jpos.iso.ISOField(39, "99"));
						response.set((global::org.jpos.iso.ISOComponent)new global::org.jpos.iso.ISOField(123, error.getMessage()));
					}
					catch (global::org.jpos.iso.ISOException isoError)
					{
						isoError.printStackTrace();
					}
				}
				finally
				{
					try
					{
						// Sending from finally means the source gets a reply whether processing
						// succeeded or failed. Send errors are only printed.
						source.send(response);
					}
					catch (global::java.io.IOException ioError)
					{
						ioError.printStackTrace();
					}
					catch (global::org.jpos.iso.ISOException isoError)
					{
						isoError.printStackTrace();
					}
				}
			}
		}
	}
}
