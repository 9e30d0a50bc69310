using System;
using System.Collections.Generic;

using System.Collections;

namespace Dorlaria.Common.Util
{
    /// <summary>
    /// Pages are keyed by their index string; instances are created only inside this library.
    /// </summary>
    public class Pages
    {
        private Hashtable mPages = null;

        #region class methods

        /// <summary>
        /// An internal constructor for this class
        /// </summary>
        internal Pages()
        {
            mPages = new Hashtable();
        }
        #endregion

        #region page properties/methods
        /// <summary>
        /// Can be used to obtain a reference to a page object by
        /// specifiying the page's index
        /// <param name="index">The index of the tab to return</param>
        /// </summary>
        public Page this[object index]
        {
            get
            {
                // The key is converted with ToString, so this[1] finds the page added with index
                // "1". An unknown index returns null.
                return (Page)mPages[index.ToString()];
            }
        }

        /// <summary>
        /// Returns the number of pages
        /// </summary>
        public int count
        {
            get
            {
                return mPages.Count;
            }
        }

        /// <summary>
        /// Adds a page to the hashtable
        /// <param name="index">The index to use to identify the page</param>
        /// <param name="title">The page title</param>
        /// <param name="description">The page description</param>
        /// </summary>
        public void Add(string index, string title, string description)
        {
            // A repeated index throws ArgumentException.
            mPages.Add(index, new Page(index, title, description));
        }

        /// <summary>
        /// Removes a page from the hashtable
        /// </summary>
        /// <param name="tabPage">The page whose index is removed</param>
        public void remove(Page tabPage)
        {
            // Removing a page whose index is not present does nothing.
            mPages.Remove(tabPage.Index);
        }
        #endregion
    }
}
