// Stands in for the Janus Windows Forms controls (not served by any registry): the ExplorerBar,
// built on System.Windows.Forms.Panel. Each visible group shows a header Label and, while expanded,
// one Label per item (its picture, then its text) stacked down the panel; clicking an item raises
// ItemClick and clicking a header expands or collapses the group. Hidden groups take no space.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Janus.Windows.Common;

namespace Janus.Windows.ExplorerBar
{
    public enum TriState
    {
        False
    }

    public enum VisualStyle
    {
        Office2007,
        Office2010,
        Windows7
    }

    public enum HeaderRoundCorners
    {
        Both
    }

    public enum BackgroundThemeStyle
    {
        HorizontalGradientFourColors
    }

    public class ItemEventArgs : EventArgs
    {
        internal ItemEventArgs(ExplorerBarItem item)
        {
            Item = item;
        }

        public ExplorerBarItem Item { get; private set; }
    }

    /// <summary>The scroll bar colours (held only).</summary>
    public class ScrollBarStyle
    {
        public Color ControlColor { get; set; }
        public Color HoverBaseColor { get; set; }
        public Color HoverBlendColor { get; set; }
        public Color ScrollBarColor { get; set; }
    }

    /// <summary>The visual style of each part of the bar (held only).</summary>
    public class VisualStyleAreas
    {
        public VisualStyle BackgroundStyle { get; set; }
        public VisualStyle GroupHeaderStyle { get; set; }
        public VisualStyle HoverItemStyle { get; set; }
        public VisualStyle ItemsStyle { get; set; }
    }

    public class ExplorerBar : Panel, ISupportInitialize
    {
        private const int SideMargin = 6;
        private readonly KeyedList<ExplorerBarGroup> groups;
        private readonly ToolTip toolTip = new ToolTip();
        private readonly FormatStyle backgroundFormatStyle = new FormatStyle();
        private readonly StateStyles groupsStateStyles = new StateStyles();
        private readonly StateStyles itemsStateStyles = new StateStyles();
        private readonly StateStyles specialGroupsStateStyles = new StateStyles();
        private readonly ScrollBarStyle scrollBarStyle = new ScrollBarStyle();
        private readonly VisualStyleAreas visualStyleAreas = new VisualStyleAreas();
        private Font headerFont;
        private bool initializing;

        public ExplorerBar()
        {
            groups = new KeyedList<ExplorerBarGroup>(group => group.Key, group =>
            {
                group.Bar = this;
                Relayout();
            });
            AutoScroll = true;
        }

        public event EventHandler<ItemEventArgs> ItemClick;

        public KeyedList<ExplorerBarGroup> Groups
        {
            get { return groups; }
        }

        /// <summary>The space above the first group (set, like GroupSeparation, before EndInit lays the bar out).</summary>
        public int TopMargin { get; set; }

        /// <summary>The space under each visible group.</summary>
        public int GroupSeparation { get; set; }

        public FormatStyle BackgroundFormatStyle
        {
            get { return backgroundFormatStyle; }
        }

        public StateStyles GroupsStateStyles
        {
            get { return groupsStateStyles; }
        }

        public StateStyles ItemsStateStyles
        {
            get { return itemsStateStyles; }
        }

        public StateStyles SpecialGroupsStateStyles
        {
            get { return specialGroupsStateStyles; }
        }

        public ScrollBarStyle ScrollBarStyle
        {
            get { return scrollBarStyle; }
        }

        public VisualStyleAreas VisualStyleAreas
        {
            get { return visualStyleAreas; }
        }

        public BackgroundThemeStyle BackgroundThemeStyle { get; set; }
        public Color BlendColor { get; set; }
        public Color FlatBorderColor { get; set; }
        public HeaderRoundCorners HeaderRoundedCorners { get; set; }
        public bool UseCompatibleTextRendering { get; set; }
        /// <summary>
        /// Held only: the bar takes no colours from the manager's colour schemes, whereas a Janus
        /// control given a VisualStyleManager draws with its scheme.
        /// </summary>
        public VisualStyleManager VisualStyleManager { get; set; }

        public void BeginInit()
        {
            initializing = true;
        }

        public void EndInit()
        {
            initializing = false;
            Relayout();
        }

        internal void OnItemClick(ExplorerBarItem item)
        {
            if (ItemClick != null)
                ItemClick(this, new ItemEventArgs(item));
        }

        /// <summary>Places the headers and items of the visible groups one under another, with the styles' colours.</summary>
        internal void Relayout()
        {
            if (initializing)
                return;
            if (!backgroundFormatStyle.BackColor.IsEmpty)
                BackColor = backgroundFormatStyle.BackColor;
            int width = Math.Max(ClientSize.Width - 2 * SideMargin, 10);
            int y = TopMargin + AutoScrollPosition.Y;
            if (headerFont == null)
                headerFont = new Font(Font, FontStyle.Bold);
            // Only the normal FormatStyle of the bar's group and item styles is applied here;
            // their hot and selected styles, each item's own StateStyles and
            // SpecialGroupsStateStyles are held but never drawn, so the labels do not change on
            // hover as Janus ExplorerBar headers and items do.
            foreach (ExplorerBarGroup group in groups)
            {
                group.Header.Font = headerFont;
                Place(group.Header, group.Visible, groupsStateStyles.FormatStyle, ref y, width, Font.Height + 10);
                foreach (ExplorerBarItem item in group.Items)
                {
                    toolTip.SetToolTip(item.Label, item.ToolTipText);
                    Place(item.Label, group.Visible && group.Expanded, itemsStateStyles.FormatStyle, ref y, width, Math.Max(Font.Height, 16) + 8);
                }
                if (group.Visible)
                    y += GroupSeparation;
            }
        }

        private void Place(Label label, bool visible, FormatStyle style, ref int y, int width, int height)
        {
            if (label.Parent != this)
                Controls.Add(label);
            label.Visible = visible;
            if (!style.BackColor.IsEmpty)
                label.BackColor = style.BackColor;
            if (!style.ForeColor.IsEmpty)
                label.ForeColor = style.ForeColor;
            if (!visible)
                return;
            label.SetBounds(SideMargin, y, width, height);
            y += height;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
                toolTip.Dispose();
            base.Dispose(disposing);
        }

        protected override void OnFontChanged(EventArgs e)
        {
            headerFont = null;
            base.OnFontChanged(e);
            Relayout();
        }

        protected override void OnResize(EventArgs eventargs)
        {
            base.OnResize(eventargs);
            Relayout();
        }
    }

    public class ExplorerBarGroup
    {
        private readonly KeyedList<ExplorerBarItem> items;
        private readonly Label header = new Label();
        private bool visible = true;
        private bool expanded = true;

        public ExplorerBarGroup()
        {
            items = new KeyedList<ExplorerBarItem>(item => item.Key, item =>
            {
                item.Group = this;
                Changed();
            });
            header.TextAlign = ContentAlignment.MiddleLeft;
            header.Click += delegate { Expanded = !Expanded; };
        }

        public string Key { get; set; }

        public KeyedList<ExplorerBarItem> Items
        {
            get { return items; }
        }

        /// <summary>The header's text.</summary>
        public string Text
        {
            get { return header.Text; }
            set { header.Text = value; }
        }

        public bool Visible
        {
            get { return visible; }
            set
            {
                visible = value;
                Changed();
            }
        }

        public bool Expanded
        {
            get { return expanded; }
            set
            {
                expanded = value;
                Changed();
            }
        }

        public Cursor Cursor
        {
            get { return header.Cursor; }
            set { header.Cursor = value; }
        }

        internal ExplorerBar Bar { get; set; }

        internal Label Header
        {
            get { return header; }
        }

        internal void Changed()
        {
            if (Bar != null)
                Bar.Relayout();
        }
    }

    public class ExplorerBarItem
    {
        private readonly ItemLabel label = new ItemLabel();
        private readonly StateStyles stateStyles = new StateStyles();
        private string toolTipText = "";
        private Icon icon;

        public ExplorerBarItem()
        {
            label.Click += delegate
            {
                if (Group != null && Group.Bar != null)
                    Group.Bar.OnItemClick(this);
            };
        }

        public string Key { get; set; }

        /// <summary>Held only.</summary>
        public Shortcut Shortcut { get; set; }

        public StateStyles StateStyles
        {
            get { return stateStyles; }
        }

        /// <summary>The label's text.</summary>
        public string Text
        {
            get { return label.Text; }
            set { label.Text = value; }
        }

        /// <summary>Given to the bar's tooltip when it lays the item out.</summary>
        public string ToolTipText
        {
            get { return toolTipText; }
            set
            {
                toolTipText = value;
                if (Group != null)
                    Group.Changed();
            }
        }

        /// <summary>Shown before the text, as the label's picture.</summary>
        public Icon Icon
        {
            get { return icon; }
            set
            {
                icon = value;
                label.Image = value == null ? null : value.ToBitmap();
            }
        }

        /// <summary>Shown before the text, as the label's picture.</summary>
        public Image Image
        {
            get { return label.Image; }
            set { label.Image = value; }
        }

        internal ExplorerBarGroup Group { get; set; }

        internal Label Label
        {
            get { return label; }
        }

        /// <summary>A label that draws its image in a 16-pixel square at the left and its text after it.</summary>
        private class ItemLabel : Label
        {
            protected override void OnPaint(PaintEventArgs e)
            {
                int top = (Height - 16) / 2;
                if (Image != null)
                    e.Graphics.DrawImage(Image, new Rectangle(4, top, 16, 16));
                Rectangle textBounds = new Rectangle(24, 0, Math.Max(Width - 24, 0), Height);
                TextRenderer.DrawText(e.Graphics, Text, Font, textBounds, ForeColor,
                    TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            }
        }
    }
}
