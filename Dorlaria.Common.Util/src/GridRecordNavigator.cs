using Janus.Windows.GridEX;
using System.Data;

namespace Dorlaria.Common.Util
{
    /// <summary>
    /// Contains methods to allow the buildin janus grid navigator to 
    /// be customized.
    /// </summary>

    public class GridRecordNavigator
    {
        #region constants
        private const string recNavigatorText = "Record:|Of";
        private const string totalrecNavigatorText = "Total Records: ";
        #endregion

        #region methods
        /// <summary>
        /// Will set the grids built in navigator text to display the 
        /// record information in the format specified on GridRecordNavigator class
        /// </summary>
        /// <param name="grid">The janus grid to apply the configuration to</param>
        public GridEX setRecNavigator(GridEX grid)
        {
            // spacestr is empty, so PadRight(6) yields six spaces placed between the total and the
            // navigator text.
            string spacestr = string.Empty;
            GridEXBuiltInTextList txtList = grid.BuiltInTexts;
            // With no data source the total is shown as 0.
            if (grid.DataSource == null)
            {
                txtList[GridEXBuiltInText.RecordCountFormatText] = totalrecNavigatorText + 0 + spacestr.PadRight(6) + recNavigatorText;
                return grid;
            }
            int totalRecs = 0;
            // Exact type comparison: a DataView takes the first branch. Every other source,
            // including a DataView subclass, is cast to DataTable and throws InvalidCastException
            // if it is not one.
            if (grid.DataSource.GetType() == typeof(DataView))
            {
                DataView gView = (DataView)grid.DataSource;
                totalRecs = gView.Count;
            }
            else
            {
                DataTable dt = (DataTable)grid.DataSource;
                totalRecs = dt.Rows.Count;
            }
            // The total is shown only while a filter is applied; otherwise only the record
            // position text is set.
            if (grid.RootTable.FilterApplied != null)
            {
                //must show text to indicate we are viewing filtered results
                txtList[GridEXBuiltInText.RecordCountFormatText] = totalrecNavigatorText + totalRecs + spacestr.PadRight(6) + recNavigatorText;
            }
            else
            {
                txtList[GridEXBuiltInText.RecordCountFormatText] = recNavigatorText;
            }

            return grid;
        }
        #endregion
    }
}
