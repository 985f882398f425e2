// The replacement switch's bill collection: agreements found by barcode or by code, and their payments.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;
using Newtonsoft.Json;
using org.jpos.iso;

namespace Switch
{
	public static partial class Handlers
	{
		/// <summary>Barcode lookup (770011), agreement by code or account (007793) and payment (383838, or 383840 when the agreement's code is its IAC).</summary>
		private static void Recaudos(State state, Dictionary<string, Func<ISOMsg, ISOMsg>> h)
		{
			h["770011"] = m =>
			{
				string barcode = Regex.Replace(m.getString(63) ?? "", @"[^0-9]", "");
				Match iac = Regex.Match(barcode, @"^415(\d{13})8020");
				Agreement a = iac.Success ? state.Agreements.FirstOrDefault(x => x.IAC == iac.Groups[1].Value) : null;
				if (a == null) return Refuse("90", "CONVENIO NO ENCONTRADO PARA EL CODIGO DE BARRAS");
				Match parts = Regex.Match(barcode.Substring(20), @"^(\d{" + a.LongitudReferencia + @"})(?:3900(\d{10}))?(?:96(\d{8}))?$");
				if (!parts.Success) return Refuse("91", "CODIGO DE BARRAS INVALIDO PARA " + a.Nombre);
				string fecha = "";
				if (parts.Groups[3].Success)
				{
					if (!DateTime.TryParseExact(parts.Groups[3].Value, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, out DateTime due))
						return Refuse("91", "FECHA INVALIDA EN EL CODIGO DE BARRAS");
					fecha = due.ToString("ddMMyyyy");
				}
				var convenio = new Dictionary<string, string>
				{
					["IAC"] = a.IAC,
					["descripcion"] = a.Nombre,
					["validaFecha"] = parts.Groups[3].Success ? "1" : "0",
					["tipoCuentaDestino"] = a.TipoCuentaDestino,
					["cuentaDestino"] = a.CuentaDestino,
					["nombreReferencia1"] = a.NombreRef1,
					["referencia1"] = parts.Groups[1].Value,
					["fecha"] = fecha,
					["valor"] = parts.Groups[2].Success ? long.Parse(parts.Groups[2].Value) + ".00" : null,
					["formato"] = "GS1-128",
					["codigoEntidad"] = a.CodigoEntidad,
					["codigoOficina"] = a.CodigoOficina,
					["codigoConvenio"] = a.CodigoConvenio,
					["tipoCuentaRecaudadora"] = a.TipoCuentaRecaudadora,
					["cuentaRecaudadora"] = a.CuentaRecaudadora,
				};
				return Approve((123, JsonConvert.SerializeObject(convenio, new JsonSerializerSettings { NullValueHandling = NullValueHandling.Ignore })));
			};
			h["007793"] = m =>
			{
				string code = (m.getString(62) ?? "").Trim();
				Agreement a = state.Agreements.FirstOrDefault(x => x.CodigoConvenio == code || x.CuentaDestino == code);
				if (a == null) return Refuse("90", "NO EXISTE UN CONVENIO CON EL CODIGO O LA CUENTA " + code);
				return Approve((63, string.Join("@", a.Consecutivo, a.CodigoEntidad, a.CodigoOficina, a.CodigoConvenio, a.IAC, a.Nombre,
					a.TipoCuentaDestino, a.CuentaDestino, a.ControlRef1, a.NombreRef1, a.ControlRef2, a.NombreRef2,
					a.PermiteMayorValor, a.PermiteMenorValor, a.PermiteValorEnCeros, a.PermiteValorExacto, a.ValidaFechas, a.CantidadDiasVencimiento,
					a.CuentaRecaudadora, a.TipoCuentaRecaudadora, DateTime.Today.ToString("yyyy-MM-dd"))));
			};
			h["383838"] = h["383840"] = m =>
			{
				Agreement a = state.Agreements.FirstOrDefault(x => x.CodigoConvenio == (m.getString(55) ?? "").Trim());
				if (a == null) return Refuse("90", "CONVENIO NO EXISTE");
				if ((m.getString(3) == "383840") != (a.CodigoConvenio == a.IAC)) return Refuse("12", "TRANSACCION NO CORRESPONDE AL CONVENIO");
				Terminal t = state.Terminal(m.getString(41));
				if (t == null) return Refuse("14", "TERMINAL INVALIDA");
				if (!State.SameKey(t, m.getString(43))) return Refuse("55", "CLAVE INVALIDA");
				string referencia1 = m.getString(61);
				if (string.IsNullOrWhiteSpace(referencia1)) return Refuse("30", "REFERENCIA INVALIDA");
				long valor = Pesos(m);
				if (valor <= 0) return Refuse("13", "VALOR INVALIDO");
				if (t.Saldo < valor) return Refuse("51", "NO TIENE SALDO");
				t.Saldo -= valor;
				Transaction tx = state.Record(t, "recaudo", valor, ("convenio", a.Nombre), ("referencia1", referencia1), ("referencia2", m.getString(62) ?? ""));
				string talon = "T" + tx.Id;
				tx.Datos["talon"] = talon;
				return Approve((37, ISOUtil.zeropad(tx.Id, 12)), (62, talon), (63, tx.Fecha.ToString("HH:mm:ss") + " " + tx.Fecha.ToString("dd/MM/yyyy")));
			};
		}
	}
}
