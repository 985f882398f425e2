// The replacement switch's listeners: ISO 8583 on TCP, read and written with the library's own
// TripleDESAsciiChannel and the ISO87A packager, and the web service's SOAP login over HttpListener.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using System.Xml.Linq;
using com.bridator.iso.crypto.channel;
using org.jpos.iso;
using org.jpos.iso.packager;

namespace Switch
{
	public sealed class SwitchServer : IDisposable
	{
		private readonly State state;
		private readonly string host;
		private readonly TcpListener isoListener;
		private readonly HttpListener soapListener = new HttpListener();
		private readonly Dictionary<string, Func<ISOMsg, ISOMsg>> handlers;
		private volatile bool running;

		public const string SoapPath = "/WebServiceObdaRixPro/ObdaRixService";

		/// <summary>Port 0 takes a free port for each listener.</summary>
		public SwitchServer(State state, string host, int isoPort, int soapPort)
		{
			this.state = state;
			this.host = host;
			isoListener = new TcpListener(IPAddress.Parse(host), isoPort);
			SoapPort = soapPort == 0 ? FreePort(host) : soapPort;
			soapListener.Prefixes.Add("http://" + host + ":" + SoapPort + "/WebServiceObdaRixPro/");
			handlers = Handlers.All(state);
		}

		public State State => state;
		public int IsoPort => ((IPEndPoint)isoListener.LocalEndpoint).Port;
		public int SoapPort { get; }
		public string SoapUrl => "http://" + host + ":" + SoapPort + SoapPath;

		private static int FreePort(string host)
		{
			var probe = new TcpListener(IPAddress.Parse(host), 0);
			probe.Start();
			int port = ((IPEndPoint)probe.LocalEndpoint).Port;
			probe.Stop();
			return port;
		}

		public void Start()
		{
			running = true;
			isoListener.Start();
			state.Host = host;
			state.Port = IsoPort;
			soapListener.Start();
			new Thread(AcceptIso) { IsBackground = true, Name = "iso-accept" }.Start();
			new Thread(ServeSoap) { IsBackground = true, Name = "soap" }.Start();
		}

		private void AcceptIso()
		{
			while (running)
			{
				TcpClient client;
				try { client = isoListener.AcceptTcpClient(); }
				catch (Exception) { if (running) continue; return; }
				new Thread(() => ServeIso(client)) { IsBackground = true, Name = "iso-connection" }.Start();
			}
		}

		/// <summary>One connection carries zero, one or two messages; it ends when the terminal closes it.</summary>
		private void ServeIso(TcpClient client)
		{
			using (client)
			{
				var channel = new TripleDESAsciiChannel(client, new ISO87APackager());
				channel.setTimeout(120000);
				while (running)
				{
					ISOMsg request;
					try { request = channel.receive(); }
					catch (Exception) { return; }
					ISOMsg reply = Answer(request);
					try { channel.send(reply); }
					catch (Exception) { return; }
				}
			}
		}

		/// <summary>Routes on the processing code (field 3). Every answer is MTI 0230 with a two-character field 39.</summary>
		public ISOMsg Answer(ISOMsg request)
		{
			ISOMsg reply;
			string code = request.getString(3);
			try
			{
				lock (state)
				{
					reply = code != null && handlers.TryGetValue(code, out var handler)
						? handler(request)
						: Handlers.Refuse("12", "TRANSACCION NO SOPORTADA " + code);
				}
			}
			catch (Exception e) when (e is FormatException || e is IndexOutOfRangeException || e is java.lang.Throwable || e is NullReferenceException || e is OverflowException)
			{
				reply = Handlers.Refuse("30", "MENSAJE INVALIDO");
			}
			reply.setMTI("0230");
			if (code != null) reply.set(new ISOField(3, code));
			if (request.hasField(11)) reply.set(new ISOField(11, request.getString(11)));
			return reply;
		}

		private void ServeSoap()
		{
			while (running)
			{
				HttpListenerContext context;
				try { context = soapListener.GetContext(); }
				catch (Exception) { if (running) continue; return; }
				try
				{
					string body;
					using (var reader = new StreamReader(context.Request.InputStream, Encoding.UTF8)) body = reader.ReadToEnd();
					string answer;
					int status = 200;
					if (context.Request.HttpMethod != "POST" || !context.Request.Url.AbsolutePath.Equals(SoapPath, StringComparison.OrdinalIgnoreCase))
					{
						status = 404;
						answer = "";
					}
					else
					{
						lock (state) answer = Soap.Answer(state, XDocument.Parse(body), out status);
					}
					byte[] bytes = Encoding.UTF8.GetBytes(answer);
					context.Response.StatusCode = status;
					context.Response.ContentType = "text/xml; charset=utf-8";
					context.Response.ContentLength64 = bytes.Length;
					context.Response.OutputStream.Write(bytes, 0, bytes.Length);
				}
				catch (Exception e) when (e is System.Xml.XmlException || e is IOException || e is HttpListenerException)
				{
					try { context.Response.StatusCode = 400; } catch (InvalidOperationException) { }
				}
				finally
				{
					try { context.Response.Close(); } catch (Exception) { }
				}
			}
		}

		public void Dispose()
		{
			running = false;
			try { isoListener.Stop(); } catch (SocketException) { }
			try { soapListener.Close(); } catch (ObjectDisposedException) { }
		}
	}
}
