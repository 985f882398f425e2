// Stand-in for System.Management (WMI). Mono's own ManagementObject throws NotImplementedException;
// this one answers VolumeSerialNumber with a stable serial of this machine, taken from its machine id.
using System;
using System.IO;

namespace System.Management
{
	public class ManagementObject
	{
		private readonly string path;

		public ManagementObject(string path) { this.path = path; }

		public object this[string propertyName]
		{
			get
			{
				if (propertyName == "VolumeSerialNumber" && path.StartsWith("Win32_LogicalDisk", StringComparison.OrdinalIgnoreCase))
					return VolumeSerialNumber();
				throw new ManagementException("Not found: " + propertyName);
			}
		}

		/// <summary>Eight hex digits, as Windows shows a volume serial: the start of the machine id.</summary>
		private static string VolumeSerialNumber()
		{
			foreach (string file in new[] { "/etc/machine-id", "/var/lib/dbus/machine-id" })
			{
				if (File.Exists(file))
				{
					string id = File.ReadAllText(file).Trim();
					if (id.Length >= 8) return id.Substring(0, 8).ToUpperInvariant();
				}
			}
			return ((uint)Environment.MachineName.GetHashCode()).ToString("X8");
		}
	}

	public class ManagementObjectSearcher : IDisposable
	{
		public void Dispose() { }
	}

	public class ManagementException : Exception
	{
		public ManagementException(string message) : base(message) { }
	}
}
