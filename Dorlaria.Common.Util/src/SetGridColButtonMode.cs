/*
 * Sets the cell-button display mode on Janus GridEX columns: on columns that have a button, on
 * every column, or on a single column chosen by key.
 */
using Janus.Windows.GridEX;

namespace Dorlaria.Common.Util
{
    public class SetGridColButtonMode
    {
        //This function will set the columns button to the displaymode
        public static void setColbuttondisplaymode(GridEX grid, CellButtonDisplayMode displaymode)
        {
            // ButtonDisplayMode is a column property, so setting it through a row's cell changes
            // that column for every row; with no rows the loop never runs and nothing changes.
            for (int i = 0; i < grid.RowCount; i++)
            {
                GridEXRow row = grid.GetRow();
                for(int x=0;x<row.Table.Columns.Count;x++)
                {
                    // Columns whose ButtonStyle is NoButton keep their current mode.
                    if (row.Cells[x].Column.ButtonStyle != ButtonStyle.NoButton)
                        row.Cells[x].Column.ButtonDisplayMode = displaymode;
                }
                    
            }
        }


        public static void setAllColbuttondisplaymode(GridEX grid, CellButtonDisplayMode displaymode)
        {
            for (int i = 0; i < grid.RowCount; i++)
            {
                GridEXRow row = grid.GetRow();
                for (int x = 0; x < row.Table.Columns.Count; x++)
                    row.Cells[x].Column.ButtonDisplayMode = displaymode;
            }
        }

        public static void setSpecColbuttondisplaymode(GridEX grid, string columnKey, CellButtonDisplayMode displaymode)
        {
            for (int i = 0; i < grid.RowCount; i++)
            {
                GridEXRow row = grid.GetRow();
                row.Cells[columnKey].Column.ButtonDisplayMode = displaymode;    
            }
        }
    }
}
