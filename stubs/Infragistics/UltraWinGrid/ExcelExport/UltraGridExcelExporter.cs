// Stand-in for the UI library's grid-to-Excel exporter, which no registry here serves: writes the
// grid's visible columns (captions, then each row's values) to an Excel workbook through NPOI.
using System;
using System.ComponentModel;
using System.IO;
using System.Windows.Forms;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
    public class UltraGridExcelExporter : Component
    {
        public UltraGridExcelExporter() { }
        public UltraGridExcelExporter(IContainer container) { if (container != null) container.Add(this); }

        /// <summary>
        /// Writes raw cell values with one fixed day.month.year date style; cell colours and fonts
        /// are not carried over, unlike the library's exporter, which copies the grid's
        /// appearances.
        /// </summary>
        public void Export(UltraGrid grid, string fileName)
        {
            var book = new HSSFWorkbook();
            ISheet sheet = book.CreateSheet("Sheet1");
            ICellStyle dateStyle = book.CreateCellStyle();
            dateStyle.DataFormat = book.CreateDataFormat().GetFormat("dd.mm.yyyy");
            IRow header = sheet.CreateRow(0);
            int col = 0;
            foreach (DataGridViewColumn c in grid.VisibleColumns())
            {
                header.CreateCell(col).SetCellValue(c.HeaderText);
                for (int r = 0; r < grid.Rows.Count; r++)
                {
                    IRow row = sheet.GetRow(r + 1) ?? sheet.CreateRow(r + 1);
                    object value = grid.Rows[r].GridRow.Cells[c.Index].Value;
                    if (value == null || value is DBNull) continue;
                    ICell cell = row.CreateCell(col);
                    if (value is DateTime) { cell.SetCellValue((DateTime)value); cell.CellStyle = dateStyle; }
                    else if (value is bool) cell.SetCellValue((bool)value);
                    else if (value is IConvertible && !(value is string) && !(value is char)) cell.SetCellValue(Convert.ToDouble(value));
                    else cell.SetCellValue(Convert.ToString(value));
                }
                col++;
            }
            using (var f = new FileStream(fileName, FileMode.Create, FileAccess.Write))
                book.Write(f);
        }
    }
}
