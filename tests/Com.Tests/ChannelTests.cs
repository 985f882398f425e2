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

		[Fact]
		public void ACallThatGetsNoReplyReturnsNull()
		{
			// A server with the same channel class that reads the request and closes without answering.
			var listener = new TcpListener(IPAddress.Loopback, 0);
			listener.Start();
			int port = ((IPEndPoint)listener.LocalEndpoint).Port;
			var server = Task.Run(() =>
			{
				using (var client = listener.AcceptTcpClient())
				{
					listener.Stop();
					return new TripleDESAsciiChannel(client, new ISO87APackager()).receive();
				}
			});
			var request = new ISOMsg();
			request.setMTI("0220");
			request.set(new ISOField(3, "21"));
			request.set(new ISOField(41, "1001"));

			var channel = new Channel("127.0.0.1", port);
			Assert.True(channel.connect());
			Assert.Null(channel.sendAndReceive(request));
			Assert.True(server.Wait(10000));
			Assert.Equal("000021", server.Result.getString(3));
		}
	}
}
