// The replacement for the payment switch (ISO 8583 over TripleDESAsciiChannel) and the ObdaRixService
// web service (SOAP over HTTP), which are not to be had here. Run with mono; stop with Enter or Ctrl+C.
using System;
using System.Configuration;
using System.IO;
using System.Threading;

namespace Switch
{
	public static class Program
	{
		public static int Main(string[] args)
		{
			string host = ConfigurationManager.AppSettings["Host"] ?? "127.0.0.1";
			int isoPort = int.Parse(ConfigurationManager.AppSettings["IsoPort"] ?? "9089");
			int soapPort = int.Parse(ConfigurationManager.AppSettings["SoapPort"] ?? "8080");
			string dataFile = ConfigurationManager.AppSettings["DataFile"] ?? "switch-data.json";
			if (!Path.IsPathRooted(dataFile)) dataFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dataFile);

			using (var server = new SwitchServer(State.Load(dataFile), host, isoPort, soapPort))
			{
				server.Start();
				Console.WriteLine("ISO 8583 on " + host + ":" + server.IsoPort + ", SOAP on " + server.SoapUrl);
				Console.WriteLine("Data: " + dataFile + ". Press Enter or Ctrl+C to stop.");
				var stop = new ManualResetEvent(false);
				Console.CancelKeyPress += (s, e) => { e.Cancel = true; stop.Set(); };
				new Thread(() => { if (Console.ReadLine() != null) stop.Set(); }) { IsBackground = true }.Start();
				stop.WaitOne();
			}
			return 0;
		}
	}
}
