// The replacement switch's state: kept in memory, seeded from its data file (switch-data.json).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Newtonsoft.Json;

namespace Switch
{
	public sealed class Terminal
	{
		public string Id;
		public string Clave;
		public bool DebeCambiarClave;
		public string Nombre;
		public string ComercioId;
		public string PuntodeventaId;
		public string InpeId;
		public string Usuacuenta;
		public string Facturacion;
		public int DiferenciaConfirmarValor;
		public long Saldo;
		public List<string> Productos = new List<string>();
		public string UrlLogin;
		public string Serial;
	}

	public sealed class ProductType
	{
		public string Id;
		public string Descripcion;
	}

	public sealed class PinProduct
	{
		public string Codigo;
		public string Descripcion;
		public long Precio;
	}

	public sealed class Operator
	{
		public string Codigo;
		public string Descripcion;
	}

	/// <summary>A bill agreement. Its barcode is "415" + IAC (13 digits) + "8020" + reference
	/// (LongitudReferencia digits), then optionally "3900" + amount (10 digits) and "96" + due date (yyyyMMdd).</summary>
	public sealed class Agreement
	{
		public string Consecutivo;
		public string CodigoConvenio;
		public string IAC;
		public string Nombre;
		public string CodigoEntidad;
		public string CodigoOficina;
		public string TipoCuentaDestino;
		public string CuentaDestino;
		public string TipoCuentaRecaudadora;
		public string CuentaRecaudadora;
		public int LongitudReferencia;
		// What the code lookup (007793) returns: a ControlRef of "0" means the agreement takes no such reference.
		public string ControlRef1;
		public string NombreRef1;
		public string ControlRef2;
		public string NombreRef2;
		public string PermiteMayorValor;
		public string PermiteMenorValor;
		public string PermiteValorEnCeros;
		public string PermiteValorExacto;
		public string ValidaFechas;
		public string CantidadDiasVencimiento;
	}

	/// <summary>A distributor who lends or takes back cash: its user and 4-digit PIN.</summary>
	public sealed class Distributor
	{
		public string Usuario;
		public string Pin;
	}

	public sealed class CollectionCentre
	{
		public string Id;
		public string Nombre;
	}

	/// <summary>A cash dispersion waiting for a terminal to accept or reject it.</summary>
	public sealed class Dispersion
	{
		public string Id;
		public string TerminalId;
		public string Fecha;
		public string Medio;
		public long Valor;
		public string Tipo;
		public string Centro;
	}

	/// <summary>A subsidy transfer waiting to be paid out to its beneficiary.</summary>
	public sealed class Transfer
	{
		public string IdGiro;
		public string Cedula;
		public string FechaNacimiento;
		public string CodigoFamilia;
		public string Nombre;
		public string Apellido;
		public long Valor;
		public string Celular;
		public bool Pagado;
	}

	/// <summary>A shop's pending invoice; its fifteen values in the order that RegistroAbono shows them.</summary>
	public sealed class Invoice
	{
		public string ComercioId;
		public string IdFactura;
		public long Comisiones;
		public long SaldoInicial;
		public long SaldoTotal;
		public long Abonos;
		public long AjusteCredito;
		public long AjusteDebito;
		public long EntregaDinero;
		public long DevolucionDinero;
		public long Pagos;
		public long OtrosCargos;
		public long ValorCausado;
		public long VentasHastaHoy;
		public long TotalCorte;
	}

	public sealed class PinProvider
	{
		public int Id;
		public string Descripcion;
		public List<PinProduct> Productos = new List<PinProduct>();
	}

	/// <summary>A lottery's next draw, the series it sells for each number, and the fractions of a series.</summary>
	public sealed class Lottery
	{
		public string IdLoteria;
		public string Descripcion;
		public string NumeroLoteria;
		public string NumeroSorteo;
		public string FechaSorteo;
		public long ValorFraccion;
		public int Fracciones;
		public List<string> Series = new List<string>();
		public List<string> Vendidos = new List<string>();
	}

	/// <summary>The billing resolution printed on the tickets of terminals that bill; each ticket takes the next invoice number.</summary>
	public sealed class Resolution
	{
		public string Encabezado;
		public string Texto;
		public long SiguienteFactura;
	}

	/// <summary>A sale or payment, kept for the reports.</summary>
	public sealed class Transaction
	{
		public string Id;
		public string TerminalId;
		public string Tipo;
		public DateTime Fecha;
		public long Valor;
		public Dictionary<string, string> Datos = new Dictionary<string, string>();
	}

	public sealed class State
	{
		public long NextId = 100001;
		public List<Terminal> Terminals = new List<Terminal>();
		public List<ProductType> ProductTypes = new List<ProductType>();
		public List<PinProvider> PinProviders = new List<PinProvider>();
		public List<Operator> Operators = new List<Operator>();
		public List<Agreement> Agreements = new List<Agreement>();
		public List<Distributor> Distributors = new List<Distributor>();
		public List<CollectionCentre> CollectionCentres = new List<CollectionCentre>();
		public List<Dispersion> Dispersions = new List<Dispersion>();
		public List<Transfer> Transfers = new List<Transfer>();
		public List<Invoice> Invoices = new List<Invoice>();
		public List<Lottery> Lotteries = new List<Lottery>();
		public Resolution Resolucion = new Resolution();
		public List<Transaction> Transactions = new List<Transaction>();

		/// <summary>The host and ISO port that terminals are told to use; set when the switch starts.</summary>
		[JsonIgnore] public string Host;
		[JsonIgnore] public int Port;

		public static State Load(string path) => JsonConvert.DeserializeObject<State>(File.ReadAllText(path));

		/// <summary>Field 41 arrives space-padded, and some calls zero-pad it too.</summary>
		public Terminal Terminal(string id)
		{
			string trimmed = id == null ? null : org.jpos.iso.ISOUtil.zeroUnPad(id.Trim());
			return Terminals.FirstOrDefault(t => t.Id == trimmed);
		}

		/// <summary>The key in field 43 arrives space-padded to 40 characters.</summary>
		public static bool SameKey(Terminal terminal, string clave) => terminal != null && clave != null && terminal.Clave == clave.Trim();

		/// <summary>Some screens send the key as the lowercase hex MD5 of its text.</summary>
		public static bool SameKeyHash(Terminal terminal, string md5)
		{
			if (terminal == null || md5 == null) return false;
			using (var hash = System.Security.Cryptography.MD5.Create())
			{
				byte[] bytes = hash.ComputeHash(System.Text.Encoding.UTF8.GetBytes(terminal.Clave));
				return string.Concat(bytes.Select(b => b.ToString("x2"))) == md5.Trim();
			}
		}

		public string NewId() => (NextId++).ToString();

		public Transaction Record(Terminal terminal, string tipo, long valor, params (string, string)[] datos)
		{
			var tx = new Transaction { Id = NewId(), TerminalId = terminal.Id, Tipo = tipo, Fecha = DateTime.Now, Valor = valor };
			foreach (var (k, v) in datos) tx.Datos[k] = v;
			Transactions.Add(tx);
			return tx;
		}
	}
}
