// Stands in for the Janus Windows Forms controls (not served by any registry): the shared parts of
// Janus.Windows.Common. VisualStyleManager is a plain Component; the style holders and the keyed
// collection are plain classes on System.Collections.ObjectModel.Collection<T>.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;

namespace Janus.Windows.Common
{
    public enum VisualStyle
    {
        Office2003
    }

    /// <summary>A colour scheme: it only holds the colours the designer gives it.</summary>
    public class JanusColorScheme
    {
        public string Name { get; set; }
        public VisualStyle VisualStyle { get; set; }
        public bool UseThemes { get; set; }
        public Color OfficeCustomColor { get; set; }
        public Color ActiveCaptionColor { get; set; }
        public Color ActiveCaptionTextColor { get; set; }
        public Color ControlColor { get; set; }
        public Color ControlDarkColor { get; set; }
        public Color ControlTextColor { get; set; }
        public Color DisabledColor { get; set; }
        public Color GrayTextColor { get; set; }
        public Color HighlightColor { get; set; }
        public Color HighlightTextColor { get; set; }
        public Color InfoColor { get; set; }
        public Color InfoTextColor { get; set; }
        public Color MenuColor { get; set; }
        public Color MenuTextColor { get; set; }
        public Color WindowColor { get; set; }
        public Color WindowTextColor { get; set; }
    }

    /// <summary>Holds the colour schemes the controls may refer to.</summary>
    public class VisualStyleManager : Component
    {
        private readonly Collection<JanusColorScheme> colorSchemes = new Collection<JanusColorScheme>();

        public VisualStyleManager(IContainer container)
        {
            container.Add(this);
        }

        public Collection<JanusColorScheme> ColorSchemes
        {
            get { return colorSchemes; }
        }
    }

    /// <summary>The colours and font flags of one state of a part of a control.</summary>
    public class FormatStyle
    {
        public Color BackColor { get; set; }
        public Color BackColorGradient { get; set; }
        public Color ForeColor { get; set; }
        public ExplorerBar.TriState FontBold { get; set; }
        public ExplorerBar.TriState FontStrikeout { get; set; }
    }

    /// <summary>The styles of a part of a control in its normal, hot (mouse over) and selected states.</summary>
    public class StateStyles
    {
        private readonly FormatStyle formatStyle = new FormatStyle();
        private readonly FormatStyle hotFormatStyle = new FormatStyle();
        private readonly FormatStyle selectedFormatStyle = new FormatStyle();

        public FormatStyle FormatStyle
        {
            get { return formatStyle; }
        }

        public FormatStyle HotFormatStyle
        {
            get { return hotFormatStyle; }
        }

        public FormatStyle SelectedFormatStyle
        {
            get { return selectedFormatStyle; }
        }
    }

    /// <summary>
    /// A list indexed by number and by key (the first item whose key matches, or null), with AddRange.
    /// The owner, if it gives one, is told of each item added.
    /// </summary>
    public class KeyedList<T> : Collection<T> where T : class
    {
        private readonly Func<T, string> keyOf;
        private readonly Action<T> added;

        internal KeyedList(Func<T, string> keyOf, Action<T> added = null)
        {
            this.keyOf = keyOf;
            this.added = added;
        }

        public T this[string key]
        {
            get
            {
                foreach (T item in this)
                {
                    if (string.Equals(keyOf(item), key, StringComparison.Ordinal))
                        return item;
                }
                return null;
            }
        }

        public void AddRange(T[] items)
        {
            foreach (T item in items)
                Add(item);
        }

        protected override void InsertItem(int index, T item)
        {
            base.InsertItem(index, item);
            if (added != null)
                added(item);
        }
    }
}
