// Stands in for the Janus Windows Forms controls (not served by any registry): the table, column,
// row, cell and selection objects of the GridEX grid. They are views on the grid's bound DataView
// and on the DataGridView columns and cells the grid (GridEX.cs) shows it with.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Data;
using System.Windows.Forms;
using Janus.Windows.Common;

namespace Janus.Windows.GridEX
{
    public enum RowType
    {
        Record,
        GroupFooter
    }

    /// <summary>Text is the type every column has until it is set.</summary>
    public enum ColumnType
    {
        Text,
        Image
    }

    public enum ButtonStyle
    {
        NoButton,
        Ellipsis
    }

    public enum CellButtonDisplayMode
    {
        Always,
        CurrentRow
    }

    public enum ConditionOperator
    {
        Equal
    }

    public enum GridEXBuiltInText
    {
        RecordCountFormatText
    }

    /// <summary>The texts the grid shows in its own parts (held only).</summary>
    public class GridEXBuiltInTextList
    {
        private readonly Dictionary<GridEXBuiltInText, string> texts = new Dictionary<GridEXBuiltInText, string>();

        public string this[GridEXBuiltInText text]
        {
            get
            {
                string value;
                return texts.TryGetValue(text, out value) ? value : "";
            }
            set { texts[text] = value; }
        }
    }

    /// <summary>The grid's one table: its columns, built from the bound table and the layout.</summary>
    public class GridEXTable
    {
        private readonly GridEX grid;
        private readonly KeyedList<GridEXColumn> columns = new KeyedList<GridEXColumn>(c => c.Key);
        private readonly Collection<GridEXColumnSet> columnSets = new Collection<GridEXColumnSet>();

        internal GridEXTable(GridEX grid)
        {
            this.grid = grid;
        }

        public KeyedList<GridEXColumn> Columns
        {
            get { return columns; }
        }

        public Collection<GridEXColumnSet> ColumnSets
        {
            get { return columnSets; }
        }

        /// <summary>The filter applied to the rows: the grid never filters, so it stays null.</summary>
        public object FilterApplied { get; set; }

        /// <summary>Makes the columns of the bound table that the layout string lists (see GridEX.cs), or all of them without a layout.</summary>
        internal void Load(DataView view, GridEXLayout layout)
        {
            columns.Clear();
            if (view == null)
                return;
            string[] shown = layout == null ? null : layout.LayoutString.Split(';');
            foreach (DataColumn column in view.Table.Columns)
            {
                if (shown == null || Array.IndexOf(shown, column.ColumnName) >= 0)
                    columns.Add(new GridEXColumn(grid, column.ColumnName, column.Caption));
            }
        }

        /// <summary>Shows the table's columns in the DataGridView with their captions, unsorted; hides the others.</summary>
        internal void ApplyToGrid()
        {
            foreach (DataGridViewColumn gridColumn in grid.Columns)
            {
                gridColumn.SortMode = DataGridViewColumnSortMode.NotSortable;
                GridEXColumn column = columns[gridColumn.DataPropertyName];
                if (column == null)
                    gridColumn.Visible = false;
                else
                    column.ApplyToGrid();
            }
        }
    }

    public class GridEXColumn
    {
        private readonly GridEX grid;
        private string caption;
        private bool visible = true;

        internal GridEXColumn(GridEX grid, string key, string caption)
        {
            this.grid = grid;
            Key = key;
            this.caption = caption;
        }

        internal string Key { get; private set; }
        public ColumnType ColumnType { get; set; }
        public ButtonStyle ButtonStyle { get; set; }
        public CellButtonDisplayMode ButtonDisplayMode { get; set; }

        /// <summary>The texts shown for stored values: no column has one here, so it stays null.</summary>
        public GridEXValueListItemCollection ValueList { get; set; }

        public string Caption
        {
            get { return caption; }
            set
            {
                caption = value;
                ApplyToGrid();
            }
        }

        public bool Visible
        {
            get { return visible; }
            set
            {
                visible = value;
                ApplyToGrid();
            }
        }

        internal void ApplyToGrid()
        {
            DataGridViewColumn gridColumn = grid.GridColumn(Key);
            if (gridColumn == null)
                return;
            gridColumn.HeaderText = caption;
            gridColumn.Visible = visible;
        }
    }

    public class GridEXColumnSet
    {
        public string Caption { get; set; }
        public bool Visible { get; set; }
    }

    public class GridEXValueListItem
    {
        public object Value { get; set; }
        public string Text { get; set; }
    }

    public class GridEXValueListItemCollection : Collection<GridEXValueListItem>
    {
        /// <summary>The item for a stored value, or null.</summary>
        public GridEXValueListItem this[object value]
        {
            get
            {
                foreach (GridEXValueListItem item in this)
                {
                    if (Equals(item.Value, value))
                        return item;
                }
                return null;
            }
        }
    }

    /// <summary>A record of the grid: the bound DataView's row at RowIndex.</summary>
    public class GridEXRow
    {
        private readonly GridEX grid;
        private KeyedList<GridEXCell> cells;

        internal GridEXRow(GridEX grid, int index)
        {
            this.grid = grid;
            RowIndex = index;
        }

        public int RowIndex { get; private set; }

        public RowType RowType
        {
            get { return RowType.Record; }
        }

        public bool Selected
        {
            get { return grid.IsRowSelected(RowIndex); }
        }

        public GridEXTable Table
        {
            get { return grid.RootTable; }
        }

        /// <summary>The bound DataRowView.</summary>
        public object DataRow
        {
            get { return grid.View[RowIndex]; }
        }

        public KeyedList<GridEXCell> Cells
        {
            get
            {
                if (cells == null)
                {
                    cells = new KeyedList<GridEXCell>(c => c.Column.Key);
                    foreach (GridEXColumn column in grid.RootTable.Columns)
                        cells.Add(new GridEXCell(grid, this, column));
                }
                return cells;
            }
        }
    }

    public class GridEXCell
    {
        private readonly GridEX grid;
        private readonly GridEXRow row;

        internal GridEXCell(GridEX grid, GridEXRow row, GridEXColumn column)
        {
            this.grid = grid;
            this.row = row;
            Column = column;
        }

        public GridEXColumn Column { get; private set; }

        public object Value
        {
            get { return ((DataRowView)row.DataRow)[Column.Key]; }
        }

        public string Text
        {
            get { return Convert.ToString(Value); }
        }

        /// <summary>The tip of the DataGridView cell showing this one (none until the grid has made its rows).</summary>
        public string ToolTipText
        {
            get
            {
                DataGridViewCell cell = grid.GridCell(row.RowIndex, Column.Key);
                return cell == null ? "" : cell.ToolTipText;
            }
            set
            {
                DataGridViewCell cell = grid.GridCell(row.RowIndex, Column.Key);
                if (cell != null)
                    cell.ToolTipText = value;
            }
        }
    }

    public class GridEXSelectedItem
    {
        private readonly GridEXRow row;

        internal GridEXSelectedItem(GridEXRow row)
        {
            this.row = row;
        }

        public GridEXTable Table
        {
            get { return row.Table; }
        }

        public GridEXRow GetRow()
        {
            return row;
        }
    }

    public class GridEXSelectedItemCollection : Collection<GridEXSelectedItem>
    {
    }
}
