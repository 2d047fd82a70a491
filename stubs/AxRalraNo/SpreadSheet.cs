// Stand-in for the spreadsheet ActiveX control behind AxvaSpread (CLSID b2738c63-2471-46cf-95a8-a0e93d1d7d81).
// It answers the RalraNo._DSpreadSheet members the program reaches and keeps the grid itself: cells by
// (Col, Row), row 0 holding the column headings, rows 1..MaxRows the data. It shows the grid in a
// read-only DataGridView docked in the host control, and a click on a data cell raises
// _DSpreadEvents.Click(col, row) to the connected sinks. Other members go through StandIn.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using RalraNo;

namespace AxRalraNo
{
    [Guid("b2738c63-2471-46cf-95a8-a0e93d1d7d81")]
    internal sealed class SpreadSheet : StandIn
    {
        private const int ActionDeleteRow = 5, ActionInsertRow = 7, CellTypeButton = 7, CellTypeEdit = 1;

        private sealed class Cell
        {
            public string Text = "", ButtonText = "";
            public int Type = CellTypeEdit, ButtonType, MaxEditLen;
        }

        // rows[r] holds the cells of row r by column; there are always MaxRows + 1 of them.
        private readonly List<Dictionary<int, Cell>> rows = new List<Dictionary<int, Cell>> { new Dictionary<int, Cell>() };
        private readonly Control host;
        private readonly DataGridView view;
        private int maxCols, action;

        internal SpreadSheet(Control host) : base(typeof(_DSpreadSheet))
        {
            this.host = host;
            view = new DataGridView
            {
                Dock = DockStyle.Fill,
                ReadOnly = true,
                AllowUserToAddRows = false,
                AllowUserToDeleteRows = false,
                AllowUserToOrderColumns = false,
                AllowUserToResizeRows = false,
                RowHeadersVisible = false,
            };
            view.CellClick += (sender, e) =>
            {
                if (e.RowIndex >= 0 && e.ColumnIndex >= 0)
                    foreach (_DSpreadEvents sink in Sinks.ToArray())
                        sink.Click(e.ColumnIndex + 1, e.RowIndex + 1);
            };
            host.Controls.Add(view);
        }

        public int Row { get; set; }

        public int Col { get; set; }

        public int Row2 { get; set; }

        public int MaxRows
        {
            get { return rows.Count - 1; }
            set
            {
                int count = Math.Max(0, value) + 1;
                if (rows.Count > count)
                    rows.RemoveRange(count, rows.Count - count);
                while (rows.Count < count)
                    rows.Add(new Dictionary<int, Cell>());
                Rebuild();
            }
        }

        public int MaxCols
        {
            get { return maxCols; }
            set
            {
                maxCols = Math.Max(0, value);
                foreach (Dictionary<int, Cell> row in rows)
                    foreach (int col in row.Keys.Where(c => c > maxCols).ToList())
                        row.Remove(col);
                Rebuild();
            }
        }

        public string Value
        {
            get { return Text; }
            set { Text = value; }
        }

        public string Text
        {
            get { return Current(false)?.Text ?? ""; }
            set { Change(cell => cell.Text = value ?? ""); }
        }

        public int CellType
        {
            get { return Current(false)?.Type ?? CellTypeEdit; }
            set { Change(cell => cell.Type = value); }
        }

        public string TypeButtonText
        {
            get { return Current(false)?.ButtonText ?? ""; }
            set { Change(cell => cell.ButtonText = value ?? ""); }
        }

        public int TypeButtonType
        {
            get { return Current(false)?.ButtonType ?? 0; }
            set { Change(cell => cell.ButtonType = value); }
        }

        public int TypeMaxEditLen
        {
            get { return Current(false)?.MaxEditLen ?? 0; }
            set { Change(cell => cell.MaxEditLen = value); }
        }

        /// <summary>5 deletes row Row and moves the rows below up; 7 inserts an empty row at Row. MaxRows stays.</summary>
        public int Action
        {
            get { return action; }
            set
            {
                action = value;
                if (Row < 1 || Row > MaxRows)
                    return;
                if (value == ActionDeleteRow)
                {
                    rows.RemoveAt(Row);
                    rows.Add(new Dictionary<int, Cell>());
                }
                else if (value == ActionInsertRow)
                {
                    rows.Insert(Row, new Dictionary<int, Cell>());
                    rows.RemoveAt(rows.Count - 1);
                }
                else
                    return;
                Rebuild();
            }
        }

        /// <summary>The current cell (Col, Row); null if it is past MaxRows or (unless create) holds nothing.</summary>
        private Cell Current(bool create)
        {
            if (Row < 0 || Row > MaxRows)
                return null;
            Cell cell;
            if (!rows[Row].TryGetValue(Col, out cell) && create)
                rows[Row][Col] = cell = new Cell();
            return cell;
        }

        private void Change(Action<Cell> change)
        {
            Cell cell = Current(true);
            if (cell == null)
                return;
            change(cell);
            if (!Marshalled())
                Show(Col, Row);
        }

        /// <summary>True if the call came from another thread than the host's: the view is then rebuilt on that one.</summary>
        private bool Marshalled()
        {
            if (!host.IsHandleCreated || !host.InvokeRequired)
                return false;
            host.BeginInvoke((MethodInvoker)delegate
            {
                lock (Sinks)
                    Rebuild();
            });
            return true;
        }

        private void Rebuild()
        {
            if (Marshalled())
                return;
            view.Rows.Clear();
            view.ColumnCount = maxCols;
            foreach (DataGridViewColumn column in view.Columns)
                column.SortMode = DataGridViewColumnSortMode.NotSortable;
            if (maxCols > 0)
                view.RowCount = MaxRows;
            for (int col = 1; col <= maxCols; col++)
                Show(col, 0);
            for (int row = 1; row <= MaxRows; row++)
                foreach (int col in rows[row].Keys)
                    Show(col, row);
        }

        private void Show(int col, int row)
        {
            if (col < 1 || col > view.ColumnCount || row > view.RowCount)
                return;
            Cell cell;
            rows[row].TryGetValue(col, out cell);
            if (row == 0)
            {
                view.Columns[col - 1].HeaderText = cell?.Text ?? "";
                return;
            }
            bool button = cell != null && cell.Type == CellTypeButton;
            DataGridViewRow line = view.Rows[row - 1];
            if (button != line.Cells[col - 1] is DataGridViewButtonCell)
            {
                // Mono's Cells[i] = cell inserts the cell and keeps the old one, so the old one goes first.
                line.Cells.RemoveAt(col - 1);
                line.Cells.Insert(col - 1, button ? new DataGridViewButtonCell() : (DataGridViewCell)new DataGridViewTextBoxCell());
            }
            line.Cells[col - 1].Value = cell == null ? "" : button ? cell.ButtonText : cell.Text;
        }
    }
}
