// Stands in for the Janus Windows Forms controls (not served by any registry): the UITab tab
// control, built on System.Windows.Forms.TabControl, and its UITabPage pages, built on TabPage.
// UITab.TabPages holds every page in order; the TabControl's own pages are the ones whose
// TabVisible is true, so a hidden page shows no tab and comes back in its place when shown again.
// A page's controls take the scale that the tab control took from its design size, and less where
// they reach beyond the page, as the form's scaling does not reach them under Mono.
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
        private Size designSize;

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
            designSize = Size;
        }

        /// <summary>The tab control scales its pages itself, shown or hidden, from its own size.</summary>
        protected override bool ScaleChildren
        {
            get { return false; }
        }

        /// <summary>
        /// Scales a page's controls by the tab control's size over its design size, or by the
        /// page's size over the reach of its controls where that is less, from the scale they took.
        /// </summary>
        internal void ScalePage(UITabPage page)
        {
            if (!IsHandleCreated || page.Width == 0 || page.Height == 0)
                return;
            if (page.Reach.IsEmpty)
                page.Reach = Reach(page);
            SizeF scale = new SizeF(Math.Min((float)Width / designSize.Width, (float)page.Width / page.Reach.Width),
                                    Math.Min((float)Height / designSize.Height, (float)page.Height / page.Reach.Height));
            if (scale == page.Scaled)
                return;
            SizeF by = new SizeF(scale.Width / page.Scaled.Width, scale.Height / page.Scaled.Height);
            page.Scaled = scale;
            foreach (Control control in page.Controls)
                control.Scale(by);
        }

        /// <summary>How far a control's controls reach, through those docked to fill it.</summary>
        private static Size Reach(Control control)
        {
            Size reach = new Size(1, 1);
            foreach (Control child in control.Controls)
            {
                Size end = child.Dock == DockStyle.Fill ? (Size)child.Location + Reach(child) : new Size(child.Right, child.Bottom);
                reach = new Size(Math.Max(reach.Width, end.Width), Math.Max(reach.Height, end.Height));
            }
            return reach;
        }

        /// <summary>Shows or hides a page's tab; a shown tab goes after the visible pages that come before it.</summary>
        internal void ShowTab(UITabPage page, bool visible)
        {
            if (!visible)
            {
                // Mono moves its container's active control off a removed page that holds it, and
                // a tab control it leaves without pages then fails on being entered: the tab
                // control becomes the active control first. After a dialog the active control can
                // be on the page without holding the focus.
                ContainerControl container = GetContainerControl() as ContainerControl;
                if (container != null && page.Contains(container.ActiveControl))
                    container.ActiveControl = this;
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
            ScalePage(page);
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

        /// <summary>The scale the page's controls have taken from their design, and how far they reached there.</summary>
        internal SizeF Scaled { get; set; } = new SizeF(1, 1);
        internal Size Reach { get; set; }

        protected override void OnSizeChanged(EventArgs e)
        {
            base.OnSizeChanged(e);
            if (Owner != null && Parent == Owner)
                Owner.ScalePage(this);
        }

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
