/*
 * Holds the display settings for one named field (font, visibility and width) as a serializable
 * set of plain get/set properties that check nothing.
 */
using System;
using System.Drawing;

namespace Dorlaria.Common.Util
{
    [Serializable()]
    public class FieldSetting
    {
        public FieldSetting(string name)
        {
            mName = name;
        }

        #region members
        /// <summary>
        /// Each instance starts with its own generic sans-serif font at 8 points.
        /// </summary>
        private Font mMyFont = new Font(FontFamily.GenericSansSerif, 8.0f);
        public System.Drawing.Font Font
        {
            get { return mMyFont; }
            set { mMyFont = value; }
        }

        /// <summary>
        /// Fields are shown unless Visible is set to false.
        /// </summary>
        private bool mVisisble = true;
        public bool Visible
        {
            get { return mVisisble; }
            set { mVisisble = value; }
        }

        private string mName = string.Empty;
        public string Name
        {
            get { return mName; }
            set { mName = value; }
        }

        /// <summary>
        /// Width starts at 0, and the setter takes any int.
        /// </summary>
        private int mWidth = 0;
        public int Width
        {
            get { return mWidth; }
            set { mWidth = value; }
        }
        #endregion
    }
}
