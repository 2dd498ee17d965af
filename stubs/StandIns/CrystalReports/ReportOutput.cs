// Part of the report-engine stand-in (replaces Crystal Reports' rendering, printing and .rpt
// files): the plain text of a report, a small PDF writer for that text, printing it through
// System.Drawing.Printing, and the stand-in report file that ExportToDisk(CrystalReport), Load and
// the designer stand-in read and write.
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace CrystalDecisions.CrystalReports.Engine
{
    internal static class ReportText
    {
        internal static string Cell(object v)
        {
            if (v == null || v == DBNull.Value) return "";
            if (v is DateTime) return ((DateTime)v).ToString("dd/MM/yyyy HH:mm", CultureInfo.InvariantCulture).Replace(" 00:00", "");
            if (v is byte[]) return "<" + ((byte[])v).Length + " bytes>";
            IFormattable f = v as IFormattable;
            if (f != null) return f.ToString(null, CultureInfo.CurrentCulture);
            return Convert.ToString(v, CultureInfo.CurrentCulture).Replace("\r", " ").Replace("\n", " ");
        }

        internal static IEnumerable<DataTable> TablesWithRows(ReportDocument r)
        {
            if (r.DataSource == null) return Enumerable.Empty<DataTable>();
            return r.DataSource.Tables.Cast<DataTable>().Where(t => t.Rows.Count > 0);
        }

        internal static IList<string> Lines(ReportDocument r)
        {
            List<string> lines = new List<string>();
            lines.Add(r.Name);
            lines.Add(new string('=', Math.Max(10, r.Name.Length)));
            foreach (KeyValuePair<string, object> p in r.ParameterValues)
                lines.Add(p.Key + ": " + Cell(p.Value));
            foreach (TextObject t in r.ReportDefinition.ReportObjects.OfType<TextObject>())
                if (!t.ObjectFormat.EnableSuppress && !string.IsNullOrEmpty(t.Text))
                    lines.Add(t.Name + ": " + t.Text);
            bool any = false;
            foreach (DataTable t in TablesWithRows(r))
            {
                any = true;
                lines.Add("");
                lines.Add(t.TableName + " (" + t.Rows.Count + (t.Rows.Count == 1 ? " fila)" : " filas)"));
                List<DataColumn> cols = t.Columns.Cast<DataColumn>().Where(c => c.DataType != typeof(byte[])).ToList();
                int[] width = cols.Select(c => c.ColumnName.Length).ToArray();
                List<string[]> cells = new List<string[]>();
                foreach (DataRow row in t.Rows)
                {
                    if (row.RowState == DataRowState.Deleted) continue;
                    string[] cs = cols.Select(c => Cell(row[c])).ToArray();
                    for (int i = 0; i < cs.Length; i++) width[i] = Math.Min(40, Math.Max(width[i], cs[i].Length));
                    cells.Add(cs);
                }
                lines.Add(Join(cols.Select(c => c.ColumnName).ToArray(), width));
                lines.Add(string.Join("-+-", width.Select(w => new string('-', w))));
                foreach (string[] cs in cells) lines.Add(Join(cs, width));
            }
            if (!any)
            {
                lines.Add("");
                lines.Add("(sin datos)");
            }
            return lines;
        }

        private static string Join(string[] cells, int[] width)
        {
            StringBuilder sb = new StringBuilder();
            for (int i = 0; i < cells.Length; i++)
            {
                if (i > 0) sb.Append(" | ");
                string c = cells[i].Length > width[i] ? cells[i].Substring(0, width[i]) : cells[i];
                sb.Append(c.PadRight(width[i]));
            }
            return sb.ToString().TrimEnd();
        }

        /// <summary>Every table with rows as separated values: a line with the table name, the
        /// column names, then the rows.</summary>
        internal static IList<string> Rows(ReportDocument r, string sep)
        {
            List<string> lines = new List<string>();
            foreach (DataTable t in TablesWithRows(r))
            {
                if (lines.Count > 0) lines.Add("");
                lines.Add(t.TableName);
                lines.Add(string.Join(sep, t.Columns.Cast<DataColumn>().Select(c => c.ColumnName)));
                foreach (DataRow row in t.Rows)
                    if (row.RowState != DataRowState.Deleted)
                        lines.Add(string.Join(sep, t.Columns.Cast<DataColumn>().Select(c => Cell(row[c]).Replace(sep, " "))));
            }
            return lines;
        }
    }

    /// <summary>Writes lines of text as a PDF (Courier, A4 landscape, long lines wrapped).</summary>
    internal static class PdfText
    {
        private const int LinesPerPage = 62;
        private const int CharsPerLine = 160;

        internal static List<List<string>> Pages(IList<string> lines, int linesPerPage, int charsPerLine)
        {
            List<string> wrapped = new List<string>();
            foreach (string l in lines)
            {
                string s = l ?? "";
                do
                {
                    wrapped.Add(s.Length > charsPerLine ? s.Substring(0, charsPerLine) : s);
                    s = s.Length > charsPerLine ? "  " + s.Substring(charsPerLine) : "";
                } while (s.Length > 0);
            }
            List<List<string>> pages = new List<List<string>>();
            for (int i = 0; i < wrapped.Count; i += linesPerPage)
                pages.Add(wrapped.Skip(i).Take(linesPerPage).ToList());
            if (pages.Count == 0) pages.Add(new List<string>());
            return pages;
        }

        private static string Escape(string s)
        {
            StringBuilder sb = new StringBuilder();
            foreach (char ch in s)
            {
                if (ch == '\\' || ch == '(' || ch == ')') sb.Append('\\').Append(ch);
                else if (ch < 32) sb.Append(' ');
                else if (ch == '\u20AC') sb.Append('\u0080'); // the euro sign's WinAnsi code
                else if (ch < 256) sb.Append(ch);
                else sb.Append('?');
            }
            return sb.ToString();
        }

        /// <summary>
        /// Crystal Reports' PDF export renders the report's layout. This writer gives only the text
        /// lines, in Courier, on A4 landscape pages of 62 lines. A line longer than 160 characters
        /// continues on the next line, indented by two spaces. A character above 255, other than
        /// the euro sign, becomes '?'.
        /// </summary>
        internal static byte[] Write(IList<string> lines, string title)
        {
            Encoding latin1 = Encoding.GetEncoding(28591);
            List<List<string>> pages = Pages(lines, LinesPerPage, CharsPerLine);
            // Objects: 1 catalog, 2 pages, 3 font, 4 info, then a page and its content per page.
            List<string> objects = new List<string>();
            objects.Add("<< /Type /Catalog /Pages 2 0 R >>");
            string kids = string.Join(" ", Enumerable.Range(0, pages.Count).Select(i => (5 + i * 2) + " 0 R"));
            objects.Add("<< /Type /Pages /Kids [" + kids + "] /Count " + pages.Count + " >>");
            objects.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>");
            objects.Add("<< /Title (" + Escape(title ?? "") + ") /Producer (GestionComercial report stand-in) >>");
            for (int p = 0; p < pages.Count; p++)
            {
                StringBuilder content = new StringBuilder();
                content.Append("BT /F1 7 Tf 9 TL 24 570 Td\n");
                foreach (string l in pages[p]) content.Append("(").Append(Escape(l)).Append(") '\n");
                content.Append("ET");
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 842 595] /Resources << /Font << /F1 3 0 R >> >> /Contents " + (6 + p * 2) + " 0 R >>");
                objects.Add("<< /Length " + latin1.GetByteCount(content.ToString()) + " >>\nstream\n" + content + "\nendstream");
            }
            MemoryStream ms = new MemoryStream();
            List<long> offsets = new List<long>();
            byte[] head = latin1.GetBytes("%PDF-1.4\n");
            ms.Write(head, 0, head.Length);
            for (int i = 0; i < objects.Count; i++)
            {
                offsets.Add(ms.Position);
                byte[] b = latin1.GetBytes((i + 1) + " 0 obj\n" + objects[i] + "\nendobj\n");
                ms.Write(b, 0, b.Length);
            }
            long xref = ms.Position;
            StringBuilder tail = new StringBuilder();
            tail.Append("xref\n0 ").Append(objects.Count + 1).Append("\n0000000000 65535 f \n");
            foreach (long o in offsets) tail.Append(o.ToString("0000000000")).Append(" 00000 n \n");
            tail.Append("trailer\n<< /Size ").Append(objects.Count + 1).Append(" /Root 1 0 R /Info 4 0 R >>\nstartxref\n").Append(xref).Append("\n%%EOF\n");
            byte[] t = latin1.GetBytes(tail.ToString());
            ms.Write(t, 0, t.Length);
            return ms.ToArray();
        }
    }

    internal static class ReportPrinter
    {
        internal const int LinesPerPage = 60;

        /// <summary>
        /// Crystal Reports prints the report's formatted layout, but here only the plain text lines
        /// from GetTextLines are drawn, in a monospaced font, at 60 lines a page and 130 characters
        /// a line. The collated argument is ignored: each copy repeats pages first to last, so 2
        /// copies of pages 1 to 3 print as 1,2,3,1,2,3. When no printer is installed, the pages are
        /// written to a text file instead, with a form feed after each page.
        /// </summary>
        internal static void Print(ReportDocument r, int copies, bool collated, int startPage, int endPage)
        {
            List<List<string>> pages = PdfText.Pages(r.GetTextLines(), LinesPerPage, 130);
            int first = startPage <= 0 ? 1 : startPage;
            int last = endPage <= 0 ? pages.Count : Math.Min(endPage, pages.Count);
            List<List<string>> chosen = new List<List<string>>();
            for (int c = 0; c < Math.Max(1, copies); c++)
                for (int p = first; p <= last; p++) chosen.Add(pages[p - 1]);

            bool noPrinter;
            try { noPrinter = PrinterSettings.InstalledPrinters.Count == 0; }
            catch (Exception) { noPrinter = true; }
            if (noPrinter)
            {
                string dir = Path.Combine(Path.GetTempPath(), "GestionComercial-impresiones");
                Directory.CreateDirectory(dir);
                string file = Path.Combine(dir, r.Name + "-" + DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") + ".txt");
                List<string> all = new List<string>();
                all.Add("Impresora: " + (string.IsNullOrEmpty(r.PrintOptions.PrinterName) ? "(predeterminada)" : r.PrintOptions.PrinterName));
                foreach (List<string> pg in chosen) { all.AddRange(pg); all.Add("\f"); }
                File.WriteAllLines(file, all, Encoding.UTF8);
                return;
            }

            using (PrintDocument doc = new PrintDocument())
            using (Font font = new Font(FontFamily.GenericMonospace, 7f))
            {
                doc.DocumentName = r.Name;
                if (!string.IsNullOrEmpty(r.PrintOptions.PrinterName)) doc.PrinterSettings.PrinterName = r.PrintOptions.PrinterName;
                int index = 0;
                doc.PrintPage += (s, e) =>
                {
                    float y = e.MarginBounds.Top;
                    float h = font.GetHeight(e.Graphics);
                    foreach (string l in chosen[index])
                    {
                        e.Graphics.DrawString(l, font, Brushes.Black, e.MarginBounds.Left, y);
                        y += h;
                    }
                    index++;
                    e.HasMorePages = index < chosen.Count;
                };
                doc.Print();
            }
        }
    }

    /// <summary>The stand-in's report file: a text file with the report's name and the texts and
    /// suppress flags set on its objects. Load and the designer stand-in read it.</summary>
    public class ReportFile
    {
        public const string Header = "GestionComercial informe (sustituto del motor de informes) 1";

        public string Name { get; set; }
        public List<KeyValuePair<string, string>> Entries { get; private set; }

        public ReportFile()
        {
            Name = "";
            Entries = new List<KeyValuePair<string, string>>();
        }

        /// <summary>Reads a file written by Write; null for any other file.</summary>
        public static ReportFile Read(string path)
        {
            string[] lines;
            try { lines = File.ReadAllLines(path, Encoding.UTF8); }
            catch (Exception) { return null; }
            if (lines.Length == 0 || lines[0] != Header) return null;
            ReportFile f = new ReportFile();
            foreach (string l in lines.Skip(1))
            {
                int eq = l.IndexOf('=');
                if (eq <= 0) continue;
                string key = l.Substring(0, eq);
                string val = l.Substring(eq + 1).Replace("\\n", "\n").Replace("\\\\", "\\");
                if (key == "Name") f.Name = val;
                else f.Entries.Add(new KeyValuePair<string, string>(key, val));
            }
            return f;
        }

        public void Write(string path)
        {
            List<string> lines = new List<string> { Header, "Name=" + Name };
            foreach (KeyValuePair<string, string> e in Entries)
                lines.Add(e.Key + "=" + (e.Value ?? "").Replace("\\", "\\\\").Replace("\r", "").Replace("\n", "\\n"));
            File.WriteAllLines(path, lines, Encoding.UTF8);
        }

        public static ReportFile FromReport(ReportDocument r)
        {
            ReportFile f = new ReportFile { Name = r.Name };
            foreach (ReportObject o in r.ReportDefinition.ReportObjects)
            {
                TextObject t = o as TextObject;
                if (t != null) f.Entries.Add(new KeyValuePair<string, string>("Text." + t.Name, t.Text));
                if (o.ObjectFormat.EnableSuppress) f.Entries.Add(new KeyValuePair<string, string>("Suppress." + o.Name, "True"));
            }
            return f;
        }

        internal void ApplyTo(ReportDefinition d)
        {
            foreach (KeyValuePair<string, string> e in Entries)
            {
                if (e.Key.StartsWith("Text.", StringComparison.Ordinal))
                {
                    TextObject t = d.ReportObjects[e.Key.Substring(5)] as TextObject;
                    if (t != null) t.Text = e.Value;
                }
                else if (e.Key.StartsWith("Suppress.", StringComparison.Ordinal))
                {
                    d.ReportObjects[e.Key.Substring(9)].ObjectFormat.EnableSuppress = e.Value == "True";
                }
            }
        }
    }
}
