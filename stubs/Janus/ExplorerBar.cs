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
        Default,
        False,
        True
    }

    public enum VisualStyle
    {
        Standard,
        Office2007,
        Office2010,
        Windows7
    }

    public enum HeaderRoundCorners
    {
        None,
        Both
    }

    public enum BackgroundThemeStyle
    {
        None,
        HorizontalGradientFourColors
    }

    public delegate void ItemEventHandler(object sender, ItemEventArgs e);

    public class ItemEventArgs : EventArgs
    {
        public ItemEventArgs(ExplorerBarItem item)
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
        private int topMargin = 10;
        private int groupSeparation = 15;

        public ExplorerBar()
        {
            groups = new KeyedList<ExplorerBarGroup>(group => group.Key, group =>
            {
                group.Bar = this;
                Relayout();
            });
            AutoScroll = true;
        }

        public event ItemEventHandler ItemClick;

        public KeyedList<ExplorerBarGroup> Groups
        {
            get { return groups; }
        }

        public int TopMargin
        {
            get { return topMargin; }
            set
            {
                topMargin = value;
                Relayout();
            }
        }

        public int GroupSeparation
        {
            get { return groupSeparation; }
            set
            {
                groupSeparation = value;
                Relayout();
            }
        }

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
            int y = topMargin + AutoScrollPosition.Y;
            if (headerFont == null)
                headerFont = new Font(Font, FontStyle.Bold);
            foreach (ExplorerBarGroup group in groups)
            {
                group.Header.Font = headerFont;
                Place(group.Header, group.Visible, group.Text, groupsStateStyles.FormatStyle, ref y, width, Font.Height + 10);
                foreach (ExplorerBarItem item in group.Items)
                {
                    Label label = item.Label;
                    label.Image = item.Picture;
                    toolTip.SetToolTip(label, item.ToolTipText);
                    Place(label, group.Visible && group.Expanded, item.Text, itemsStateStyles.FormatStyle, ref y, width, Math.Max(Font.Height, 16) + 8);
                }
                if (group.Visible)
                    y += groupSeparation;
            }
        }

        private void Place(Label label, bool visible, string text, FormatStyle style, ref int y, int width, int height)
        {
            if (label.Parent != this)
                Controls.Add(label);
            label.Visible = visible;
            label.Text = text;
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
        private string text = "";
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

        public string Text
        {
            get { return text; }
            set
            {
                text = value;
                Changed();
            }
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
        private string text = "";
        private string toolTipText = "";
        private Icon icon;
        private Image image;
        private Image iconPicture;

        public ExplorerBarItem()
        {
            label.Click += delegate
            {
                if (Group != null && Group.Bar != null)
                    Group.Bar.OnItemClick(this);
            };
        }

        public string Key { get; set; }
        public Shortcut Shortcut { get; set; }

        public StateStyles StateStyles
        {
            get { return stateStyles; }
        }

        public string Text
        {
            get { return text; }
            set
            {
                text = value;
                Changed();
            }
        }

        public string ToolTipText
        {
            get { return toolTipText; }
            set
            {
                toolTipText = value;
                Changed();
            }
        }

        public Icon Icon
        {
            get { return icon; }
            set
            {
                icon = value;
                iconPicture = value == null ? null : value.ToBitmap();
                Changed();
            }
        }

        public Image Image
        {
            get { return image; }
            set
            {
                image = value;
                Changed();
            }
        }

        internal ExplorerBarGroup Group { get; set; }

        internal Label Label
        {
            get { return label; }
        }

        /// <summary>The picture shown before the text: the Image, else the Icon.</summary>
        internal Image Picture
        {
            get { return image ?? iconPicture; }
        }

        private void Changed()
        {
            if (Group != null)
                Group.Changed();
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
