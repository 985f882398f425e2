// Stand-in for Microsoft.Reporting.WinForms (ReportViewer, LocalReport, ReportDataSource), which is not
// to be had here. It is a plain renderer with no layout engine and no printing: RefreshReport reads the
// embedded RDL report, evaluates each textbox's value (plain text, or Fields!X.Value, also inside
// First(..., "DataSet")) against the first item of the data source of that name, and shows the results
// as lines of text. A missing report or data source shows its error in the viewer, as the real one does.
using System;
using System.Collections;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using System.Xml.Linq;

namespace Microsoft.Reporting.WinForms
{
	public class ReportDataSource
	{
		public string Name { get; set; }
		public object Value { get; set; }
	}

	public sealed class ReportDataSourceCollection : Collection<ReportDataSource> { }

	public class LocalReport
	{
		private string embeddedResource;
		internal Assembly ResourceAssembly;

		public ReportDataSourceCollection DataSources { get; } = new ReportDataSourceCollection();

		/// <summary>As in the real LocalReport, the name is looked up in the assembly that sets it.</summary>
		public string ReportEmbeddedResource
		{
			get => embeddedResource;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set
			{
				embeddedResource = value;
				ResourceAssembly = Assembly.GetCallingAssembly();
			}
		}

		internal string[] Render()
		{
			if (string.IsNullOrEmpty(embeddedResource))
				throw new InvalidOperationException("The report definition for report 'Report' has not been specified.");
			XDocument rdl;
			using (Stream stream = ResourceAssembly.GetManifestResourceStream(embeddedResource))
			{
				if (stream == null)
					throw new InvalidOperationException("The report definition for report '" + embeddedResource + "' has not been specified. Could not find the embedded resource.");
				rdl = XDocument.Load(stream);
			}
			XNamespace ns = rdl.Root.Name.Namespace;
			string defaultDataSet = rdl.Root.Descendants(ns + "DataSet").Select(d => (string)d.Attribute("Name")).FirstOrDefault();
			return rdl.Root.Element(ns + "Body").Descendants(ns + "Textbox")
				.Select(t => string.Concat(t.Descendants(ns + "Value").Select(v => Evaluate(v.Value, defaultDataSet))))
				.ToArray();
		}

		private static readonly Regex fieldPattern = new Regex(@"^=\s*(?:First\(\s*)?Fields!(\w+)\.Value\s*(?:,\s*""([^""]+)""\s*\))?\s*$");

		private string Evaluate(string expression, string defaultDataSet)
		{
			if (!expression.StartsWith("=")) return expression;
			Match m = fieldPattern.Match(expression);
			if (!m.Success) throw new InvalidOperationException("The expression '" + expression + "' is not supported by this viewer.");
			string dataSet = m.Groups[2].Success ? m.Groups[2].Value : defaultDataSet;
			ReportDataSource source = DataSources.FirstOrDefault(d => d.Name == dataSet);
			if (source == null)
				throw new InvalidOperationException("A data source instance has not been supplied for the data source '" + dataSet + "'.");
			object item = First(source.Value);
			if (item == null) return "";
			PropertyDescriptor property = TypeDescriptor.GetProperties(item)[m.Groups[1].Value];
			if (property == null)
				throw new InvalidOperationException("The field '" + m.Groups[1].Value + "' is not in the data source '" + dataSet + "'.");
			return Convert.ToString(property.GetValue(item));
		}

		private static object First(object value)
		{
			if (value is BindingSource binding) return binding.Count > 0 ? binding[0] : null;
			if (value is IEnumerable list && !(value is string))
			{
				foreach (object o in list) return o;
				return null;
			}
			return value;
		}
	}

	public class ReportViewer : UserControl
	{
		private readonly TextBox page = new TextBox { Multiline = true, ReadOnly = true, Dock = DockStyle.Fill, ScrollBars = ScrollBars.Vertical };

		public ReportViewer()
		{
			Controls.Add(page);
		}

		public LocalReport LocalReport { get; } = new LocalReport();

		public bool ShowBackButton { get; set; } = true;
		public bool ShowContextMenu { get; set; } = true;
		public bool ShowCredentialPrompts { get; set; } = true;
		public bool ShowDocumentMapButton { get; set; } = true;
		public bool ShowFindControls { get; set; } = true;
		public bool ShowPageNavigationControls { get; set; } = true;
		public bool ShowParameterPrompts { get; set; } = true;
		public bool ShowPromptAreaButton { get; set; } = true;
		public bool ShowRefreshButton { get; set; } = true;
		public bool ShowStopButton { get; set; } = true;
		public bool ShowZoomControl { get; set; } = true;

		/// <summary>The rendered ticket, one line per textbox; or the processing error.</summary>
		public override string Text
		{
			get => page.Text;
			set => page.Text = value;
		}

		public void RefreshReport()
		{
			try
			{
				Text = string.Join(Environment.NewLine, LocalReport.Render());
				page.Select(0, 0);
			}
			catch (Exception e) when (e is InvalidOperationException || e is System.Xml.XmlException)
			{
				Text = "An error occurred during local report processing." + Environment.NewLine + e.Message;
			}
		}
	}
}
