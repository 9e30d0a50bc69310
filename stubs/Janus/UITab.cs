// Stands in for the Janus Windows Forms controls (not served by any registry): the UITab tab
// control, built on System.Windows.Forms.TabControl, and its UITabPage pages, built on TabPage.
// UITab.TabPages holds every page in order; the TabControl's own pages are the ones whose
// TabVisible is true, so a hidden page shows no tab and comes back in its place when shown again.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Janus.Windows.Common;

namespace Janus.Windows.UI.Tab
{
    public enum TabVisualStyle
    {
        Office2003,
        Office2007,
        Office2010,
        VisualStudio2005
    }

    public enum TabDisplay
    {
        Text,
        Image,
        ImageWithText,
        LabelCenter
    }

    /// <summary>What SelectedTabChanged hands its handler, whose signature names it.</summary>
    public class TabEventArgs : EventArgs
    {
    }

    public class UITab : TabControl, ISupportInitialize
    {
        private readonly KeyedList<UITabPage> tabPages;
        private readonly StateStyles tabsStateStyles = new StateStyles();

        public UITab()
        {
            tabPages = new KeyedList<UITabPage>(page => page.Key, page =>
            {
                page.Owner = this;
                ShowTab(page, page.TabVisible);
            });
        }

        public event EventHandler<TabEventArgs> SelectedTabChanged;

        public TabVisualStyle VisualStyle { get; set; }
        public TabDisplay TabDisplay { get; set; }
        public int FirstTabOffset { get; set; }

        public StateStyles TabsStateStyles
        {
            get { return tabsStateStyles; }
        }

        /// <summary>Every page, the hidden ones included, indexed by number or by Key.</summary>
        public new KeyedList<UITabPage> TabPages
        {
            get { return tabPages; }
        }

        public new UITabPage SelectedTab
        {
            get { return base.SelectedTab as UITabPage; }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        /// <summary>Shows or hides a page's tab; a shown tab goes after the visible pages that come before it.</summary>
        internal void ShowTab(UITabPage page, bool visible)
        {
            if (!visible)
            {
                // Mono hands the focus of a removed page to the next control, and a tab control
                // it leaves without pages then fails on being entered: the tab control takes it.
                if (page.ContainsFocus)
                    Focus();
                base.TabPages.Remove(page);
                return;
            }
            if (base.TabPages.Contains(page))
                return;
            int index = 0;
            foreach (UITabPage other in tabPages)
            {
                if (other == page)
                    break;
                if (other.TabVisible)
                    index++;
            }
            base.TabPages.Insert(index, page);
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            if (SelectedTabChanged != null)
                SelectedTabChanged(this, new TabEventArgs());
        }
    }

    public class UITabPage : TabPage
    {
        private readonly StateStyles stateStyles = new StateStyles();
        private bool tabVisible = true;

        public string Key { get; set; }
        public Icon Icon { get; set; }

        public StateStyles StateStyles
        {
            get { return stateStyles; }
        }

        internal UITab Owner { get; set; }

        /// <summary>False takes the page's tab off the tab control; true puts it back in its place.</summary>
        public bool TabVisible
        {
            get { return tabVisible; }
            set
            {
                tabVisible = value;
                if (Owner != null)
                    Owner.ShowTab(this, value);
            }
        }

        /// <summary>Whether this is the tab control's selected page; setting true selects it.</summary>
        public bool Selected
        {
            get { return Owner != null && Owner.SelectedTab == this; }
            set
            {
                if (value && Owner != null && tabVisible)
                    Owner.SelectTab(this);
            }
        }
    }
}
