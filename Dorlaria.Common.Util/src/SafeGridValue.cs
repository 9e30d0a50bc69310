/*
 * Returns a grid column's current value as text, or an empty string when that value is null.
 */
using Janus.Windows.GridEX;

namespace Dorlaria.Common.Util
{
	public class SafeGridValue
	{
		public static string safeStr(GridEX grid, string colName)
		{
			if (grid.GetValue(colName)!=null) return grid.GetValue(colName).ToString();
			return "";
		}

	}
}
