// The replacement switch's reports: each lists the transactions it has kept for the terminal (known
// by its inpeId), newest first, within the 999 characters of an LLLCHAR field.
using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json.Linq;
using org.jpos.iso;

namespace Switch
{
	public static partial class Handlers
	{
		private static ISOMsg Report(State state, string inpeId, string tipo, int field, string separator, Func<Transaction, string> row, Func<Transaction, bool> filter = null)
		{
			Terminal t = state.Terminals.FirstOrDefault(x => x.InpeId == (inpeId ?? "").Trim());
			if (t == null) return Refuse("14", "USUARIO INVALIDO");
			var rows = new List<string>();
			int length = 0;
			foreach (Transaction tx in state.Transactions.Where(x => x.TerminalId == t.Id && x.Tipo == tipo && (filter == null || filter(x))).Reverse())
			{
				string r = row(tx);
				if (length + r.Length + separator.Length > 999) break;
				rows.Add(r);
				length += r.Length + separator.Length;
			}
			if (rows.Count == 0) return Refuse("25", "NO HAY TRANSACCIONES PARA EL REPORTE");
			return Approve((field, string.Join(separator, rows)));
		}

		private static string Dia(Transaction tx) => tx.Fecha.ToString("yyyy-MM-dd");

		private static void Reportes(State state, Dictionary<string, Func<ISOMsg, ISOMsg>> h)
		{
			h["000901"] = m => Report(state, m.getString(32), "pin", 62, "@",
				tx => string.Join("|", tx.Id, tx.Datos["producto"], tx.Valor, "1", tx.Datos["expira"]));
			h["000900"] = m => Report(state, m.getString(32), "loteria", 62, "@",
				tx => string.Join("|", tx.Id, tx.Datos["serie"], tx.Datos["numero"], tx.Datos["loteria"], tx.Datos["gana"], tx.Valor, "0", "1"));
			// Top-ups (000050): field 123 is the JSON of the request, with the user, the celular and the first day.
			h["000050"] = m =>
			{
				JObject q = JObject.Parse(m.getString(123));
				string celular = (string)q["celular"] ?? "";
				string desde = (string)q["fechaDesde"] ?? "00000000";
				return Report(state, (string)q["idUsuario"], "recarga", 62, "@",
					tx => string.Join(":", tx.Datos["celular"], Dia(tx), tx.Fecha.ToString("HH"), tx.Fecha.ToString("mm"), tx.Datos["operador"], "APROBADA", tx.Id, tx.Valor),
					tx => (celular.Length == 0 || tx.Datos["celular"] == celular) && string.CompareOrdinal(tx.Fecha.ToString("yyyyMMdd"), desde) >= 0);
			};
			h["880009"] = m => Report(state, m.getString(32), "recaudo", 63, "@",
				tx => string.Join("|", tx.Datos["talon"], tx.Datos["convenio"], tx.Datos["referencia1"], tx.Datos["referencia2"], Dia(tx), tx.Valor, "APROBADO"));
			h["017771"] = m => Report(state, m.getString(63), "abonoDaviplata", 63, "@",
				tx => string.Join(":", tx.Id, "ABONO DAVIPLATA", tx.Valor, tx.Datos["celular"], "APROBADO", Dia(tx)));
			h["007780"] = m => Report(state, m.getString(63), "giroDaviplata", 63, "@",
				tx => string.Join(":", tx.Id, "PAGO GIRO", tx.Valor, tx.Datos["celular"], Dia(tx)));
		}
	}
}
