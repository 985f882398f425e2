// The replacement switch's sales of prepaid PINs and lottery tickets.
using System;
using System.Collections.Generic;
using System.Linq;
using org.jpos.iso;

namespace Switch
{
	public static partial class Handlers
	{
		private static long Pesos(ISOMsg m) => long.Parse(m.getString(4)) / 100;

		/// <summary>Providers (000021), products (000022), price (000086) and the sale (000500).</summary>
		private static void Pines(State state, Dictionary<string, Func<ISOMsg, ISOMsg>> h)
		{
			h["000021"] = m => Approve((63, string.Join("@", state.PinProviders.Select(p => p.Id + ":" + p.Descripcion))));
			h["000022"] = m =>
			{
				PinProvider p = state.PinProviders.FirstOrDefault(x => x.Id == int.Parse(m.getString(40)));
				if (p == null) return Refuse("05", "PROVEEDOR INVALIDO");
				return Approve((62, string.Join("@", p.Productos.Select(x => x.Codigo + ":" + x.Descripcion))));
			};
			h["000086"] = m =>
			{
				PinProduct p = PinProduct(state, m.getString(40));
				return p == null ? Refuse("07", "PRODUCTO INVALIDO") : Approve((63, p.Codigo + ":" + p.Precio));
			};
			h["000500"] = m =>
			{
				PinProduct p = PinProduct(state, m.getString(40));
				if (p == null) return Refuse("07", "PRODUCTO INVALIDO");
				Terminal t = state.Terminal(m.getString(41));
				if (t == null) return Refuse("14", "TERMINAL INVALIDA");
				if (!State.SameKey(t, m.getString(43))) return Refuse("06", "USUARIO INVALIDO");
				long valor = Pesos(m);
				if (valor != p.Precio) return Refuse("07", "VALOR INVALIDO");
				if (t.Saldo < valor) return Refuse("09", "NO TIENE SALDO");
				t.Saldo -= valor;
				string pin = random.Next(10000000, 99999999).ToString() + random.Next(1000, 9999);
				string expira = DateTime.Today.AddYears(1).ToString("yyyy-MM-dd");
				Transaction tx = state.Record(t, "pin", valor, ("producto", p.Codigo), ("celular", m.getString(123)), ("expira", expira));
				return Approve((4, m.getString(4)), (37, ISOUtil.zeropad(tx.Id, 12)), (40, m.getString(40)), (63, tx.Id + ":" + pin + ":" + expira));
			};
		}

		private static PinProduct PinProduct(State state, string codigo) =>
			state.PinProviders.SelectMany(p => p.Productos).FirstOrDefault(x => x.Codigo == ISOUtil.zeroUnPad(codigo.Trim()));

		/// <summary>Draws (000080), free series of a number (000081) and the sale (000082).</summary>
		private static void Loterias(State state, Dictionary<string, Func<ISOMsg, ISOMsg>> h)
		{
			h["000080"] = m =>
			{
				var items = state.Lotteries.Select(l => string.Join(":", l.IdLoteria, l.Descripcion, l.ValorFraccion, l.NumeroSorteo, l.FechaSorteo, "0", "0", l.NumeroLoteria));
				return Approve((63, state.Lotteries.Count + "@" + string.Join("@", items)));
			};
			h["000081"] = m =>
			{
				Lottery l = Lottery(state, m.getString(40));
				string numero = m.getString(63);
				if (l == null || m.getString(59) != l.NumeroSorteo) return Refuse("07", "SORTEO INVALIDO");
				if (numero.Length != 4 || !numero.All(char.IsDigit)) return Refuse("07", "NUMERO INVALIDO");
				var free = l.Series.Where(s => !l.Vendidos.Contains(numero + "-" + s)).Select(s => s + ":" + l.Fracciones).ToList();
				if (free.Count == 0) return Refuse("02", "NUMERO AGOTADO");
				return Approve((63, free.Count + "@" + string.Join("@", free)));
			};
			h["000082"] = m =>
			{
				Lottery l = Lottery(state, m.getString(68));
				if (l == null || ISOUtil.zeroUnPad(m.getString(82)) != ISOUtil.zeroUnPad(l.NumeroSorteo)) return Refuse("07", "SORTEO INVALIDO");
				Terminal t = state.Terminal(m.getString(41));
				if (t == null) return Refuse("14", "TERMINAL INVALIDA");
				if (!State.SameKey(t, m.getString(43))) return Refuse("06", "USUARIO INVALIDO");
				string numero = m.getString(63), serie = m.getString(62);
				if (!l.Series.Contains(serie) || l.Vendidos.Contains(numero + "-" + serie)) return Refuse("02", "SERIE NO DISPONIBLE");
				long valor = Pesos(m);
				if (valor != l.ValorFraccion) return Refuse("07", "VALOR INVALIDO");
				if (t.Saldo < valor) return Refuse("09", "NO TIENE SALDO");
				t.Saldo -= valor;
				l.Vendidos.Add(numero + "-" + serie);
				string gana = "G" + random.Next(100000, 999999);
				Transaction tx = state.Record(t, "loteria", valor, ("numero", numero), ("serie", serie), ("loteria", l.Descripcion), ("gana", gana));
				return Approve((37, ISOUtil.zeropad(tx.Id, 12)),
					(63, string.Join(":", gana, numero, l.NumeroSorteo, l.IdLoteria, serie, l.FechaSorteo, l.Fracciones)));
			};
		}

		private static Lottery Lottery(State state, string id) =>
			id == null ? null : state.Lotteries.FirstOrDefault(l => l.IdLoteria == ISOUtil.zeroUnPad(id.Trim()));
	
		/// <summary>The operators (000030 without a new key): a count, then "code:name" items.</summary>
		private static ISOMsg Operadores(State state) =>
			Approve((62, state.Operators.Count + "@" + string.Join("@", state.Operators.Select(o => o.Codigo + ":" + o.Descripcion))));

		/// <summary>The top-up (000004). Field 123 carries the answer's text on success and on refusal.</summary>
		private static void Recargas(State state, Dictionary<string, Func<ISOMsg, ISOMsg>> h)
		{
			h["000004"] = m =>
			{
				Operator o = state.Operators.FirstOrDefault(x => x.Codigo == m.getString(40).Trim());
				if (o == null) return Refuse("07", "OPERADOR INVALIDO");
				Terminal t = state.Terminal(m.getString(41));
				if (t == null) return Refuse("14", "TERMINAL INVALIDA");
				if (!State.SameKey(t, m.getString(43))) return Refuse("06", "CLAVE INVALIDA");
				string numero = m.getString(123);
				numero = numero.Length > 10 ? numero.Substring(numero.Length - 10) : numero;
				if (numero.Length != 10 || !numero.All(char.IsDigit)) return Refuse("07", "NUMERO INVALIDO");
				long valor = Pesos(m);
				if (valor <= 0) return Refuse("07", "VALOR INVALIDO");
				if (t.Saldo < valor) return Refuse("09", "NO TIENE SALDO");
				t.Saldo -= valor;
				Transaction tx = state.Record(t, "recarga", valor, ("celular", numero), ("operador", o.Descripcion));
				return Approve((37, ISOUtil.zeropad(tx.Id, 12)), (123, "RECARGA EXITOSA"));
			};
		}
	}
}
