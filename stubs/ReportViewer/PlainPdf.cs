// Part of the report viewer stand-in (see LocalReport.cs): writes lines of text as a plain PDF 1.4
// with the standard Helvetica font in WinAnsi encoding, wrapping long lines and starting a new
// page when one is full. The page size and margins come from the caller's deviceInfo, A4 otherwise.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml.Linq;

namespace Microsoft.Reporting.WinForms
{
    static class PlainPdf
    {
        const double FontSize = 8, Leading = 10;

        internal static byte[] Write(IList<string> lines, string deviceInfo)
        {
            double width = 595.3, height = 841.9, top = 36, left = 36, right = 36, bottom = 36;
            if (!string.IsNullOrWhiteSpace(deviceInfo))
            {
                // Of the PDF device information, only the page size and the four margins are read
                // here and any other element, such as StartPage or EndPage, is passed over, while
                // the report viewer's PDF renderer honours those settings.
                foreach (var setting in XElement.Parse(deviceInfo).Elements())
                {
                    switch (setting.Name.LocalName)
                    {
                        case "PageWidth": width = Points(setting.Value, width); break;
                        case "PageHeight": height = Points(setting.Value, height); break;
                        case "MarginTop": top = Points(setting.Value, top); break;
                        case "MarginLeft": left = Points(setting.Value, left); break;
                        case "MarginRight": right = Points(setting.Value, right); break;
                        case "MarginBottom": bottom = Points(setting.Value, bottom); break;
                    }
                }
            }

            var wrapped = lines.SelectMany(line => Wrap(line, width - left - right)).ToList();
            int perPage = Math.Max(1, (int)((height - top - bottom) / Leading));
            int pageCount = Math.Max(1, (wrapped.Count + perPage - 1) / perPage);

            // Objects: 1 catalog, 2 page tree, 3 font, then a page and its content stream for each page.
            var objects = new List<string>
            {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [" + string.Join(" ", Enumerable.Range(0, pageCount).Select(i => (4 + 2 * i) + " 0 R")) + "] /Count " + pageCount + " >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"
            };
            for (int page = 0; page < pageCount; page++)
            {
                var content = new StringBuilder();
                content.Append("BT /F1 ").Append(Num(FontSize)).Append(" Tf ").Append(Num(Leading)).Append(" TL ")
                    .Append(Num(left)).Append(' ').Append(Num(height - top - FontSize)).Append(" Td\n");
                foreach (var line in wrapped.Skip(page * perPage).Take(perPage))
                    content.Append('(').Append(Escape(line)).Append(") Tj T*\n");
                content.Append("ET");
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " + Num(width) + " " + Num(height) + "]"
                    + " /Resources << /Font << /F1 3 0 R >> >> /Contents " + (5 + 2 * page) + " 0 R >>");
                objects.Add("<< /Length " + content.Length + " >>\nstream\n" + content + "\nendstream");
            }

            // Everything written is ASCII, so characters and bytes count alike.
            var pdf = new StringBuilder("%PDF-1.4\n");
            var offsets = new List<int>();
            for (int i = 0; i < objects.Count; i++)
            {
                offsets.Add(pdf.Length);
                pdf.Append(i + 1).Append(" 0 obj\n").Append(objects[i]).Append("\nendobj\n");
            }
            int xref = pdf.Length;
            pdf.Append("xref\n0 ").Append(objects.Count + 1).Append("\n0000000000 65535 f \n");
            foreach (int offset in offsets)
                pdf.Append(offset.ToString("D10")).Append(" 00000 n \n");
            pdf.Append("trailer\n<< /Size ").Append(objects.Count + 1).Append(" /Root 1 0 R >>\nstartxref\n")
                .Append(xref).Append("\n%%EOF\n");
            return Encoding.ASCII.GetBytes(pdf.ToString());
        }

        // "8.27in", "21cm", "210mm" or "595pt" in points.
        static double Points(string value, double fallback)
        {
            value = value.Trim().ToLowerInvariant();
            var units = new Dictionary<string, double> { { "in", 72 }, { "cm", 72 / 2.54 }, { "mm", 72 / 25.4 }, { "pt", 1 } };
            foreach (var unit in units)
            {
                double number;
                if (value.EndsWith(unit.Key) && double.TryParse(value.Substring(0, value.Length - 2), NumberStyles.Float, CultureInfo.InvariantCulture, out number))
                    return number * unit.Value;
            }
            return fallback;
        }

        // Splits a line where its estimated Helvetica width passes the room; breaks at a space where one is near.
        static IEnumerable<string> Wrap(string line, double room)
        {
            if (line.Length == 0) yield return line;
            while (line.Length > 0)
            {
                double used = 0;
                int end = 0;
                while (end < line.Length && (used += Width(line[end]) * FontSize) <= room) end++;
                if (end == 0) end = 1;
                else if (end < line.Length)
                {
                    int space = line.LastIndexOf(' ', end - 1, Math.Max(1, end / 3));
                    if (space > 0) end = space + 1;
                }
                yield return line.Substring(0, end).TrimEnd();
                line = line.Substring(end);
            }
        }

        // Helvetica's widths in em, rounded up by classes of letters.
        static double Width(char c)
        {
            if (c == 'W' || c == '@' || c == '%' || c == '…') return 1.0;
            if (c == 'M' || c == 'm' || c == 'w') return 0.84;
            if (char.IsUpper(c)) return 0.78;
            if (" .,:;'|!ijlft[]()/\\-r".IndexOf(c) >= 0) return 0.34;
            return 0.56;
        }

        // A PDF string of WinAnsi codes; all but printable ASCII as octal escapes.
        static string Escape(string text)
        {
            var result = new StringBuilder();
            foreach (char c in text)
            {
                int code = c;
                if (c == '€') code = 0x80;
                else if (c == '…') code = 0x85;
                else if (c == '–') code = 0x96;
                else if (c == '—') code = 0x97;
                else if (c == '\t') code = ' ';
                else if (c < 32 || (c > 126 && c < 160) || c > 255) code = '?';
                if (c == '(' || c == ')' || c == '\\') result.Append('\\').Append(c);
                else if (code > 126) result.Append('\\').Append(Convert.ToString(code, 8));
                else result.Append((char)code);
            }
            return result.ToString();
        }

        static string Num(double value)
        {
            return value.ToString("0.##", CultureInfo.InvariantCulture);
        }
    }
}
