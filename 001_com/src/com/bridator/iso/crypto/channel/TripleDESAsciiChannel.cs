/*
 * Frames ISO messages over one TCP link, opened either by connect from a host and port or taken
 * over from an already accepted TcpClient. send packs the message with the channel's packager,
 * turns the bytes into text, encrypts it and writes a four-digit length header followed by the
 * payload. receive reads the header, reads exactly that many bytes through leer, decrypts and
 * unpacks them. socket and stream are set together by connect or the server constructor and
 * cleared together by disconnect, and send and receive refuse to run while isConnected is false.
 */
namespace com.bridator.iso.crypto.channel
{
	/// <summary>
	/// An ASCII channel whose payload is encrypted with BW3DCrypt. Each frame is four ASCII digits
	/// giving the payload's length, then the payload: BW3DCrypt.encrypt of the packed message. The
	/// switch uses the same class on the connections that it accepts.
	/// </summary>
	public class TripleDESAsciiChannel : java.lang.Object
	{
		private string host;

		private int port;

		private org.jpos.iso.ISOPackager packager;

		private int timeout;

		private System.Net.Sockets.TcpClient socket;

		private System.IO.Stream stream;

		public TripleDESAsciiChannel(string host, int port, org.jpos.iso.ISOPackager packager)
		{
			this.host = host;
			this.port = port;
			this.packager = packager;
		}

		/// <summary>
		/// The server side: a connection that a listener has already accepted.
		/// </summary>
		public TripleDESAsciiChannel(System.Net.Sockets.TcpClient socket, org.jpos.iso.ISOPackager packager)
		{
			this.packager = packager;
			this.socket = socket;
			this.stream = socket.GetStream();
			// timeout is still 0 here, and a TcpClient timeout of 0 means reads and writes wait
			// without limit.
			setTimeout(timeout);
		}

		/// <summary>
		/// May be called before connect; the value is kept and applied by connect once a socket
		/// exists.
		/// </summary>
		public virtual void setTimeout(int timeout)
		{
			this.timeout = timeout;
			if (socket != null)
			{
				socket.ReceiveTimeout = timeout;
				socket.SendTimeout = timeout;
			}
		}

		public virtual void connect()
		{
			try
			{
				socket = new System.Net.Sockets.TcpClient();
				socket.Connect(host, port);
				stream = socket.GetStream();
				setTimeout(timeout);
			}
			catch (System.Net.Sockets.SocketException e)
			{
				// Clearing socket keeps isConnected false after a failed attempt, so a later send
				// or receive fails with "unconnected ISOChannel".
				socket = null;
				throw new java.io.IOException(e.Message, e);
			}
		}

		public virtual bool isConnected()
		{
			// TcpClient.Connected reflects the last I/O, so a peer that has already closed can
			// still read as connected until a read in leer fails.
			return socket != null && socket.Connected;
		}

		public virtual void send(org.jpos.iso.ISOMsg m)
		{
			if (!isConnected())
			{
				throw new java.io.IOException("unconnected ISOChannel");
			}
			m.setPackager(packager);
			string payload = com.bridator.util.crypto.BW3DCrypt.encrypt(java.lang.String.newhelper(m.pack()));
			// The header has room for only four digits, so the encrypted text may be at most 9999
			// characters; a 42-character payload is sent as "0042".
			if (payload.Length > 9999)
			{
				throw new org.jpos.iso.ISOException("message too long: " + payload.Length);
			}
			byte[] frame = java.lang.String.instancehelper_getBytes(payload.Length.ToString("0000") + payload);
			try
			{
				stream.Write(frame, 0, frame.Length);
				stream.Flush();
			}
			catch (System.IO.IOException e)
			{
				throw new java.io.IOException(e.Message, e);
			}
		}

		public virtual org.jpos.iso.ISOMsg receive()
		{
			if (!isConnected())
			{
				throw new java.io.IOException("unconnected ISOChannel");
			}
			string header = java.lang.String.newhelper(leer(4));
			int length;
			// NumberStyles.None accepts only digits, so a header such as " 42" or "+042" is
			// rejected.
			if (!int.TryParse(header, System.Globalization.NumberStyles.None, System.Globalization.CultureInfo.InvariantCulture, out length))
			{
				throw new org.jpos.iso.ISOException("bad length header: " + header);
			}
			string plain = com.bridator.util.crypto.BW3DCrypt.decrypt(java.lang.String.newhelper(leer(length)));
			org.jpos.iso.ISOMsg m = new org.jpos.iso.ISOMsg();
			m.setPackager(packager);
			m.unpack(java.lang.String.instancehelper_getBytes(plain));
			return m;
		}

		private byte[] leer(int length)
		{
			byte[] buffer = new byte[length];
			int read = 0;
			try
			{
				// Read may return fewer bytes than asked, so it loops until the count is met; 42
				// bytes can arrive as 30 and then 12.
				while (read < length)
				{
					int n = stream.Read(buffer, read, length - read);
					if (n <= 0)
					{
						throw new java.io.IOException("connection closed");
					}
					read += n;
				}
			}
			catch (System.IO.IOException e)
			{
				throw new java.io.IOException(e.Message, e);
			}
			return buffer;
		}

		public virtual void disconnect()
		{
			if (socket != null)
			{
				socket.Close();
			}
			socket = null;
			stream = null;
		}
	}
}
