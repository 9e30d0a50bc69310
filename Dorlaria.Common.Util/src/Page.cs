/*
 * Describes one wizard page by an index key, a title and a description, all fixed at construction
 * and read-only afterwards; the internal constructor means only this assembly, for example
 * Pages.Add, can create one.
 */
using System;

namespace Dorlaria.Common.Util
{
    public class Page
    {
        #region members
        private string mIndex = string.Empty;
        private string mTitle = string.Empty;
        private string mDescription = string.Empty;
        #endregion

        internal Page(string index, string title, string description)
        {
            mIndex = index;
            mTitle = title;
            mDescription = description;
        }

        #region properties

        /// <summary>
        /// Indexes into the page ud value
        /// </summary>
        public string Index
        {
            // Pages stores each page under this value, so its remove method finds the entry by it.
            get { return mIndex; }
        }
        public string Title
        {
            get { return mTitle; }
        }
        public string Description
        {
            get { return mDescription; }
        }

        #endregion
    }
}
