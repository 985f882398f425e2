/*
 * Expects login against loopback port 1, where no switch is listening, to return state "-1" and a
 * no-connection message.
 */
using com.bridator.obdarix;
using com.bridator.obdarix.dto;
using Xunit;

namespace Com.Tests
{
	public class ComunesTests
	{
		[Fact]
		public void LoginWithNoSwitchSaysThereIsNoConnection()
		{
			UsuarioDTO u = new Comunes("127.0.0.1", 1).login("1001", "123456", "ABCD1234", "1.0.0.125");
			Assert.Equal("-1", u.getEstado());
			Assert.StartsWith("NO HAY CONEXION", u.getMensaje());
		}
	}
}
