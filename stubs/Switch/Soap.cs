// The replacement for the ObdaRixService web service: its login operation, which activates a terminal.
using System.Linq;
using System.Xml.Linq;

namespace Switch
{
	public static class Soap
	{
		private static readonly XNamespace Env = "http://schemas.xmlsoap.org/soap/envelope/";
		private static readonly XNamespace Ws = "http://ws.obdarix.com/";

		public static string Answer(State state, XDocument request, out int status)
		{
			XElement call = request.Root.Element(Env + "Body")?.Elements().FirstOrDefault();
			if (call == null || call.Name != Ws + "login")
			{
				status = 500;
				return Fault("Operacion no soportada");
			}
			status = 200;
			string usuario = (string)call.Element("usuario");
			string clave = (string)call.Element("clave");
			string serial = (string)call.Element("serialHD");
			return Envelope(new XElement(Ws + "loginResponse", Login(state, usuario, clave, serial)));
		}

		/// <summary>A known terminal with its key and a disk serial is activated: the answer gives the
		/// switch's host and port, and the serial is kept.</summary>
		private static XElement Login(State state, string usuario, string clave, string serial)
		{
			Terminal t = state.Terminal(usuario);
			if (t == null || t.Clave != clave)
				return Dto(false, "Terminal o clave invalida", null, null, 0, usuario, serial);
			if (string.IsNullOrWhiteSpace(serial))
				return Dto(false, "No se pudo identificar el equipo", null, null, 0, usuario, serial);
			t.Serial = serial;
			return Dto(true, "Terminal activada", t, state.Host, state.Port, usuario, serial);
		}

		private static XElement Dto(bool estado, string message, Terminal t, string host, int port, string usuario, string serial) =>
			new XElement("return",
				new XElement("clave", ""),
				new XElement("comercio", t?.ComercioId ?? ""),
				new XElement("estado", estado ? "true" : "false"),
				new XElement("host", host ?? ""),
				new XElement("idUsuario", t?.InpeId ?? ""),
				new XElement("message", message),
				new XElement("nombre", t?.Nombre ?? ""),
				new XElement("port", port),
				new XElement("puntodeventa", t?.PuntodeventaId ?? ""),
				new XElement("serialHD", serial ?? ""),
				new XElement("terminal", usuario ?? ""));

		private static string Envelope(XElement body) =>
			new XDocument(new XElement(Env + "Envelope", new XAttribute(XNamespace.Xmlns + "S", Env), new XElement(Env + "Body", body))).ToString(SaveOptions.DisableFormatting);

		private static string Fault(string text) =>
			Envelope(new XElement(Env + "Fault", new XElement("faultcode", "S:Server"), new XElement("faultstring", text)));
	}
}
