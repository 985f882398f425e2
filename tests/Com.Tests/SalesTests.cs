/*
 * Sells a PIN and a lottery ticket against the in-process switch, then checks that refused sales
 * leave the terminal's balance in State untouched. Pin and Ticket build the same terminal 1001
 * request each time, with only the product or series and the key changing.
 */
using com.bridator.obdarix;
using com.bridator.obdarix.dto;
using System.Linq;
using Xunit;

namespace Com.Tests
{
	public class SalesTests : System.IDisposable
	{
		/// <summary>
		/// xUnit builds a new instance for each test and disposes it afterwards. Each test
		/// therefore gets its own switch and freshly loaded State, so edits to balances or sold
		/// series do not carry into other tests.
		/// </summary>
		private readonly SwitchFixture sw = new SwitchFixture();

		public void Dispose() => sw.Dispose();

		private static PinesRequestDTO Pin(string codigo, string clave)
		{
			var r = new PinesRequestDTO();
			r.setCodigoProducto(codigo);
			r.setClave(clave);
			r.setCelular("3001234567");
			r.setComercioId("501");
			r.setPuntodeventaId("701");
			r.setTerminalId("1001");
			r.setTrace("7");
			return r;
		}

		[Fact]
		public void APinSaleWithNoBalanceIsRefusedAndLeavesTheBalance()
		{
			// With the balance set to 9999, sale of product 302 is expected to be refused, and the
			// balance must still read 9999 afterwards.
			sw.State.Terminal("1001").Saldo = 9999;
			PinesResponseDTO noBalance = new Pines(sw.Host, sw.Port).salePin(Pin("302", "123456"));
			Assert.Equal("No Tiene Saldo", noBalance.getError());
			Assert.Equal(9999, sw.State.Terminal("1001").Saldo);
		}

		private BilleteDTO Ticket(string serie, string clave)
		{
			var b = new BilleteDTO();
			b.setIdLoteria("5");
			b.setNombre("LOTERIA DE BOGOTA");
			b.setNumSorteo("2140");
			b.setFecha("20261231");
			b.setNumero("4321");
			b.setSerie(serie);
			b.setValor(5000);
			b.setCedula("79123456");
			b.setCelular("3001234567");
			b.setClave(clave);
			b.setComercioId("501");
			b.setPuntodeventaId("701");
			b.setTerminalId("1001");
			b.setTrace("8");
			return b;
		}

		[Fact]
		public void ASeriesAlreadySoldIsNotOfferedAndItsSaleIsRefused()
		{
			// "4321-002" marks number 4321, series 002 as sold in the first lottery. The key
			// "5-2140-5000-20261231" joins the id, draw, value and date that Ticket also uses.
			// Null entries in the returned array are dropped before the remaining series are
			// compared.
			sw.State.Lotteries[0].Vendidos.Add("4321-002");
			var free = new Loteria(sw.Host, sw.Port).consultarNumero("4321", "5-2140-5000-20261231", "701", "1001");
			Assert.Equal(new[] { "001", "003" }, System.Array.ConvertAll(free, b => b?.getSerie()).Where(s => s != null));

			Assert.Equal("Pin No Disponible", new Loteria(sw.Host, sw.Port).saleLoteria(Ticket("002", "123456")).getMensaje());
			// The refused sale must leave terminal 1001 at 500000, the balance this test expects
			// from the loaded data.
			Assert.Equal(500000, sw.State.Terminal("1001").Saldo);
		}
	}
}
