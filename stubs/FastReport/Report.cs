// A stand-in for the FastReport report engine, written for MelneNix from its callers: only the
// members MelneNix calls. Load reads a report file (.frx, XML): the named TextObject and
// PictureObject elements, the connections (elements whose name ends in "DataConnection", with a
// ConnectionString) and their TableDataSource elements (SelectCommand). Prepare lays out, as plain
// text lines, the visible texts, the rows of each data source's query (run over MySql.Data) and the
// rows of each table given to RegisterData. Show lists those lines in a plain window; PDFExport
// writes them into a plain PDF file.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Xml.Linq;
using FastReport.Data;
using MySql.Data.MySqlClient;

namespace FastReport
{
    public class ReportComponentBase
    {
        public string Name { get; set; }
        public bool Visible { get; set; } = true;
    }

    public class TextObject : ReportComponentBase
    {
        public string Text { get; set; } = "";
    }

    /// <summary>
    /// Pictures are read but never drawn: Prepare ignores PictureObject, so its ImageLocation and
    /// FillColor have no effect in this stub, while FastReport renders the image on the page.
    /// </summary>
    public class PictureObject : ReportComponentBase
    {
        public string ImageLocation { get; set; } = "";
        public Color FillColor { get; set; }
    }

    public class ReportDictionary
    {
        public List<DataConnectionBase> Connections { get; } = new List<DataConnectionBase>();
    }

    public class Report : Component
    {
        private readonly List<ReportComponentBase> objects = new List<ReportComponentBase>();
        private readonly List<DataTable> registered = new List<DataTable>();
        private List<string> prepared;

        public ReportDictionary Dictionary { get; private set; } = new ReportDictionary();
        internal string Title { get; private set; } = "Report";

        public void Load(string fileName)
        {
            XDocument doc;
            using (var stream = File.OpenRead(fileName)) doc = XDocument.Load(stream);
            objects.Clear();
            Dictionary = new ReportDictionary();
            Title = Path.GetFileNameWithoutExtension(fileName.Replace('\\', '/'));
            foreach (var e in doc.Descendants())
            {
                string name = (string)e.Attribute("Name"), kind = e.Name.LocalName;
                bool visible = (string)e.Attribute("Visible") != "false";
                if (kind == "TextObject")
                    objects.Add(new TextObject { Name = name, Visible = visible, Text = (string)e.Attribute("Text") ?? "" });
                else if (kind == "PictureObject")
                    objects.Add(new PictureObject { Name = name, Visible = visible, ImageLocation = (string)e.Attribute("ImageLocation") ?? "" });
                else if (kind.EndsWith("DataConnection"))
                {
                    var connection = new DataConnectionBase { Name = name, ConnectionString = (string)e.Attribute("ConnectionString") ?? "" };
                    foreach (var t in e.Elements().Where(t => t.Name.LocalName == "TableDataSource"))
                        connection.Tables.Add(new TableDataSource { Name = (string)t.Attribute("Name"), SelectCommand = (string)t.Attribute("SelectCommand") ?? "" });
                    Dictionary.Connections.Add(connection);
                }
            }
            prepared = null;
        }

        public ReportComponentBase FindObject(string name) =>
            objects.FirstOrDefault(o => string.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase));

        public DataSourceBase GetDataSource(string name) =>
            Dictionary.Connections.SelectMany(c => c.Tables).FirstOrDefault(t => string.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase));

        public void RegisterData(DataTable data, string name)
        {
            var table = data.Copy();
            table.TableName = name;
            registered.RemoveAll(t => t.TableName == name);
            registered.Add(table);
        }

        /// <summary>
        /// Returns void here, while FastReport's Prepare returns a bool. It lays out plain text
        /// lines, not bands and pages.
        /// </summary>
        public void Prepare()
        {
            var lines = new List<string> { Title, "" };
            // Text is taken literally, so bracketed expressions such as [Table.Column] are printed
            // as written, not evaluated as FastReport does.
            lines.AddRange(objects.OfType<TextObject>().Where(t => t.Visible && t.Text.Length > 0).Select(t => t.Text));
            var tables = new List<DataTable>();
            // Every connection is opened as a MySqlConnection whatever its element's kind, unlike
            // FastReport, which uses the connection's own type.
            foreach (var c in Dictionary.Connections.Where(c => c.ConnectionString.Length > 0))
                using (var cn = new MySqlConnection(c.ConnectionString))
                    foreach (var t in c.Tables.Where(t => t.SelectCommand.Length > 0))
                    {
                        var table = new DataTable(t.Name);
                        new MySqlDataAdapter(t.SelectCommand, cn).Fill(table);
                        tables.Add(table);
                    }
            foreach (var table in tables.Concat(registered))
            {
                lines.Add("");
                lines.Add("[" + table.TableName + "]");
                lines.Add(string.Join(" | ", table.Columns.Cast<DataColumn>().Select(col => col.ColumnName)));
                foreach (DataRow row in table.Rows)
                    lines.Add(string.Join(" | ", row.ItemArray.Select(v => Convert.ToString(v))));
            }
            prepared = lines.SelectMany(l => l.Replace("\r\n", "\n").Split('\n')).ToList();
        }

        internal List<string> PreparedLines
        {
            get
            {
                if (prepared == null) Prepare();
                return prepared;
            }
        }

        /// <summary>
        /// Opens a plain form with a monospace text box of the prepared lines, not FastReport's
        /// preview window with rendered pages.
        /// </summary>
        public void Show()
        {
            var box = new TextBox
            {
                Name = "txtAnteprima", Multiline = true, ReadOnly = true, WordWrap = false, ScrollBars = ScrollBars.Both,
                Dock = DockStyle.Fill, Font = new Font(FontFamily.GenericMonospace, 9f),
                Text = string.Join("\r\n", PreparedLines)
            };
            var preview = new Form { Text = "Anteprima - " + Title, Width = 900, Height = 650, StartPosition = FormStartPosition.CenterScreen };
            preview.Controls.Add(box);
            preview.Show();
        }
    }
}

namespace FastReport.Data
{
    public class DataSourceBase
    {
        public string Name { get; set; }
    }

    public class TableDataSource : DataSourceBase
    {
        public string SelectCommand { get; set; } = "";
    }

    public class DataConnectionBase
    {
        public string Name { get; set; }
        public string ConnectionString { get; set; } = "";
        internal List<TableDataSource> Tables { get; } = new List<TableDataSource>();
    }
}

namespace FastReport.Export.Pdf
{
    // Writes the prepared report's lines into a plain PDF: A4 pages, Helvetica 10 pt, 64 lines a page.
    public class PDFExport
    {
        public string Name { get; set; } = "";
        public string SaveInitialDirectory { get; set; } = "";

        public void Export(Report report, string fileName)
        {
            const int perPage = 64, width = 100;
            var lines = report.PreparedLines.SelectMany(l => Enumerable.Range(0, Math.Max(1, (l.Length + width - 1) / width))
                .Select(i => l.Substring(i * width, Math.Min(width, l.Length - i * width)))).ToList();
            int pages = Math.Max(1, (lines.Count + perPage - 1) / perPage);
            var enc = Encoding.GetEncoding(1252);
            var pdf = new MemoryStream();
            var offsets = new List<long>();
            Action<string> write = s => { var b = enc.GetBytes(s); pdf.Write(b, 0, b.Length); };
            Action<string> obj = s => { offsets.Add(pdf.Position); write(offsets.Count + " 0 obj\n" + s + "\nendobj\n"); };

            write("%PDF-1.4\n%\xe2\xe3\xcf\xd3\n");
            obj("<< /Type /Catalog /Pages 2 0 R >>");
            obj("<< /Type /Pages /Count " + pages + " /Kids [" +
                string.Join(" ", Enumerable.Range(0, pages).Select(p => (4 + 2 * p) + " 0 R")) + "] >>");
            obj("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>");
            for (int p = 0; p < pages; p++)
            {
                obj("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " + (5 + 2 * p) + " 0 R >>");
                var text = new StringBuilder("BT /F1 10 Tf 12 TL 40 800 Td\n");
                foreach (var l in lines.Skip(p * perPage).Take(perPage))
                    text.Append('(').Append(l.Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)").Replace("\t", " ")).Append(") Tj T*\n");
                text.Append("ET");
                obj("<< /Length " + enc.GetByteCount(text.ToString()) + " >>\nstream\n" + text + "\nendstream");
            }
            long xref = pdf.Position;
            write("xref\n0 " + (offsets.Count + 1) + "\n0000000000 65535 f \n" + string.Concat(offsets.Select(o => o.ToString("D10") + " 00000 n \n")));
            write("trailer\n<< /Size " + (offsets.Count + 1) + " /Root 1 0 R >>\nstartxref\n" + xref + "\n%%EOF\n");
            File.WriteAllBytes(fileName, pdf.ToArray());
        }
    }
}

namespace FastReport.Utils
{
    /// <summary>
    /// This UIStyle has no members, unlike FastReport's, which names several visual styles.
    /// </summary>
    public enum UIStyle { }
}
