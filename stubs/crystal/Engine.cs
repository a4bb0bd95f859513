// Stand-in for Crystal Reports' report engine (CrystalDecisions.CrystalReports.Engine). A renderer is
// not rebuilt: this plain stand-in reads a report definition in its own text format, takes the table
// connections, formula values and data source that the programs set, draws one page and prints it.
//
// Report definition (a text file, UTF-8; a ReportClass subclass embeds it as a resource):
//   Before [layout], blank lines and lines starting with '#' are skipped. Sections:
//   [tables]    one table a line: Name=server stored in the report (Name alone: no server)
//   [formulas]  one formula field a line: name=formula text (a number, or a text in '...' or "...")
//   [report]    paper=A4, A5 or Letter (optional; A4 when left out)
//   [layout]    the rest of the file is the page, line by line, with places in braces:
//                 {name}              the value of formula field name (quotes taken off: 'it''s' -> it's)
//                 {Table}             the server name of table Table's connection
//                 {Table.column}      that column of the first row of Table in the data source
//                 {Table.column:fmt}  the same, formatted with a .NET format string (e.g. #0.00)
//               A line that is only a byte[] column's place draws the image there; its :fmt is the
//               width in 1/100 inch (default: its pixel size, at most the page width).
//               A TAB splits a line into cells: two cells = left, right; three = left, centre, right.
//               A line that starts with {?Table.column} shows, without that mark, only when that
//               column of the first row is true (a Boolean column); otherwise it takes no room.
//   Any other line, or no [layout], makes the file unreadable: Load throws.
//
// ReportClass (a typed report): the subclass overrides ResourceName with the file name of its embedded
// definition (e.g. "KassenBon1.rpt"). On first use the base loads the manifest resource of the
// subclass's assembly named exactly so or ending in "." + ResourceName (an EmbeddedResource is named
// RootNamespace.folder.file); none there throws as a failed Load does.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using CrystalDecisions.Shared;
using Printing = System.Drawing.Printing;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDocument : IDisposable
    {
        private static readonly Dictionary<string, Size> Papers = new Dictionary<string, Size>(StringComparer.OrdinalIgnoreCase)
        {
            { "A4", new Size(827, 1169) }, { "A5", new Size(583, 827) }, { "Letter", new Size(850, 1100) }
        };
        private Database database;
        private DataDefinition dataDefinition;
        private List<string> layout;
        private string paper = "A4";
        private string source = "";
        private DataSet dataSource;

        public Database Database { get { EnsureLoaded(); return database; } }
        public DataDefinition DataDefinition { get { EnsureLoaded(); return dataDefinition; } }
        public SummaryInfo SummaryInfo { get; } = new SummaryInfo();
        public PrintOptions PrintOptions { get; } = new PrintOptions();
        internal bool IsLoaded { get { return layout != null; } }

        public void Load(string filename, OpenReportMethod openMethod)
        {
            // Read whole, so the file is never held open (what a temporary copy is for).
            Parse(File.ReadAllText(filename), filename);
        }

        public void SetDataSource(DataSet dataSet)
        {
            EnsureLoaded();
            dataSource = dataSet;
        }

        internal virtual void EnsureLoaded()
        {
            if (!IsLoaded) throw new InvalidOperationException("Load report failed: no report loaded.");
        }

        internal void Parse(string text, string from)
        {
            var tables = new List<Table>();
            var formulas = new List<FormulaFieldDefinition>();
            string section = null;
            List<string> lines = null;
            foreach (string raw in text.Replace("\r\n", "\n").Split('\n'))
            {
                if (lines != null) { lines.Add(raw); continue; }
                string line = raw.Trim();
                if (line.Length == 0 || line.StartsWith("#")) continue;
                if (line.StartsWith("[") && line.EndsWith("]"))
                {
                    section = line.ToLowerInvariant();
                    if (section == "[layout]") lines = new List<string>();
                    continue;
                }
                int eq = line.IndexOf('=');
                string key = (eq < 0 ? line : line.Substring(0, eq)).Trim();
                string value = eq < 0 ? "" : line.Substring(eq + 1).Trim();
                if (section == "[tables]") tables.Add(new Table(key, value));
                else if (section == "[formulas]" && eq > 0) formulas.Add(new FormulaFieldDefinition(key, value));
                else if (section == "[report]" && key == "paper" && Papers.ContainsKey(value)) paper = value;
                else throw new InvalidDataException("Load report failed: " + from + " is no report definition (" + line + ").");
            }
            if (lines == null) throw new InvalidDataException("Load report failed: " + from + " has no [layout].");
            database = new Database(tables);
            dataDefinition = new DataDefinition(formulas);
            layout = lines;
            source = from;
        }

        // The page in 1/100 inch: PrintOptions.PaperSize where set, else the report's own paper.
        internal Size PageSize
        {
            get { EnsureLoaded(); return PrintOptions.PaperSize == Shared.PaperSize.PaperA4 ? Papers["A4"] : Papers[paper]; }
        }

        // Draws the page into page; unit = the graphics' units in 1/100 inch (margins, image widths).
        internal void Render(Graphics g, RectangleF page, float unit)
        {
            using (var font = new Font(FontFamily.GenericSansSerif, 10f))
            {
                float left = page.Left + 50 * unit, top = page.Top + 50 * unit, width = page.Width - 100 * unit;
                float lineHeight = font.GetHeight(g);
                foreach (string line in layout)
                {
                    Match shown = Regex.Match(line, @"^\{\?(\w+)\.(\w+)\}");
                    if (shown.Success && !true.Equals(ColumnValue(shown.Groups[1].Value, shown.Groups[2].Value))) continue;
                    Match place = Regex.Match(line.Trim(), @"^\{(\w+)\.(\w+)(?::(\d+))?\}$");
                    byte[] bytes = place.Success ? ColumnValue(place.Groups[1].Value, place.Groups[2].Value) as byte[] : null;
                    if (bytes != null)
                    {
                        using (var image = Image.FromStream(new MemoryStream(bytes)))
                        {
                            float w = place.Groups[3].Success ? float.Parse(place.Groups[3].Value) * unit : Math.Min(image.Width * unit, width);
                            float h = w * image.Height / image.Width;
                            g.DrawImage(image, left, top, w, h);
                            top += h;
                        }
                        continue;
                    }
                    string[] cells = line.Substring(shown.Length).Split('\t');
                    for (int i = 0; i < cells.Length && i < 3; i++)
                    {
                        string text = Fill(cells[i]);
                        float free = width - g.MeasureString(text, font).Width;
                        g.DrawString(text, font, Brushes.Black, left + (i == 0 ? 0 : i == cells.Length - 1 ? free : free / 2), top);
                    }
                    top += lineHeight;
                }
            }
        }

        private string Fill(string text)
        {
            return Regex.Replace(text, @"\{([^{}]+)\}", m => PlaceValue(m.Groups[1].Value) ?? m.Value);
        }

        private string PlaceValue(string place)
        {
            string fmt = null;
            int colon = place.IndexOf(':');
            if (colon >= 0) { fmt = place.Substring(colon + 1); place = place.Substring(0, colon); }
            int dot = place.IndexOf('.');
            if (dot > 0)
            {
                object value = ColumnValue(place.Substring(0, dot), place.Substring(dot + 1));
                return value is IFormattable f && fmt != null ? f.ToString(fmt, null) : Convert.ToString(value);
            }
            FormulaFieldDefinition formula = dataDefinition.FormulaFields.Find(place);
            if (formula != null) return formula.Value;
            Table table = database.Tables.FirstOrDefault(t => string.Equals(t.Name, place, StringComparison.OrdinalIgnoreCase));
            return table == null ? null : table.LogOnInfo.ConnectionInfo.ServerName;
        }

        private object ColumnValue(string table, string column)
        {
            DataTable t = dataSource == null ? null : dataSource.Tables[table];
            return t != null && t.Rows.Count > 0 && t.Columns.Contains(column) ? t.Rows[0][column] : null;
        }

        public void PrintToPrinter(int nCopies, bool collated, int startPageN, int endPageN)
        {
            EnsureLoaded();
            if (startPageN > 1) return; // the stand-in's report has one page
            using (var doc = new Printing.PrintDocument())
            {
                doc.DocumentName = string.IsNullOrEmpty(SummaryInfo.ReportTitle) ? source : SummaryInfo.ReportTitle;
                doc.PrintController = new Printing.StandardPrintController();
                if (!string.IsNullOrEmpty(PrintOptions.PrinterName)) doc.PrinterSettings.PrinterName = PrintOptions.PrinterName;
                doc.PrinterSettings.Copies = (short)nCopies;
                doc.PrinterSettings.Collate = collated;
                Size size = PageSize;
                doc.DefaultPageSettings.PaperSize = doc.PrinterSettings.PaperSizes.Cast<Printing.PaperSize>()
                    .FirstOrDefault(p => Math.Abs(p.Width - size.Width) < 3 && Math.Abs(p.Height - size.Height) < 3)
                    ?? new Printing.PaperSize(paper, size.Width, size.Height);
                if (PrintOptions.PaperSource != PaperSource.Auto)
                {
                    Printing.PaperSource tray = doc.PrinterSettings.PaperSources.Cast<Printing.PaperSource>()
                        .FirstOrDefault(s => s.RawKind == (int)PrintOptions.PaperSource);
                    if (tray != null) doc.DefaultPageSettings.PaperSource = tray;
                }
                doc.PrintPage += (s, e) =>
                {
                    // Drawn in points: Mono's printing takes the default unit as points, Windows as 1/100 inch.
                    e.Graphics.PageUnit = GraphicsUnit.Point;
                    Render(e.Graphics, new RectangleF(0, 0, size.Width * 0.72f, size.Height * 0.72f), 0.72f);
                };
                doc.Print();
            }
        }

        public void Dispose()
        {
            layout = null;
            dataSource = null;
        }
    }

    public class ReportClass : ReportDocument
    {
        public virtual string ResourceName { get; set; }

        internal override void EnsureLoaded()
        {
            if (IsLoaded) return;
            var assembly = GetType().Assembly;
            string name = assembly.GetManifestResourceNames().FirstOrDefault(n => n == ResourceName || n.EndsWith("." + ResourceName));
            if (name == null) throw new FileNotFoundException("Load report failed: no embedded report " + ResourceName + " in " + assembly.GetName().Name);
            using (var reader = new StreamReader(assembly.GetManifestResourceStream(name)))
                Parse(reader.ReadToEnd(), name);
        }
    }

    public class Database
    {
        internal Database(IList<Table> tables) { Tables = new Tables(tables); }
        public Tables Tables { get; }
    }

    public class Tables : ReadOnlyCollection<Table>
    {
        internal Tables(IList<Table> tables) : base(tables) { }
    }

    public class Table
    {
        private TableLogOnInfo logOnInfo = new TableLogOnInfo();

        internal Table(string name, string server)
        {
            Name = name;
            logOnInfo.ConnectionInfo.ServerName = server;
        }

        public string Name { get; }

        // A copy: it takes effect through ApplyLogOnInfo.
        public TableLogOnInfo LogOnInfo { get { return logOnInfo.Copy(); } }

        public void ApplyLogOnInfo(TableLogOnInfo info) { logOnInfo = info.Copy(); }
    }

    public class DataDefinition
    {
        internal DataDefinition(IList<FormulaFieldDefinition> formulas) { FormulaFields = new FormulaFieldDefinitions(formulas); }
        public FormulaFieldDefinitions FormulaFields { get; }
    }

    public class FormulaFieldDefinitions : System.Collections.IEnumerable
    {
        private readonly IList<FormulaFieldDefinition> fields;
        internal FormulaFieldDefinitions(IList<FormulaFieldDefinition> fields) { this.fields = fields; }

        public System.Collections.IEnumerator GetEnumerator() { return fields.GetEnumerator(); }

        public FormulaFieldDefinition this[string name]
        {
            get
            {
                FormulaFieldDefinition field = Find(name);
                if (field == null) throw new IndexOutOfRangeException("The report has no formula field " + name + ".");
                return field;
            }
        }

        internal FormulaFieldDefinition Find(string name)
        {
            return fields.FirstOrDefault(f => string.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase));
        }
    }

    public class FormulaFieldDefinition
    {
        internal FormulaFieldDefinition(string name, string text) { Name = name; Text = text; }
        public string Name { get; }
        public string Text { get; set; }

        // A text literal shows without its quotes (doubled quotes inside stand for one); anything else as written.
        internal string Value
        {
            get
            {
                string t = (Text ?? "").Trim();
                if (t.Length >= 2 && (t[0] == '\'' || t[0] == '"') && t[t.Length - 1] == t[0])
                    return t.Substring(1, t.Length - 2).Replace(new string(t[0], 2), t[0].ToString());
                return t;
            }
        }
    }

    public class SummaryInfo
    {
        public string ReportTitle { get; set; }
    }

    public class PrintOptions
    {
        public string PrinterName { get; set; }
        public PaperSize PaperSize { get; set; }
        public PaperOrientation PaperOrientation { get; set; }
        public PaperSource PaperSource { get; set; } = PaperSource.Auto;
    }
}
