// The replacement switch's answers, one handler per processing code (field 3), computed from the
// request and the state.
using System;
using System.Collections.Generic;
using org.jpos.iso;

namespace Switch
{
	public static partial class Handlers
	{
		public static Dictionary<string, Func<ISOMsg, ISOMsg>> All(State state)
		{
			var handlers = new Dictionary<string, Func<ISOMsg, ISOMsg>>();
			Comunes(state, handlers);
			Pines(state, handlers);
			Loterias(state, handlers);
			Recargas(state, handlers);
			Recaudos(state, handlers);
			Efectivo(state, handlers);
			Daviplata(state, handlers);
			Abonos(state, handlers);
			Reportes(state, handlers);
			return handlers;
		}

		public static ISOMsg Reply(string code, params (int, string)[] fields)
		{
			var m = new ISOMsg();
			m.set(new ISOField(39, code));
			foreach (var (n, v) in fields) m.set(new ISOField(n, v));
			return m;
		}

		public static ISOMsg Approve(params (int, string)[] fields) => Reply("00", fields);

		/// <summary>A refusal carries its text in both field 63 and field 123, since callers differ in which they read.</summary>
		public static ISOMsg Refuse(string code, string text) => Reply(code, (63, text), (123, text));

		public static string Amount(long value) => ISOUtil.zeropad(value.ToString(), 12);

		private static readonly Random random = new Random();

		private static Terminal Authenticated(State state, ISOMsg m, out ISOMsg refusal)
		{
			Terminal t = state.Terminal(m.getString(41));
			refusal = null;
			if (t == null) refusal = Refuse("14", "TERMINAL NO REGISTRADA");
			else if (!State.SameKey(t, m.getString(43))) refusal = Refuse("55", "CLAVE INVALIDA");
			return refusal == null ? t : null;
		}

		/// <summary>Login (000020), products (000023), balance (000024) and the key change (000030, told
		/// apart from the operator list by its terminal and new key).</summary>
		private static void Comunes(State state, Dictionary<string, Func<ISOMsg, ISOMsg>> h)
		{
			h["000020"] = m =>
			{
				Terminal t = Authenticated(state, m, out ISOMsg refusal);
				if (t == null) return refusal;
				string estado = t.DebeCambiarClave ? "2" : "1";
				string record = string.Join(":", t.Id, "0", t.InpeId, t.ComercioId, t.Nombre, t.PuntodeventaId, t.Id, estado, "0",
					state.Host, state.Port.ToString(), t.Usuacuenta, t.Facturacion, t.DiferenciaConfirmarValor.ToString(), "0", "0", "0", t.UrlLogin);
				return Approve((63, record));
			};
			h["000023"] = m =>
			{
				Terminal t = state.Terminal(m.getString(41));
				if (t == null) return Refuse("14", "TERMINAL NO REGISTRADA");
				var items = new List<string>();
				foreach (ProductType p in state.ProductTypes)
					if (t.Productos.Contains(p.Id)) items.Add(p.Id + ":" + p.Descripcion);
				return Approve((63, string.Join("@", items)));
			};
			h["000024"] = m =>
			{
				Terminal t = state.Terminal(m.getString(41));
				return t == null ? Refuse("14", "TERMINAL NO REGISTRADA") : Approve((4, Amount(t.Saldo)));
			};
			h["000026"] = m =>
			{
				Terminal t = state.Terminal(m.getString(41));
				if (t == null) return Refuse("14", "TERMINAL NO REGISTRADA");
				if (t.Facturacion != "1") return Refuse("05", "LA TERMINAL NO FACTURA");
				Resolution r = state.Resolucion;
				return Approve((63, r.Encabezado + "@" + r.Texto + "@" + (r.SiguienteFactura++)));
			};
			h["000030"] = m =>
			{
				if (!m.hasField(63)) return Operadores(state);
				Terminal t = Authenticated(state, m, out ISOMsg refusal);
				if (t == null) return refusal;
				string nueva = m.getString(63).Trim();
				if (nueva.Length < 6) return Refuse("57", "LA NUEVA CLAVE DEBE TENER AL MENOS 6 DIGITOS");
				t.Clave = nueva;
				t.DebeCambiarClave = false;
				return Approve((63, "CLAVE CAMBIADA"));
			};
		}
	}
}
