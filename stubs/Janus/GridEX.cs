// Stands in for the Janus Windows Forms controls (not served by any registry): the GridEX grid,
// built on System.Windows.Forms.DataGridView bound to a DataTable or DataView.
//
// LayoutString format (GridEXLayout.LayoutString, which the forms read from their .resx): the
//   column names of the bound DataTable to show, separated by ';'; the table's other columns are
//   hidden. Each column is captioned with its DataColumn's Caption. The record grids' layout is
//   "Records". A grid without a layout shows every column.
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Janus.Windows.Common;

namespace Janus.Windows.GridEX
{
    /// <summary>The X10 alarm grid's layout assigns VS2005 by its number, 2.</summary>
    public enum VisualStyle
    {
        VS2005 = 2,
        Office2007
    }

    public enum InheritableBoolean
    {
        False,
        True
    }

    public enum FocusCellDisplayMode
    {
        Show,
        UseSelectedFormatStyle,
        UseSelectedFormattingStyle,
        AlwaysVisible
    }

    public class RowLoadEventArgs : EventArgs
    {
        internal RowLoadEventArgs(GridEXRow row)
        {
            Row = row;
        }

        public GridEXRow Row { get; private set; }
    }

    /// <summary>The layout the designer gives the grid; see the top of this file for its format.</summary>
    public class GridEXLayout
    {
        public string LayoutString { get; set; }
    }

    /// <summary>
    /// A grid of the rows of its bound DataTable or DataView. The current row is kept here as well as
    /// in the DataGridView, so that it is known even while the grid is on a hidden tab page, where the
    /// DataGridView makes no rows.
    /// </summary>
    public class GridEX : DataGridView
    {
        private readonly GridEXTable rootTable;
        private readonly GridEXBuiltInTextList builtInTexts = new GridEXBuiltInTextList();
        private readonly FormatStyle selectedFormatStyle = new FormatStyle();
        private readonly FormatStyle rowFormatStyle = new FormatStyle();
        private int position = -1;

        public GridEX()
        {
            rootTable = new GridEXTable(this);
            AllowUserToAddRows = false;
            AllowUserToDeleteRows = false;
            MultiSelect = false;
            RowHeadersVisible = false;
            SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            BackgroundColor = SystemColors.Window;
        }

        /// <summary>Raised for each record row as it is painted.</summary>
        public event EventHandler<RowLoadEventArgs> FormattingRow;

        public VisualStyle VisualStyle { get; set; }
        public bool GroupByBoxVisible { get; set; }
        public bool AlternatingColors { get; set; }
        public FocusCellDisplayMode FocusCellDisplayMode { get; set; }
        public GridEXLayout DesignTimeLayout { get; set; }

        public InheritableBoolean AllowEdit
        {
            get { return ReadOnly ? InheritableBoolean.False : InheritableBoolean.True; }
            set { ReadOnly = value == InheritableBoolean.False; }
        }

        public InheritableBoolean ColumnHeaders
        {
            get { return ColumnHeadersVisible ? InheritableBoolean.True : InheritableBoolean.False; }
            set { ColumnHeadersVisible = value == InheritableBoolean.True; }
        }

        public bool ColumnAutoResize
        {
            get { return AutoSizeColumnsMode == DataGridViewAutoSizeColumnsMode.Fill; }
            set { AutoSizeColumnsMode = value ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None; }
        }

        public FormatStyle RowFormatStyle
        {
            get { return rowFormatStyle; }
        }

        public FormatStyle SelectedFormatStyle
        {
            get { return selectedFormatStyle; }
        }

        public GridEXBuiltInTextList BuiltInTexts
        {
            get { return builtInTexts; }
        }

        public GridEXTable RootTable
        {
            get { return rootTable; }
        }

        /// <summary>The number of records of the bound source.</summary>
        public int RecordCount
        {
            get { return View == null ? 0 : View.Count; }
        }

        public new int RowCount
        {
            get { return RecordCount; }
        }

        /// <summary>The index of the current row, -1 when there is none.</summary>
        public int Row
        {
            get { return RecordCount == 0 ? -1 : Math.Min(Math.Max(position, 0), RecordCount - 1); }
            set
            {
                position = value;
                if (value < 0 || value >= RecordCount || base.RowCount != RecordCount)
                    return;
                DataGridViewColumn first = Columns.GetFirstColumn(DataGridViewElementStates.Visible);
                if (first != null)
                    CurrentCell = Rows[value].Cells[first.Index];
                ClearSelection();
                Rows[value].Selected = true;
            }
        }

        public new GridEXRow CurrentRow
        {
            get { return GetRow(Row); }
        }

        public GridEXSelectedItemCollection SelectedItems
        {
            get
            {
                GridEXSelectedItemCollection items = new GridEXSelectedItemCollection();
                for (int i = 0; i < RecordCount; i++)
                {
                    if (IsRowSelected(i))
                        items.Add(new GridEXSelectedItem(GetRow(i)));
                }
                return items;
            }
        }

        /// <summary>The DataView whose rows the grid shows (a DataTable shows its DefaultView).</summary>
        internal DataView View
        {
            get
            {
                DataTable table = DataSource as DataTable;
                return table != null ? table.DefaultView : DataSource as DataView;
            }
        }

        /// <summary>Shows a DataTable or DataView; the callers pass "" as dataMember, the source being the table itself.</summary>
        public void SetDataBinding(object dataSource, string dataMember)
        {
            position = 0;
            DataSource = dataSource;
            rootTable.ApplyToGrid();
            Row = 0;
        }

        public void MoveFirst()
        {
            Row = 0;
        }

        public GridEXRow GetRow()
        {
            return CurrentRow;
        }

        public GridEXRow GetRow(int index)
        {
            return index >= 0 && index < RecordCount ? new GridEXRow(this, index) : null;
        }

        public GridEXRow[] GetRows()
        {
            GridEXRow[] rows = new GridEXRow[RecordCount];
            for (int i = 0; i < rows.Length; i++)
                rows[i] = new GridEXRow(this, i);
            return rows;
        }

        /// <summary>The value of the named column in the current row, or null when there is no current row.</summary>
        public object GetValue(string columnKey)
        {
            GridEXRow row = CurrentRow;
            return row == null ? null : row.Cells[columnKey].Value;
        }

        /// <summary>
        /// Makes current the first row after startRow, going forward (direction 1) or back (-1), whose
        /// value in the column equals the given value as text. Returns false, leaving the current row,
        /// when none does.
        /// </summary>
        public bool Find(GridEXColumn column, ConditionOperator conditionOperator, object value, int startRow, int direction)
        {
            int step = direction < 0 ? -1 : 1;
            string wanted = Convert.ToString(value);
            for (int i = startRow + step; i >= 0 && i < RecordCount; i += step)
            {
                if (Convert.ToString(View[i][column.Key]) == wanted)
                {
                    Row = i;
                    return true;
                }
            }
            return false;
        }

        public void SelectCurrentCellText()
        {
            TextBox box = EditingControl as TextBox;
            if (box != null)
                box.SelectAll();
        }

        internal bool IsRowSelected(int index)
        {
            if (base.RowCount == RecordCount)
                return Rows[index].Selected;
            return index == Row;
        }

        /// <summary>The DataGridView cell showing a record's column, or null when the grid has made no rows.</summary>
        internal DataGridViewCell GridCell(int index, string key)
        {
            DataGridViewColumn column = GridColumn(key);
            if (column == null || base.RowCount != RecordCount)
                return null;
            return Rows[index].Cells[column.Index];
        }

        internal DataGridViewColumn GridColumn(string key)
        {
            foreach (DataGridViewColumn column in Columns)
            {
                if (column.DataPropertyName == key)
                    return column;
            }
            return null;
        }

        protected override void OnDataSourceChanged(EventArgs e)
        {
            rootTable.Load(View, DesignTimeLayout);
            base.OnDataSourceChanged(e);
        }

        protected override void OnDataBindingComplete(DataGridViewBindingCompleteEventArgs e)
        {
            rootTable.ApplyToGrid();
            base.OnDataBindingComplete(e);
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            // Mono's DataGridView makes its first row current when its handle is made: keep the grid's own.
            int row = position;
            base.OnHandleCreated(e);
            Row = row;
        }

        protected override void OnCurrentCellChanged(EventArgs e)
        {
            if (CurrentCellAddress.Y >= 0)
                position = CurrentCellAddress.Y;
            base.OnCurrentCellChanged(e);
        }

        protected override void OnCellFormatting(DataGridViewCellFormattingEventArgs e)
        {
            if (!rowFormatStyle.BackColor.IsEmpty)
                e.CellStyle.BackColor = rowFormatStyle.BackColor;
            if (!selectedFormatStyle.BackColor.IsEmpty)
                e.CellStyle.SelectionBackColor = selectedFormatStyle.BackColor;
            if (!selectedFormatStyle.ForeColor.IsEmpty)
                e.CellStyle.SelectionForeColor = selectedFormatStyle.ForeColor;
            base.OnCellFormatting(e);
        }

        protected override void OnRowPrePaint(DataGridViewRowPrePaintEventArgs e)
        {
            if (FormattingRow != null && e.RowIndex >= 0 && e.RowIndex < RecordCount)
                FormattingRow(this, new RowLoadEventArgs(GetRow(e.RowIndex)));
            base.OnRowPrePaint(e);
        }
    }
}
