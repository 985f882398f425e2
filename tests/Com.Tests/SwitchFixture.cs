using System;
using System.IO;
using Switch;

namespace Com.Tests
{
	/// <summary>The replacement switch, started in-process on free loopback ports with a fresh copy of its data file.</summary>
	public sealed class SwitchFixture : IDisposable
	{
		public SwitchServer Server { get; }

		public SwitchFixture()
		{
			com.bridator.obdarix.util.LogSocketListener.getInstance();
			string data = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "switch-data.json");
			Server = new SwitchServer(State.Load(data), "127.0.0.1", 0, 0);
			Server.Start();
		}

		public string Host => "127.0.0.1";
		public int Port => Server.IsoPort;
		public State State => Server.State;

		public void Dispose() => Server.Dispose();
	}
}
