// A stand-in for DataGridViewPrinter, the helper that prints a DataGridView through a PrintDocument,
// written for MelneNix. The tree holds only its field (frmClienti.vb: MyDataGridViewPrinter) and not
// the print handler that uses it, so its members are the plainest ones that job needs:
//     MyDataGridViewPrinter = New DataGridViewPrinter(GridOperatori, PrintDocument1, "Elenco clienti")
//     ' in PrintDocument1.PrintPage:
//     e.HasMorePages = MyDataGridViewPrinter.DrawDataGridView(e)
// It prints the title, the visible columns' headers and the rows' values, as many rows as fit on
// each page, with the columns' widths scaled to the page width.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;

public class DataGridViewPrinter
{
    private readonly DataGridView grid;
    private readonly string title;
    private int nextRow;

    public DataGridViewPrinter(DataGridView grid, PrintDocument document, string title)
    {
        this.grid = grid;
        this.title = title;
        document.BeginPrint += (s, e) => nextRow = 0;
    }

    // Draws one page within the page's margins; returns True while rows are left for another page.
    public bool DrawDataGridView(PrintPageEventArgs e)
    {
        Graphics g = e.Graphics;
        RectangleF page = e.MarginBounds;
        var columns = grid.Columns.Cast<DataGridViewColumn>().Where(c => c.Visible).OrderBy(c => c.DisplayIndex).ToList();
        float scale = page.Width / Math.Max(1, columns.Sum(c => c.Width));
        var font = grid.Font;
        float y = page.Top, lineHeight = font.GetHeight(g) + 4;
        var cellFormat = new StringFormat { Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap };

        using (var bold = new Font(font, FontStyle.Bold))
        {
            if (!string.IsNullOrEmpty(title))
            {
                g.DrawString(title, bold, Brushes.Black, page.Left, y);
                y += bold.GetHeight(g) * 2;
            }
            y = DrawLine(g, columns.Select(c => c.HeaderText), columns, scale, page.Left, y, lineHeight, bold, cellFormat);
        }
        for (; nextRow < grid.Rows.Count && y + lineHeight <= page.Bottom; nextRow++)
        {
            var row = grid.Rows[nextRow];
            if (row.IsNewRow || !row.Visible) continue;
            y = DrawLine(g, columns.Select(c => Convert.ToString(row.Cells[c.Index].FormattedValue)), columns, scale, page.Left, y, lineHeight, font, cellFormat);
        }
        while (nextRow < grid.Rows.Count && (grid.Rows[nextRow].IsNewRow || !grid.Rows[nextRow].Visible)) nextRow++;
        return nextRow < grid.Rows.Count;
    }

    private static float DrawLine(Graphics g, IEnumerable<string> texts, List<DataGridViewColumn> columns,
        float scale, float x, float y, float height, Font font, StringFormat format)
    {
        int i = 0;
        foreach (var text in texts)
        {
            var cell = new RectangleF(x, y, columns[i++].Width * scale, height);
            g.DrawRectangle(Pens.Gray, cell.X, cell.Y, cell.Width, cell.Height);
            g.DrawString(text, font, Brushes.Black, new RectangleF(cell.X + 2, cell.Y + 2, cell.Width - 4, cell.Height - 2), format);
            x += cell.Width;
        }
        return y + height;
    }
}
