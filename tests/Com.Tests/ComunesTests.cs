using com.bridator.obdarix;
using com.bridator.obdarix.dto;
using Xunit;

namespace Com.Tests
{
	public class ComunesTests : IClassFixture<SwitchFixture>
	{
		private readonly SwitchFixture sw;

		public ComunesTests(SwitchFixture sw) { this.sw = sw; }

		private Comunes Comunes() => new Comunes(sw.Host, sw.Port);

		[Fact]
		public void LoginWithTheRightKeyGivesTheTerminalsRecord()
		{
			UsuarioDTO u = Comunes().login("1001", "123456", "ABCD1234", "1.0.0.125");
			Assert.Equal("1", u.getEstado());
			Assert.Equal("TIENDA LA ESQUINA", u.getNombre());
			Assert.Equal("501", u.getComercioId());
			Assert.Equal("701", u.getPuntodeventaId());
			Assert.Equal("127.0.0.1", u.getIpHost());
			Assert.Equal(sw.Port.ToString(), u.getPuerto());
			Assert.Equal("127.0.0.1#8443/giros/login?d=", u.getUrlLogin());
			Assert.Equal("123456", u.getClave());
		}

		[Fact]
		public void LoginWithAWrongKeyIsRefusedWithTheSwitchsMessage()
		{
			UsuarioDTO u = Comunes().login("1001", "999999", "ABCD1234", "1.0.0.125");
			Assert.NotEqual("1", u.getEstado());
			Assert.Equal("CLAVE INVALIDA", u.getMensaje());
		}

		[Fact]
		public void LoginWithNoSwitchSaysThereIsNoConnection()
		{
			UsuarioDTO u = new Comunes("127.0.0.1", 1).login("1001", "123456", "ABCD1234", "1.0.0.125");
			Assert.Equal("-1", u.getEstado());
			Assert.StartsWith("NO HAY CONEXION", u.getMensaje());
		}

		[Fact]
		public void ATerminalWhoseKeyMustChangeGetsEstado2()
		{
			Assert.Equal("2", Comunes().login("1002", "654321", "ABCD1234", "1.0.0.125").getEstado());
		}

		[Fact]
		public void ConsultarTipoProductoListsTheTerminalsProducts()
		{
			UsuarioDTO u = Comunes().login("1002", "654321", "S", "V");
			TipoProductoDTO[] productos = Comunes().consultarTipoProducto(u);
			Assert.Equal(new[] { "3", "4" }, System.Array.ConvertAll(productos, p => p.getId()));
			Assert.Equal("PINES", productos[0].getDescripcion());
		}

		[Fact]
		public void CambiarClaveNeedsTheOldKeyThenTheNewKeyLogsIn()
		{
			UsuarioDTO u = Comunes().login("1001", "123456", "S", "V");
			u.setClave("111111");
			u.setNuevaClave("222222");
			Assert.False(Comunes().cambiarClave(u));

			u.setClave("123456");
			u.setNuevaClave("246810");
			try
			{
				Assert.True(Comunes().cambiarClave(u));
				Assert.Equal("1", Comunes().login("1001", "246810", "S", "V").getEstado());
				Assert.Equal("CLAVE INVALIDA", Comunes().login("1001", "123456", "S", "V").getMensaje());
			}
			finally
			{
				sw.State.Terminal("1001").Clave = "123456";
			}
		}
	}
}
