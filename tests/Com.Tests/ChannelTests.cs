using System.Net;
using System.Net.Sockets;
using System.Threading.Tasks;
using com.bridator.iso;
using com.bridator.iso.crypto.channel;
using org.jpos.iso;
using org.jpos.iso.packager;
using Xunit;

namespace Com.Tests
{
	public class ChannelTests
	{
		// The program's first library call (Comunes, at login) opens the shared log that Channel writes to.
		public ChannelTests() => com.bridator.obdarix.util.LogSocketListener.getInstance();

		/// <summary>Serves one connection with the same channel class: answers each message with its processing code and field 39 "00", or not at all.</summary>
		private static (int port, Task server) Listen(bool reply)
		{
			var listener = new TcpListener(IPAddress.Loopback, 0);
			listener.Start();
			int port = ((IPEndPoint)listener.LocalEndpoint).Port;
			var server = Task.Run(() =>
			{
				using (var client = listener.AcceptTcpClient())
				{
					listener.Stop();
					var channel = new TripleDESAsciiChannel(client, new ISO87APackager());
					ISOMsg request = channel.receive();
					if (!reply) return request;
					var answer = new ISOMsg();
					answer.setMTI("0230");
					answer.set(new ISOField(3, request.getString(3)));
					answer.set(new ISOField(39, "00"));
					answer.set(new ISOField(123, "eco:" + request.getString(41)));
					channel.send(answer);
					return request;
				}
			});
			return (port, server);
		}

		private static ISOMsg Request()
		{
			var msg = new ISOMsg();
			msg.setMTI("0220");
			msg.set(new ISOField(3, "21"));
			msg.set(new ISOField(41, "1001"));
			return msg;
		}

		[Fact]
		public void SendAndReceiveReturnsTheReplyFields()
		{
			var (port, server) = Listen(true);
			var channel = new Channel("127.0.0.1", port);
			Assert.True(channel.connect());
			ISOMsg reply = channel.sendAndReceive(Request());
			channel.disconnect();
			Assert.Equal("000021", reply.getString(3));
			Assert.Equal("00", reply.getString(39));
			Assert.Equal("eco:1001    ", reply.getString(123));
			Assert.True(server.Wait(10000));
		}

		[Fact]
		public void ACallThatGetsNoReplyReturnsNull()
		{
			var (port, server) = Listen(false);
			var channel = new Channel("127.0.0.1", port);
			Assert.True(channel.connect());
			Assert.Null(channel.sendAndReceive(Request()));
			Assert.True(server.Wait(10000));
		}

		[Fact]
		public void NoServerMeansNoConnection()
		{
			var listener = new TcpListener(IPAddress.Loopback, 0);
			listener.Start();
			int port = ((IPEndPoint)listener.LocalEndpoint).Port;
			listener.Stop();
			var channel = new Channel("127.0.0.1", port);
			Assert.False(channel.connect());
			Assert.Null(channel.sendAndReceive(Request()));
		}
	}
}
