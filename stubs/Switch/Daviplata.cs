// The replacement switch's subsidy transfer payouts and Daviplata cash-in.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using org.jpos.iso;

namespace Switch
{
	public static partial class Handlers
	{
		/// <summary>The terminal sends the date with ToShortDateString on this same machine, so it is read with the current culture's short date pattern only.</summary>
		private static bool SameDate(string stored, string sent) =>
			DateTime.TryParseExact(sent, CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern, CultureInfo.CurrentCulture, DateTimeStyles.None, out DateTime d)
				&& d.ToString("yyyy-MM-dd") == stored;

		private static void Daviplata(State state, Dictionary<string, Func<ISOMsg, ISOMsg>> h)
		{
			// The pending transfer of a person (007778). Field 35 is "cedula=birth date"; on success field 63
			// holds idGiro@puntoVenta@nombre@apellido@valor@celular@documento.
			h["007778"] = m =>
			{
				Terminal t = state.Terminal(m.getString(41));
				if (t == null) return Refuse("14", "TERMINAL INVALIDA");
				if (ISOUtil.zeroUnPad(m.getString(43).Trim()) != ISOUtil.zeroUnPad(t.Clave)) return Refuse("55", "CLAVE INVALIDA");
				string[] persona = m.getString(35).Split('=');
				string cedula = ISOUtil.zeroUnPad(persona[0]);
				var giros = state.Transfers.Where(g => g.Cedula == cedula).ToList();
				if (giros.Count == 0) return Refuse("25", "NO HAY GIROS PARA LA CEDULA " + cedula);
				Transfer giro = giros.FirstOrDefault(g => !g.Pagado);
				if (giro == null) return Refuse("94", "EL GIRO YA FUE PAGADO");
				if (persona.Length < 2 || !SameDate(giro.FechaNacimiento, persona[1])) return Refuse("56", "FECHA DE NACIMIENTO NO CORRESPONDE");
				if (ISOUtil.zeroUnPad(m.getString(42)) != giro.CodigoFamilia) return Refuse("57", "CODIGO DE FAMILIA NO CORRESPONDE");
				return Approve((63, string.Join("@", giro.IdGiro, t.PuntodeventaId, giro.Nombre, giro.Apellido, giro.Valor, giro.Celular, giro.Cedula)));
			};
			// The payout (007779) to the celular in field 61; a transfer is paid once.
			h["007779"] = m =>
			{
				Terminal t = state.Terminal(m.getString(41));
				if (t == null) return Refuse("14", "TERMINAL INVALIDA");
				if (!State.SameKey(t, m.getString(43))) return Refuse("55", "CLAVE INVALIDA");
				Transfer giro = state.Transfers.FirstOrDefault(g => g.IdGiro == ISOUtil.zeroUnPad(m.getString(8)));
				if (giro == null) return Refuse("25", "GIRO NO EXISTE");
				if (giro.Pagado) return Refuse("94", "EL GIRO YA FUE PAGADO");
				giro.Pagado = true;
				Transaction tx = state.Record(t, "giroDaviplata", giro.Valor, ("celular", m.getString(61)), ("beneficiario", giro.Nombre + " " + giro.Apellido));
				return Approve((37, ISOUtil.zeropad(tx.Id, 12)), (63, "GIRO PAGADO"));
			};
			// Cash-in to a Daviplata wallet (017770): the wallet in field 2, the depositor in field 63.
			h["017770"] = m =>
			{
				Terminal t = Authenticated(state, m, out ISOMsg refusal);
				if (t == null) return refusal;
				string cuenta = ISOUtil.zeroUnPad(m.getString(2));
				if (cuenta.Length != 10 || !cuenta.StartsWith("3")) return Refuse("14", "NUMERO DAVIPLATA INVALIDO");
				long valor = Pesos(m);
				if (valor <= 0) return Refuse("13", "VALOR INVALIDO");
				if (t.Saldo < valor) return Refuse("51", "NO TIENE SALDO");
				t.Saldo -= valor;
				Transaction tx = state.Record(t, "abonoDaviplata", valor, ("celular", cuenta), ("depositante", m.getString(63).Split('=')[0]));
				return Approve((37, ISOUtil.zeropad(tx.Id, 12)), (63, "ABONO EXITOSO AL DAVIPLATA " + cuenta + " POR $ " + valor + " ID TRX " + tx.Id));
			};
		}
	}
}
