// The replacement switch's pending invoices of the shops, and the key exchange of the transfers portal.
using System;
using System.Collections.Generic;
using System.Linq;
using org.jpos.iso;

namespace Switch
{
	public static partial class Handlers
	{
		private static readonly Random keyHalf = new Random();

		private static void Abonos(State state, Dictionary<string, Func<ISOMsg, ISOMsg>> h)
		{
			// The shop's pending invoice (007788), by the comercio in field 32; "98" when there is none.
			h["007788"] = m =>
			{
				Invoice f = state.Invoices.FirstOrDefault(x => x.ComercioId == (m.getString(32) ?? "").Trim() && x.SaldoTotal > 0);
				if (f == null) return Refuse("98", "NO TIENE FACTURAS PENDIENTES DE PAGO");
				return Approve((63, string.Join("@", f.IdFactura, f.Comisiones, f.SaldoInicial, f.SaldoTotal, f.Abonos, f.AjusteCredito,
					f.AjusteDebito, f.EntregaDinero, f.DevolucionDinero, f.Pagos, f.OtrosCargos, f.ValorCausado, f.ComercioId, f.VentasHastaHoy, f.TotalCorte)));
			};
			// A payment toward it (007785): whole pesos in field 4, the terminal zero-padded in field 41.
			h["007785"] = m =>
			{
				Terminal t = state.Terminal(m.getString(41));
				if (t == null) return Refuse("14", "TERMINAL INVALIDA");
				if (!State.SameKey(t, m.getString(43))) return Refuse("55", "CLAVE INVALIDA");
				Invoice f = state.Invoices.FirstOrDefault(x => x.ComercioId == t.ComercioId && x.SaldoTotal > 0);
				if (f == null) return Refuse("98", "NO TIENE FACTURAS PENDIENTES DE PAGO");
				long valor = long.Parse(m.getString(4));
				if (valor <= 0 || valor > f.SaldoTotal) return Refuse("13", "EL VALOR DEBE ESTAR ENTRE 1 Y " + f.SaldoTotal);
				f.SaldoTotal -= valor;
				f.Abonos += valor;
				Transaction tx = state.Record(t, "abono", valor, ("factura", f.IdFactura));
				return Approve((63, "ABONO REGISTRADO ID TRX " + tx.Id + ". NUEVO SALDO DE LA FACTURA $ " + f.SaldoTotal));
			};
			// The switch's half of the portal key (112001): a number from 1 to 5 in field 25, for a known
			// terminal on the computer it was activated on.
			h["112001"] = m =>
			{
				Terminal t = state.Terminal(m.getString(41));
				if (t == null) return Refuse("14", "TERMINAL INVALIDA");
				if (t.Serial != null && t.Serial != m.getString(123)) return Refuse("63", "EQUIPO NO CORRESPONDE A LA TERMINAL");
				lock (keyHalf) return Approve((25, (1 + keyHalf.Next(5)).ToString()));
			};
		}
	}
}
