/*
 * Builds menus from menu.xml with Menu.genMenu, once from a file path and once from a
 * StreamReader, and checks items, separators, tags, shortcuts, images, enabled and checked states
 * and the click handler. getMenuItem walks captions one level at a time, and getKeys turns
 * shortcut text into Keys. menu.xml is opened by relative path, so it must be in the test's
 * working directory.
 */
using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Dorlaria.Common.Util;
using Xunit;

public class MenuTests
{
    [Fact]
    public void GenMenuBuildsItemsFromTheFile()
    {
        object clicked = null;
        var images = new ImageList();
        // Two images are in the list; Open is expected to get one and Exit none.
        images.Images.Add(new Bitmap(16, 16));
        images.Images.Add(new Bitmap(16, 16));
        var menu = new Dorlaria.Common.Util.Menu();
        MenuStrip strip = menu.genMenu("menu.xml", (s, e) => clicked = s, images);

        Assert.Equal(2, strip.Items.Count);
        ToolStripMenuItem file = menu.getMenuItem(strip, "&File");
        Assert.Equal(3, file.DropDownItems.Count);
        Assert.IsType<ToolStripSeparator>(file.DropDownItems[1]);
        ToolStripMenuItem open = menu.getMenuItem(strip, "&File", "&Open");
        Assert.Equal("open", open.Tag);
        Assert.Equal(Keys.Control | Keys.O, open.ShortcutKeys);
        Assert.NotNull(open.Image);
        // PerformClick must reach the handler passed to genMenu, with the item itself as the
        // sender.
        open.PerformClick();
        Assert.Same(open, clicked);

        ToolStripMenuItem exit = menu.getMenuItem(strip, "&File", "E&xit");
        Assert.False(exit.Enabled);
        Assert.Null(exit.Image);
        Assert.True(menu.getMenuItem(strip, "&View").Checked);
        Assert.True(menu.getMenuItem(strip, "&View", "Grid").Checked);
        // With no captions, getMenuItem returns null.
        Assert.Null(menu.getMenuItem(strip));
    }

    [Fact]
    public void GenMenuReadsAStream()
    {
        var menu = new Dorlaria.Common.Util.Menu();
        using (var reader = new StreamReader("menu.xml"))
        {
            MenuStrip strip = menu.genMenu(reader, (s, e) => { });
            Assert.Equal(Keys.Control | Keys.Shift | Keys.G, menu.getMenuItem(strip, "&View", "Grid").ShortcutKeys);
            // MenuXML keeps the loaded document, so its nodes can still be read after the menu is
            // built.
            Assert.Equal("view", menu.MenuXML.DocumentElement.ChildNodes[1].Attributes["Tag"].Value);
        }
    }

    /// <summary>
    /// Modifiers may come in any order before the key. A lone digit maps to its NumPad key, a
    /// lower-case letter to its key, and an unknown key name such as Plus leaves only the
    /// modifiers.
    /// </summary>
    [Theory]
    [InlineData("CtrlAltShiftX", Keys.Control | Keys.Alt | Keys.Shift | Keys.X)]
    [InlineData("AltCtrlF5", Keys.Control | Keys.Alt | Keys.F5)]
    [InlineData("ShiftCtrlA", Keys.Control | Keys.Shift | Keys.A)]
    [InlineData("AltShiftF12", Keys.Alt | Keys.Shift | Keys.F12)]
    [InlineData("Ctrl1", Keys.Control | Keys.NumPad1)]
    [InlineData("AltF4", Keys.Alt | Keys.F4)]
    [InlineData("Shiftz", Keys.Shift | Keys.Z)]
    [InlineData("F1", Keys.F1)]
    [InlineData("CtrlPlus", Keys.Control)]
    public void GetKeysReadsModifiersThenKey(string shortcut, Keys expected)
    {
        Assert.Equal(expected, new Dorlaria.Common.Util.Menu().getKeys(shortcut));
    }
}
