/*
 * Calls DynamicKeyExchange.loginSeguro against one in-process switch that IClassFixture shares
 * across both tests. A terminal the switch accepts should get an https address, and terminal 9999
 * should get null.
 */
using System;
using com.bridator.obdarix;
using Xunit;

namespace Com.Tests
{
	public class PortalTests : IClassFixture<SwitchFixture>
	{
		private readonly SwitchFixture sw;

		public PortalTests(SwitchFixture sw) { this.sw = sw; }

		[Fact]
		public void LoginSeguroBuildsAnHttpsAddressFromTheTerminalsUrlLogin()
		{
			string url = new DynamicKeyExchange(sw.Host, sw.Port).loginSeguro("1A2B3C4D", "123456", "1001", "127.0.0.1#8443/giros/login?d=");

			Assert.True(Uri.TryCreate(url, UriKind.Absolute, out Uri uri));
			Assert.Equal("https", uri.Scheme);
			Assert.Equal("127.0.0.1", uri.Host);
			Assert.Equal(8443, uri.Port);
			string data = url.Substring("https://127.0.0.1:8443/giros/login?d=".Length);
			Assert.Contains("\"idTerminal\":\"1001\"", System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(data)));
		}

		[Fact]
		public void ARefusedKeyExchangeGivesNoAddress()
		{
			Assert.Null(new DynamicKeyExchange(sw.Host, sw.Port).loginSeguro("1A2B3C4D", "123456", "9999", "127.0.0.1#8443/giros/login?d="));
		}
	}
}
