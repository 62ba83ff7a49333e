// Stand-in for the report viewer's LocalReport and the types around it (Microsoft.Reporting.WinForms),
// part of a report renderer that no package here serves. Only what ValraZo calls is here. It does
// not read the .rdlc report files: the "report" is plain text of the report's name, its parameters
// and the rows of each data source, shown by ReportViewer and rendered to PDF by PlainPdf.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.Data;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    public sealed class ReportDataSource
    {
        public ReportDataSource() { }

        public ReportDataSource(string name, object value)
        {
            Name = name;
            Value = value;
        }

        public string Name { get; set; }

        /// <summary>A DataTable, a DataView or a BindingSource over one.</summary>
        public object Value { get; set; }
    }

    public sealed class ReportParameter
    {
        public ReportParameter() { }

        public ReportParameter(string name, string value)
        {
            Name = name;
            Values.Add(value);
        }

        public string Name { get; set; }

        public StringCollection Values { get; } = new StringCollection();
    }

    public sealed class Warning
    {
        internal Warning() { }
    }

    public sealed class SubreportProcessingEventArgs : EventArgs
    {
        internal SubreportProcessingEventArgs(string reportPath)
        {
            ReportPath = reportPath;
        }

        internal string ReportPath { get; }

        /// <summary>The handler adds the subreport's data sources here.</summary>
        public Collection<ReportDataSource> DataSources { get; } = new Collection<ReportDataSource>();
    }

    public delegate void SubreportProcessingEventHandler(object sender, SubreportProcessingEventArgs e);

    public sealed class LocalReport
    {
        readonly List<ReportParameter> parameters = new List<ReportParameter>();

        internal LocalReport() { }

        public Collection<ReportDataSource> DataSources { get; } = new Collection<ReportDataSource>();

        /// <summary>The report's resource name, such as "ValraZo.Kuitti_uusi.rdlc"; only shown.</summary>
        public string ReportEmbeddedResource { get; set; }

        /// <summary>Kept for the callers; the text report shows no images.</summary>
        public bool EnableExternalImages { get; set; }

        public event SubreportProcessingEventHandler SubreportProcessing;

        internal event EventHandler Refreshed;

        /// <summary>Sets parameters by name; a later value replaces an earlier one of the same name.</summary>
        public void SetParameters(IEnumerable<ReportParameter> parameters)
        {
            foreach (var parameter in parameters)
            {
                this.parameters.RemoveAll(p => string.Equals(p.Name, parameter.Name, StringComparison.OrdinalIgnoreCase));
                this.parameters.Add(parameter);
            }
        }

        /// <summary>Shows the report again in its viewer, with the data as it is now.</summary>
        public void Refresh()
        {
            Refreshed?.Invoke(this, EventArgs.Empty);
        }

        /// <summary>Renders the text report; "PDF" is the only format.</summary>
        public byte[] Render(string format, string deviceInfo, out string mimeType, out string encoding,
            out string fileNameExtension, out string[] streams, out Warning[] warnings)
        {
            if (!string.Equals(format, "PDF", StringComparison.OrdinalIgnoreCase))
                throw new NotSupportedException("The report stand-in renders PDF only, not " + format + ".");
            byte[] pdf = PlainPdf.Write(BuildText(), deviceInfo);
            mimeType = "application/pdf";
            encoding = null;
            fileNameExtension = "pdf";
            streams = new string[0];
            warnings = new Warning[0];
            return pdf;
        }

        /// <summary>
        /// The report as lines of text: its name, its parameters, every data source's rows, then the
        /// data sources that a SubreportProcessing handler supplies.
        /// </summary>
        internal List<string> BuildText()
        {
            var lines = new List<string> { "Raportti: " + ReportEmbeddedResource };
            foreach (var parameter in parameters)
                lines.Add("  " + parameter.Name + " = " + string.Join(", ", parameter.Values.Cast<string>()));
            foreach (var source in DataSources)
                AddRows(lines, source);

            var handler = SubreportProcessing;
            if (handler != null)
            {
                var e = new SubreportProcessingEventArgs(ReportEmbeddedResource);
                handler(this, e);
                lines.Add("");
                lines.Add("Aliraportti: " + e.ReportPath);
                foreach (var source in e.DataSources)
                    AddRows(lines, source);
            }
            return lines;
        }

        static void AddRows(List<string> lines, ReportDataSource source)
        {
            lines.Add("");
            DataView view = AsView(source.Value);
            if (view == null)
            {
                lines.Add(source.Name + ": " + (source.Value == null ? "ei tietoja" : source.Value.GetType().Name));
                return;
            }
            lines.Add(source.Name + " (" + view.Count + " riviä)");
            var columns = view.Table.Columns.Cast<DataColumn>().ToList();
            var rows = view.Cast<DataRowView>().Select(r => columns.Select(c => Cell(r[c.ColumnName])).ToList()).ToList();
            var widths = columns.Select((c, i) => rows.Select(r => r[i].Length).Concat(new[] { c.ColumnName.Length }).Max()).ToList();
            lines.Add("  " + string.Join(" | ", columns.Select((c, i) => c.ColumnName.PadRight(widths[i]))).TrimEnd());
            foreach (var row in rows)
                lines.Add("  " + string.Join(" | ", row.Select((v, i) => v.PadRight(widths[i]))).TrimEnd());
        }

        // A BindingSource is read now, not when it was added, so that it shows the rows filled since.
        static DataView AsView(object value)
        {
            var binding = value as BindingSource;
            if (binding != null)
            {
                var set = binding.DataSource as DataSet;
                if (binding.List is DataView) value = binding.List;
                else if (set != null && set.Tables.Contains(binding.DataMember)) value = set.Tables[binding.DataMember];
                else value = binding.DataSource;
            }
            return value as DataView ?? (value as DataTable)?.DefaultView;
        }

        static string Cell(object value)
        {
            string text = value is byte[] ? "(" + ((byte[])value).Length + " tavua)" : Convert.ToString(value, CultureInfo.CurrentCulture);
            text = text.Replace("\r", " ").Replace("\n", " ").Replace("\t", " ");
            return text.Length > 40 ? text.Substring(0, 39) + "…" : text;
        }
    }
}
