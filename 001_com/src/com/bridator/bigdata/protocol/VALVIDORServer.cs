/*
 * Runs a jPOS ISO server on a background thread. init builds a PADChannel with BDataPackager, a
 * logger writing to a timestamped file under /var/log, and a ThreadPool(100, 200), then starts an
 * ISOServer on the configured port that passes each request to the supplied listener. stop shuts
 * that server down if init created it. Port and listener come only from the two-argument
 * constructor; with the no-argument one, port stays 0 and listener null.
 */
using System.Runtime.CompilerServices;
using IKVM.Attributes;
using java.io;
using java.lang;
using java.text;
using java.util;
using org.jpos.iso;
using org.jpos.iso.channel;
using org.jpos.util;
using com.bridator.bigdata.protocol.packager;

namespace com.bridator.bigdata.protocol
{
	public class VALVIDORServer : global::java.lang.Object
	{
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.NoInlining)]
		[LineNumberTable(new byte[] {
			159, 178, 232, 57, 103, 103, 103, 107, 103, 167
		})]
		public VALVIDORServer()
		{
			this.proceso = null;
			this.estado = false;
			this.server = null;
			this.prefix = "valvidor";
			this.port = 0;
			this.listener = null;
		}

		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.NoInlining)]
		[LineNumberTable(new byte[] {
			159, 181, 232, 54, 103, 103, 103, 107, 103, 231,
			70, 103, 103
		})]
		public VALVIDORServer(int port, org.jpos.iso.ISORequestListener listener)
		{
			this.proceso = null;
			this.estado = false;
			this.server = null;
			this.prefix = "valvidor";
			this.port = 0;
			this.listener = null;
			this.port = port;
			this.listener = listener;
		}

		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.NoInlining)]
		[LineNumberTable(new byte[] {
			159, 187, 98, 130, 102, 107, 98, 107, 127, 56,
			140, 110, 109, 121, 145, 113, 118, 191, 5, 2,
			98, 135
		})]
		public virtual void init()
		{
			try
			{
				Logger logger = new Logger();
				PADChannel innerChannel = new PADChannel((org.jpos.iso.ISOPackager)new BDataPackager());
				SimpleDateFormat simpleDateFormat = new SimpleDateFormat("yyyyMMdd-HHmm");
				// The file name is the config.service system property, an underscore, the current
				// time as yyyyMMdd-HHmm, and .log. A restart within the same minute reuses the
				// name, and FileOutputStream truncates that file.
				PrintStream printStream = new PrintStream((OutputStream)new FileOutputStream(new java.lang.StringBuilder().append("/var/log/").append(java.lang.System.getProperty("config.service")).append("_").append(((DateFormat)simpleDateFormat).format(new Date())).append(".log").toString()));
				logger.addListener(new SimpleLogListener(printStream));
				ThreadPool pool = new ThreadPool(100, 200);
				pool.setLogger(logger, "iso-pool-verify");
				this.server = new ISOServer(this.port, (ServerChannel)innerChannel, pool);
				this.server.setLogger(logger, "iso-server-verify");
				this.server.addISORequestListener(this.listener);
				// ISOServer is Runnable, so running it on its own thread lets init return while
				// the server keeps accepting connections.
				this.proceso = new Thread((Runnable)this.server);
				this.proceso.start();
			}
			catch (System.Exception ex)
			{
				// Exceptions that map to a Java Exception are printed and swallowed. Others are
				// rethrown unchanged.
				Exception ex2 = global::IKVM.Runtime.ByteCodeHelper.MapException<Exception>(ex, (global::IKVM.Runtime.ByteCodeHelper.MapFlags)0);
				if (ex2 == null)
				{
					throw;
				}
				Exception ex3 = ex2;
				Exception ex4 = ex3;
				Exception e = ex4;
				Throwable.instancehelper_printStackTrace(e);
			}
		}

		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.NoInlining)]
		[LineNumberTable(new byte[]
		{
			19, 104, 139
		})]
		public virtual void stop()
		{
			// server is null if init never ran or failed before creating it, so stop then does
			// nothing.
			if (this.server != null)
			{
				this.server.shutdown();
			}
		}

		private Thread proceso;

		private bool estado;

		private ISOServer server;

		private string prefix;

		private int port;

		internal ISORequestListener listener;
	}
}
