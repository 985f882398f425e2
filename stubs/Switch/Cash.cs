// The replacement switch's cash jobs: the day's cash, cash from and back to distributors, cash from
// collection centres, and pending dispersions.
using System;
using System.Collections.Generic;
using System.Linq;
using org.jpos.iso;

namespace Switch
{
	public static partial class Handlers
	{
		private static string Exitosa(Transaction tx) => "Transaccion exitosa ID TRX " + tx.Id;

		private static void Efectivo(State state, Dictionary<string, Func<ISOMsg, ISOMsg>> h)
		{
			// The day's cash (881009): the amount typed, in field 63.
			h["881009"] = m =>
			{
				Terminal t = Authenticated(state, m, out ISOMsg refusal);
				if (t == null) return refusal;
				if (!long.TryParse(m.getString(63), out long valor) || valor < 0) return Refuse("13", "VALOR INVALIDO");
				Transaction tx = state.Record(t, "registroEfectivo", valor);
				return Approve((63, "REGISTRO DE EFECTIVO EXITOSO POR $ " + valor + " ID TRX " + tx.Id));
			};
			// Cash lent by a distributor (880002) raises the balance; cash given back (880004) lowers it.
			h["880002"] = m => Prestamo(state, m, +1);
			h["880004"] = m => Prestamo(state, m, -1);
			// Collection centres: the list (880014), one by id (880015), and cash accepted from one (880016, key as MD5 in field 47).
			h["880014"] = m => Approve((63, string.Join(":", state.CollectionCentres.Select(c => c.Id + "@" + c.Nombre))));
			h["880015"] = m =>
			{
				CollectionCentre c = state.CollectionCentres.FirstOrDefault(x => x.Id == (m.getString(32) ?? "").Trim());
				return c == null ? Refuse("25", "CENTRO DE ACOPIO NO EXISTE") : Approve((63, c.Id + ":" + c.Nombre));
			};
			h["880016"] = m =>
			{
				Terminal t = state.Terminal(m.getString(32));
				if (t == null) return Refuse("14", "TERMINAL INVALIDA");
				if (!State.SameKeyHash(t, m.getString(47))) return Refuse("55", "CLAVE INVALIDA");
				CollectionCentre c = state.CollectionCentres.FirstOrDefault(x => x.Id == (m.getString(33) ?? "").Trim());
				if (c == null) return Refuse("25", "CENTRO DE ACOPIO NO EXISTE");
				long valor = long.Parse(m.getString(4));
				t.Saldo += valor;
				Transaction tx = state.Record(t, "centroAcopio", valor, ("centro", c.Nombre));
				return Approve((63, Exitosa(tx)), (62, tx.Fecha.ToString("HH:mm:ss") + " " + tx.Fecha.ToString("dd/MM/yyyy")));
			};
			// Pending dispersions: the list (880010, records "id@0@fecha@medio@valor@tipo@0@centro" joined by ":"),
			// rejection (880012) and acceptance (880013), both with the key as MD5 in field 46.
			h["880010"] = m =>
			{
				var pending = state.Dispersions.Where(d => d.TerminalId == (m.getString(41) ?? "").Trim()).ToList();
				if (pending.Count == 0) return Refuse("99", "NO TIENE DISPERSIONES PENDIENTES");
				return Approve((124, string.Join(":", pending.Select(d => string.Join("@", d.Id, "0", d.Fecha, d.Medio, d.Valor, d.Tipo, "0", d.Centro)))));
			};
			h["880012"] = m => Dispersion(state, m, false);
			h["880013"] = m => Dispersion(state, m, true);
		}

		private static ISOMsg Prestamo(State state, ISOMsg m, int sign)
		{
			Terminal t = Authenticated(state, m, out ISOMsg refusal);
			if (t == null) return refusal;
			Distributor d = state.Distributors.FirstOrDefault(x => x.Usuario == (m.getString(62) ?? "").Trim());
			if (d == null || d.Pin != (m.getString(63) ?? "").Trim()) return Refuse("56", "USUARIO O PIN DEL DISTRIBUIDOR INVALIDO");
			long valor = Pesos(m);
			if (sign < 0 && t.Saldo < valor) return Refuse("51", "NO TIENE SALDO PARA LA DEVOLUCION");
			t.Saldo += sign * valor;
			Transaction tx = state.Record(t, sign > 0 ? "prestamo" : "devolucion", valor, ("distribuidor", d.Usuario));
			return Approve((37, ISOUtil.zeropad(tx.Id, 12)));
		}

		private static ISOMsg Dispersion(State state, ISOMsg m, bool accept)
		{
			Terminal t = state.Terminal(m.getString(41));
			if (t == null) return Refuse("14", "TERMINAL INVALIDA");
			Dispersion d = state.Dispersions.FirstOrDefault(x => x.Id == (m.getString(61) ?? "").Trim() && x.TerminalId == t.Id);
			if (d == null) return Refuse("25", "DISPERSION NO EXISTE");
			if (!State.SameKeyHash(t, m.getString(46))) return Refuse("55", "CLAVE INVALIDA");
			state.Dispersions.Remove(d);
			if (!accept) return Approve((63, "DISPERSION RECHAZADA"));
			t.Saldo += d.Valor;
			Transaction tx = state.Record(t, "dispersion", d.Valor, ("centro", d.Centro));
			return Approve((63, Exitosa(tx)));
		}
	}
}
