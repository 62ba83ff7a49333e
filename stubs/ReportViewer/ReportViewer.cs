// Stand-in for Microsoft's report viewer control (Microsoft.Reporting.WinForms.ReportViewer), a
// report renderer that no package here serves. It does not read the .rdlc report files: on
// RefreshReport it shows, as plain text, the report's name, its parameters and the rows of each
// data source (see LocalReport.cs), so that a user sees the data the form gathered.
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    public enum DisplayMode { Normal, PrintLayout }

    public enum ZoomMode { FullPage, PageWidth, Percent }

    public class ReportViewer : Control
    {
        readonly TextBox view = new TextBox
        {
            Multiline = true, ReadOnly = true, WordWrap = false, ScrollBars = ScrollBars.Both,
            Dock = DockStyle.Fill, BackColor = SystemColors.Window, Font = new Font(FontFamily.GenericMonospace, 9f)
        };
        PrinterSettings printerSettings;
        ZoomMode zoomMode = ZoomMode.PageWidth;
        int zoomPercent = 100;

        public ReportViewer()
        {
            LocalReport = new LocalReport();
            LocalReport.Refreshed += (sender, e) => RefreshReport();
            Controls.Add(view);
        }

        public LocalReport LocalReport { get; }

        /// <summary>Shows the report's text, its data as it is now.</summary>
        public void RefreshReport()
        {
            view.Lines = LocalReport.BuildText().ToArray();
        }

        public PrinterSettings PrinterSettings
        {
            get { return printerSettings ?? (printerSettings = new PrinterSettings()); }
        }

        /// <summary>The text view has one layout only.</summary>
        public void SetDisplayMode(DisplayMode mode) { }

        public ZoomMode ZoomMode
        {
            get { return zoomMode; }
            set { zoomMode = value; Zoom(); }
        }

        public int ZoomPercent
        {
            get { return zoomPercent; }
            set { zoomPercent = value; Zoom(); }
        }

        void Zoom()
        {
            float size = zoomMode == ZoomMode.Percent && zoomPercent > 0 ? 9f * zoomPercent / 100f : 9f;
            view.Font = new Font(FontFamily.GenericMonospace, size);
        }
    }
}
