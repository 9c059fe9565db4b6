// A stand-in for Microsoft.Office.Interop.Excel (the Excel host program), written for MelneNix from
// its callers: only the members MelneNix calls. Workbooks are real .xlsx workbooks kept through
// ClosedXML. Excel shows the user its window; here, when the program hands the visible instance
// over to the user (UserControl = True), or once its handler is done with a visible instance, each
// workbook is saved under %TEMP%\MelneNix-Excel and opened with the desktop's spreadsheet program,
// where there is one.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;
using ClosedXML.Excel;

namespace Microsoft.Office.Interop.Excel
{
    public enum XlHAlign { xlHAlignLeft = 1, xlHAlignCenter = 2, xlHAlignRight = 3 }

    // The same numbers as XlHAlign, so that either can set an alignment.
    public enum Constants { xlLeft = 1, xlCenter = 2, xlRight = 3 }

    // Holds Application.Application, which C# does not allow in the class that has the same name.
    public abstract class _Application
    {
        public Application Application => (Application)this;
    }

    [ComVisible(true), ProgId("Excel.Application")]
    public class Application : _Application
    {
        public Application() { Workbooks = new Workbooks(this); }

        public Workbooks Workbooks { get; }

        // Excel shows a visible workbook to the user as it is: once the program's handler is back in the message
        // loop, each workbook not yet handed over is, as UserControl = True does at once.
        public bool Visible
        {
            get { return visible; }
            set
            {
                if (value && !visible && SynchronizationContext.Current is WindowsFormsSynchronizationContext)
                    SynchronizationContext.Current.Post(_ => HandOver(), null);
                visible = value;
            }
        }
        private bool visible;
        public Workbook ActiveWorkbook { get; internal set; }
        public Worksheet ActiveSheet => ActiveWorkbook?.ActiveSheet;
        public Range Cells => ActiveSheet.Cells;
        public Range Range(object cell1, object cell2) => ActiveSheet.Range(cell1, cell2);

        public bool UserControl
        {
            set { if (value) HandOver(); }
        }

        // Excel closes with its workbooks, unsaved: none of them is shown to the user.
        public void Quit() => Workbooks.Items.Clear();

        private void HandOver()
        {
            if (Visible) foreach (var wb in Workbooks.Items) wb.ShowToUser();
        }
    }

    public class Workbooks
    {
        private readonly Application app;
        internal readonly List<Workbook> Items = new List<Workbook>();

        internal Workbooks(Application app) { this.app = app; }

        public Workbook Add(object template = null)
        {
            var xl = new XLWorkbook();
            xl.AddWorksheet("Foglio1");
            return Activate(new Workbook(xl, "Cartel" + (Items.Count + 1)));
        }

        public Workbook Open(string fileName)
        {
            // ClosedXML keeps reading the stream it was given, so it gets a copy of the file that stays open.
            var xl = new XLWorkbook(new MemoryStream(File.ReadAllBytes(fileName)));
            return Activate(new Workbook(xl, Path.GetFileNameWithoutExtension(fileName.Replace('\\', '/'))));
        }

        private Workbook Activate(Workbook wb)
        {
            Items.Add(wb);
            app.ActiveWorkbook = wb;
            wb.Owner = this;
            return wb;
        }
    }

    public interface _Workbook
    {
        Styles Styles { get; }
    }

    public class Workbook : _Workbook
    {
        internal readonly XLWorkbook Xl;
        private readonly string name;

        internal Workbook(XLWorkbook xl, string name)
        {
            Xl = xl;
            this.name = name;
            ActiveSheet = new Worksheet(this, xl.Worksheets.First());
        }

        internal Workbooks Owner;
        public Worksheet ActiveSheet { get; }
        public Styles Styles { get; } = new Styles();

        // Close(False) closes without saving; a closed workbook is not shown to the user.
        public void Close(object saveChanges) => Owner.Items.Remove(this);

        public void SaveAs(string fileName)
        {
            // Through a memory stream left open: ClosedXML goes back to the last stream it saved to.
            var stream = new MemoryStream();
            Xl.SaveAs(stream);
            File.WriteAllBytes(fileName, stream.ToArray());
        }

        private bool shown;

        internal void ShowToUser()
        {
            if (shown) return;
            shown = true;
            var dir = Path.Combine(Path.GetTempPath(), "MelneNix-Excel");
            Directory.CreateDirectory(dir);
            var file = Path.Combine(dir, name + "-" + DateTime.Now.ToString("yyyyMMdd-HHmmss") + ".xlsx");
            SaveAs(file);
            try { Process.Start(new ProcessStartInfo(file) { UseShellExecute = true }); }
            catch (Exception) { } // no spreadsheet program here: the file stays for the user
        }
    }

    public class Worksheet
    {
        internal readonly Workbook Book;
        internal readonly IXLWorksheet Xl;

        internal Worksheet(Workbook book, IXLWorksheet xl)
        {
            Book = book;
            Xl = xl;
            Cells = new Range(this, 1, 1, 1048576, 16384);
        }

        public Range Cells { get; }
        public Shapes Shapes => new Shapes(this);

        public Range Range(object cell1, object cell2)
        {
            Range a = (Range)cell1, b = (Range)cell2 ?? a;
            return new Range(this, Math.Min(a.Row1, b.Row1), Math.Min(a.Col1, b.Col1), Math.Max(a.Row2, b.Row2), Math.Max(a.Col2, b.Col2));
        }
    }

    public class Shapes
    {
        private readonly Worksheet sheet;

        internal Shapes(Worksheet sheet) { this.sheet = sheet; }

        public object AddPicture(string fileName, object linkToFile, object saveWithDocument, float left, float top, float width, float height)
        {
            var picture = sheet.Xl.AddPicture(fileName.Replace('\\', Path.DirectorySeparatorChar));
            picture.MoveTo((int)left, (int)top);
            picture.WithSize((int)width, (int)height);
            return picture;
        }
    }

    public class Range
    {
        private readonly Worksheet sheet;
        internal readonly int Row1, Col1, Row2, Col2;

        internal Range(Worksheet sheet, int row1, int col1, int row2, int col2)
        {
            this.sheet = sheet;
            Row1 = row1; Col1 = col1; Row2 = row2; Col2 = col2;
        }

        private IXLRange Xl => sheet.Xl.Range(Row1, Col1, Row2, Col2);
        private IXLCell First => sheet.Xl.Cell(Row1, Col1);

        // Cells(row, column) is the cell at that place, counted from this range's top left corner;
        // Cells(row, column) = v sets its value.
        [IndexerName("Item")]
        public object this[object row, object column]
        {
            get
            {
                int r = Row1 + Convert.ToInt32(row) - 1, c = Col1 + Convert.ToInt32(column) - 1;
                return new Range(sheet, r, c, r, c);
            }
            set { ((Range)this[row, column]).Value = value; }
        }

        public Range Cells => this;
        public Characters Characters => new Characters(this);
        public Font Font => new Font(Xl.Style.Font);
        public Interior Interior => new Interior(Xl.Style.Fill);
        public Borders Borders => new Borders(Xl.Style.Border);

        public object Value
        {
            get
            {
                var v = First.Value;
                switch (v.Type)
                {
                    case XLDataType.Blank: return null;
                    case XLDataType.Boolean: return v.GetBoolean();
                    case XLDataType.Number: return v.GetNumber();
                    case XLDataType.DateTime: return v.GetDateTime();
                    default: return v.ToString();
                }
            }
            set
            {
                foreach (var cell in Xl.Cells())
                    cell.Value = value == null || value is DBNull || "".Equals(value) ? Blank.Value : XLCellValue.FromObject(value, null);
            }
        }

        public object Style
        {
            set
            {
                var style = value as Style ?? sheet.Book.Styles[Convert.ToString(value)];
                style.ApplyTo(Xl.Style);
            }
        }

        public object ColumnWidth
        {
            set
            {
                double width = Convert.ToDouble(value);
                for (int c = Col1; c <= Col2; c++)
                    if (width <= 0) sheet.Xl.Column(c).Hide(); else sheet.Xl.Column(c).Width = width;
            }
        }

        public object RowHeight
        {
            set { for (int r = Row1; r <= Row2; r++) sheet.Xl.Row(r).Height = Convert.ToDouble(value); }
        }

        public object HorizontalAlignment
        {
            set
            {
                int v = Convert.ToInt32(value);
                Xl.Style.Alignment.Horizontal = v == 1 ? XLAlignmentHorizontalValues.Left : v == 2 ? XLAlignmentHorizontalValues.Center
                    : v == 3 ? XLAlignmentHorizontalValues.Right : XLAlignmentHorizontalValues.General;
            }
        }

        public object VerticalAlignment
        {
            set
            {
                int v = Convert.ToInt32(value);
                Xl.Style.Alignment.Vertical = v == 1 ? XLAlignmentVerticalValues.Top : v == 2 ? XLAlignmentVerticalValues.Center : XLAlignmentVerticalValues.Bottom;
            }
        }

        public object WrapText
        {
            set { Xl.Style.Alignment.WrapText = Convert.ToBoolean(value); }
        }

        public object MergeCells
        {
            set
            {
                if (!Convert.ToBoolean(value)) { Xl.Unmerge(); return; }
                // The merged cell shows the first value found in the range (a title written in a middle cell stays).
                var filled = Xl.Cells().FirstOrDefault(c => !c.Value.IsBlank);
                if (filled != null && First.Value.IsBlank) First.Value = filled.Value;
                Xl.Merge();
            }
        }
    }

    public class Characters
    {
        private readonly Range range;

        internal Characters(Range range) { this.range = range; }

        public string Text { set { range.Value = value; } }

        public Font Font => range.Font;
    }

    public class Font
    {
        private readonly IXLFont xl;

        internal Font(IXLFont xl) { this.xl = xl; }

        public object Bold { set { xl.Bold = Convert.ToBoolean(value); } }
        public object Italic { set { xl.Italic = Convert.ToBoolean(value); } }
        public object Size { set { xl.FontSize = Convert.ToDouble(value); } }
        public object Color { set { xl.FontColor = XLColor.FromColor(ColorTranslator.FromOle(Convert.ToInt32(value))); } }
    }

    public class Interior
    {
        private readonly IXLFill xl;

        internal Interior(IXLFill xl) { this.xl = xl; }

        public object Color { set { xl.BackgroundColor = XLColor.FromColor(ColorTranslator.FromOle(Convert.ToInt32(value))); } }
    }

    // Any line style but 0 draws thin lines around and between the range's cells.
    public class Borders
    {
        private readonly IXLBorder xl;

        internal Borders(IXLBorder xl) { this.xl = xl; }

        public object LineStyle
        {
            set
            {
                var style = Convert.ToInt32(value) == 0 ? XLBorderStyleValues.None : XLBorderStyleValues.Thin;
                xl.OutsideBorder = style;
                xl.InsideBorder = style;
            }
        }
    }

    public class Styles
    {
        private readonly Dictionary<string, Style> styles = new Dictionary<string, Style>(StringComparer.OrdinalIgnoreCase);

        public Style Add(string name) => styles[name] = new Style(name);

        internal Style this[string name] => styles[name];
    }

    // A named style: it holds its font and fill on a scratch cell, and copies them onto the ranges it is given to.
    public class Style
    {
        private readonly IXLCell holder = new XLWorkbook().AddWorksheet("s").Cell(1, 1);

        internal Style(string name) { Name = name; }

        public string Name { get; }
        public Font Font => new Font(holder.Style.Font);
        public Interior Interior => new Interior(holder.Style.Fill);

        internal void ApplyTo(IXLStyle target)
        {
            target.Font = holder.Style.Font;
            target.Fill = holder.Style.Fill;
        }
    }
}
