/*
 * Helpers for a Janus GridEX grid: the selection colours follow the current row's type, and the
 * row setters move the current row, then focus the grid and select the current cell's text.
 */
using Janus.Windows.GridEX;

namespace Dorlaria.Common.Util
{
	public class GridSetting
	{
		public static void HighlightSelectRowColor(GridEX grid)
		{
			if (grid.GetRow()==null) return;
			// Group footer rows get the plain window background and black text, so selecting one
			// shows no highlight.
			if (grid.GetRow().RowType == RowType.GroupFooter)
			{
				grid.SelectedFormatStyle.BackColor = System.Drawing.SystemColors.Window;
				grid.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black;
			}
			else
			{
				grid.SelectedFormatStyle.BackColor = System.Drawing.SystemColors.Highlight;
				grid.SelectedFormatStyle.ForeColor = System.Drawing.SystemColors.HighlightText;
			}
		}


		public static void SetSelectedRow(GridEX grid, string colname, string colvalues)
		{
			GridEXColumn col = grid.RootTable.Columns[colname];
			grid.Find(col, ConditionOperator.Equal, colvalues,-1,1);
			grid.Focus();
			grid.SelectCurrentCellText();
		}

		public static void SetDefaultRowSelected(GridEX grid, int rownum)
		{
			if (grid.DataSource != null)
				if (grid.RowCount>0)
				{
					grid.Row = rownum;
					grid.Focus();
					grid.SelectCurrentCellText();
				}
		}
	}
}
