// Stand-in for Microsoft's report viewer control (Microsoft.Reporting.WinForms.ReportViewer), a
// report renderer that no package here serves. It does not read the .rdlc report files: on
// RefreshReport it shows, as plain text, the report's name, its parameters and the rows of each
// data source (see LocalReport.cs), so that a user sees the data the form gathered. Of the viewer's
// toolbar it has the print button, which prints that text on the printer of PrinterSettings.
using System.Collections.Generic;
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
        List<string> printLines;

        public ReportViewer()
        {
            LocalReport = new LocalReport();
            LocalReport.Refreshed += (sender, e) => RefreshReport();
            var toolbar = new ToolStrip { Dock = DockStyle.Top, GripStyle = ToolStripGripStyle.Hidden };
            toolbar.Items.Add("Tulosta", null, (sender, e) => Print());
            // The text view docks after the toolbar: it is first in Controls.
            Controls.Add(view);
            Controls.Add(toolbar);
        }

        public LocalReport LocalReport { get; }

        /// <summary>Shows the report's text, its data as it is now.</summary>
        public void RefreshReport()
        {
            view.Lines = LocalReport.BuildText().ToArray();
        }

        /// <summary>The print button: the report's text, as Render("PDF") writes it, in the view's font.</summary>
        void Print()
        {
            printLines = LocalReport.BuildText();
            using (var document = new PrintDocument { PrinterSettings = PrinterSettings, DefaultPageSettings = PrinterSettings.DefaultPageSettings, DocumentName = LocalReport.ReportEmbeddedResource })
            {
                document.PrintPage += PrintPage;
                document.Print();
            }
        }

        // Fills a page with the lines left, each wrapped within the margins. Drawn in points, the
        // margins (hundredths of an inch) turned into points: Mono places printed text in points.
        void PrintPage(object sender, PrintPageEventArgs e)
        {
            e.Graphics.PageUnit = GraphicsUnit.Point;
            var area = new RectangleF(e.MarginBounds.X * 0.72f, e.MarginBounds.Y * 0.72f, e.MarginBounds.Width * 0.72f, e.MarginBounds.Height * 0.72f);
            float y = area.Top;
            while (printLines.Count > 0)
            {
                string line = printLines[0].Length == 0 ? " " : printLines[0];
                float height = e.Graphics.MeasureString(line, view.Font, (int)area.Width).Height;
                if (y + height > area.Bottom && y > area.Top) break;
                e.Graphics.DrawString(line, view.Font, Brushes.Black, new RectangleF(area.Left, y, area.Width, height));
                y += height;
                printLines.RemoveAt(0);
            }
            e.HasMorePages = printLines.Count > 0;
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
