using System;

using System.Xml;
using System.Windows.Forms;
using System.Drawing;
using System.IO;

namespace Dorlaria.Common.Util
{
    /// <summary>
    /// Class containing logic to generate a Windows menu
    /// control using an XML definition
    /// </summary> 
    public class Menu
    {
        /// <summary>
        /// Checked and Enabled are true only when the attribute reads TRUE in any letter case; any
        /// other text, including an empty value, means false.
        /// </summary>
        private const string TRUE = "TRUE";
        private const string MAIN_MENU = "mnuWInst";
        private const string AMPERSAND = "&";
        private const string XML_AMPERSAND = "&amp;";
        private const string ATTR_CHECKED = "Checked";
        private const string ATTR_ENABLED = "Enabled";
        private const string ATTR_SHORTCUT = "Shortcut";
        private const string ATTR_ICON = "Icon";
        private const string CTRL = "Ctrl";
        private const string ALT = "Alt";
        private const string SHIFT = "Shift";
        private const string ERR_INVALID_SHORTCUT = "Invalid shortcut for menu item - {0}";

        #region members
        /// <summary>
        /// returns the XmlDocument defining the menu controls
        /// </summary>
        /// <value></value>
        public XmlDocument MenuXML { get { return mMenuDoc; } }

        /// <summary>
        /// Sets the up the menu control properties
        /// </summary>
        private void initMenu(MenuStrip mnuCtrl)
        {
            mnuCtrl.Cursor = System.Windows.Forms.Cursors.Arrow;
            mnuCtrl.Dock = System.Windows.Forms.DockStyle.Top;

            // The size 11 is in world units, not points.
            mnuCtrl.Font = new System.Drawing.Font("Tahoma", 11F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World);
            mnuCtrl.Name = MAIN_MENU;
            mnuCtrl.Size = new System.Drawing.Size(292, 24);
            mnuCtrl.Padding = new System.Windows.Forms.Padding(0, 2, 0, 2);
            mnuCtrl.Location = new System.Drawing.Point(0, 0);
            mnuCtrl.TabIndex = 0;
            mnuCtrl.TabStop = false;
        }
        #endregion

        #region methods

        /// <summary>
        /// Creates the Windows menu as defined in the XML 
        /// configuration file and wires each menu button's on click event
        /// to the passed even handler
        /// <param name="menuFilePath">XML menu configuration file</param>
        /// <param name="e">the menu buttons on click event handler</param>
        /// </summary>
        public MenuStrip genMenu(string menuFilePath, EventHandler e)
        {
            return genMenu(menuFilePath, e, null);
        }

        /// <summary>
        /// Creates the Windows menu as defined in the XML 
        /// configuration file and wires each menu button's on click event
        /// to the passed even handler
        /// <param name="menuFilePath">XML menu configuration file</param>
        /// <param name="e">the menu buttons on click event handler</param>
        /// <param name="imageList">An optional imagelist control to specify a menu image from</param>
        /// </summary>
        public MenuStrip genMenu(string menuFilePath, EventHandler e, ImageList imageList)
        {
            // The MenuStrip and XmlDocument are fields, so a second genMenu call on the same
            // instance adds its items to the strip already returned and replaces MenuXML.
            initMenu(mnuCtrl);

            // With no resolver, external DTDs and entities named in the file are not fetched while
            // loading.
            mMenuDoc.XmlResolver = null;
            mMenuDoc.Load(menuFilePath);
            XmlNode rootNode = mMenuDoc.DocumentElement;
            // Every child of the root element becomes a top-level menu item; the root's own
            // attributes are not read.
            genMenuItem(rootNode, e, imageList);

            return mnuCtrl;
        }

        /// <summary>
        /// Creates the Windows menu as defined in the XML 
        /// configuration file and wires each menu button's on click event
        /// to the passed even handler
        /// <param name="sr">A Stream reader to the menu XML</param>
        /// <param name="e">the menu buttons on click event handler</param>
        /// <param name="imageList">An optional imagelist control to specify a menu image from</param>
        /// <returns></returns>
        public MenuStrip genMenu(StreamReader sr, EventHandler e, ImageList imageList)
        {
            initMenu(mnuCtrl);

            mMenuDoc.XmlResolver = null;
            mMenuDoc.Load(sr);
            XmlNode rootNode = mMenuDoc.DocumentElement;

            genMenuItem(rootNode, e, imageList);

            return mnuCtrl;
        }

        /// <summary>
        /// Creates the Windows menu as defined in the XML 
        /// configuration file and wires each menu button's on click event
        /// to the passed even handler
        /// <param name="sr">A Stream reader to the menu XML</param>
        /// <param name="e">the menu buttons on click event handler</param>
        /// <returns></returns>
        public MenuStrip genMenu(StreamReader sr, EventHandler e)
        {
            return genMenu(sr, e, null);
        }

        /// <summary>
        /// Generates a menu from the provided XML configuration
        /// </summary>
        /// <param name="menuNode">The menu xml node</param>
        /// <param name="e">The event handler to use</param>
        private void genMenuItem(XmlNode menuNode, EventHandler e)
        {
            genMenuItem(menuNode, e, null);
        }

        /// <summary>
        /// Generates a menu from the provided XML configuration
        /// </summary>
        /// <param name="menuNode">The menu xml node</param>
        /// <param name="e">The event handler to use</param>
        /// <param name="imageList">An optional imagelist control to specify a menu image from</param>
        private void genMenuItem(XmlNode menuNode, EventHandler e, ImageList imageList)
        {
            // Every child node is cast to XmlElement, so a comment or text node between items
            // throws InvalidCastException. Each element must carry Name, Tag, Checked, Enabled and
            // Shortcut attributes; a missing one makes the indexer return null and throws
            // NullReferenceException.
            foreach (XmlElement itemElement in menuNode.ChildNodes)
            {
                string name = itemElement.Attributes[("Name")].InnerXml;
                // InnerXml returns the value still escaped, so an ampersand written in the file
                // comes back as &amp; and is turned back into the single & that marks the access
                // key, e.g. "&amp;File" becomes "&File".
                if (name.IndexOf(AMPERSAND) != -1)
                    name = name.Replace(XML_AMPERSAND, AMPERSAND);

                // Top-level items get no click handler; only items built by genSubMenuItem are
                // wired to e. The item's Name equals its text, which is what getMenuItem looks up.
                ToolStripMenuItem menuCmd = new ToolStripMenuItem(name,
                null, null, name);

                menuCmd.Tag = itemElement.Attributes[("Tag")].InnerXml;
                menuCmd.Checked = itemElement.Attributes[(ATTR_CHECKED)].InnerXml.ToUpper().Equals(TRUE);
                menuCmd.Enabled = itemElement.Attributes[(ATTR_ENABLED)].InnerXml.ToUpper().Equals(TRUE);

                string shortcut = itemElement.Attributes[(ATTR_SHORTCUT)].InnerXml;
                if (shortcut != string.Empty)
                {
                    try
                    {
                        menuCmd.ShortcutKeys = Keys.None;
                    }
                    catch
                    {
                        MessageBox.Show(string.Format(ERR_INVALID_SHORTCUT, name));
                    }
                }

                // Icon is read only when an image list is given; it must then be present and an
                // integer, otherwise Convert.ToInt32 throws. An index outside the list leaves the
                // item without an image.
                if (imageList != null)
                {
                    int imageIndex = Convert.ToInt32(itemElement.Attributes[(ATTR_ICON)].InnerXml);
                    if (imageIndex >= 0 && imageIndex < imageList.Images.Count)
                        menuCmd.Image = imageList.Images[imageIndex];
                }

                // Child elements become a drop-down, built recursively with no depth limit.
                if (itemElement.ChildNodes.Count > 0)
                {
                    genSubMenuItem(menuCmd, itemElement, e, imageList);
                }
                mnuCtrl.Items.Add(menuCmd);
            }
        }

        /// <summary>
        /// Generates a sub menu item from the provided XML configuration
        /// </summary>
        /// <param name="menuCmdParent">The parent menu control</param>
        /// <param name="menuNode">The menu node to load</param>
        /// <param name="e">The event handler to use</param>
        private void genSubMenuItem(ToolStripMenuItem menuCmdParent, XmlNode menuNode, EventHandler e, ImageList imageList)
        {
            ToolStripSeparator cmdSep;

            foreach (XmlElement itemElement in menuNode.ChildNodes)
            {
                string name = itemElement.Attributes[("Name")].InnerXml;
                if (name.IndexOf(AMPERSAND) != -1)
                    name = name.Replace(XML_AMPERSAND, AMPERSAND);

                // A Name of exactly "-" makes a separator and its other attributes and children
                // are not read. This only applies below the top level; there it becomes an
                // ordinary item.
                if (name == "-")
                {
                    cmdSep = new ToolStripSeparator();
                    menuCmdParent.DropDownItems.Add(cmdSep);
                }
                else
                {
                    // Submenu items are wired to e; the handler can tell them apart by Name or by
                    // the Tag string.
                    ToolStripMenuItem menuCmd = new ToolStripMenuItem(name,
                    null, e, name);

                    menuCmd.Tag = itemElement.Attributes[("Tag")].InnerXml;
                    menuCmd.Checked = itemElement.Attributes[(ATTR_CHECKED)].InnerXml.ToUpper().Equals(TRUE);
                    menuCmd.Enabled = itemElement.Attributes[(ATTR_ENABLED)].InnerXml.ToUpper().Equals(TRUE);

                    string shortcut = itemElement.Attributes[(ATTR_SHORTCUT)].InnerXml;
                    if (shortcut != string.Empty)
                    {
                        // The ShortcutKeys setter throws for combinations that are not valid
                        // shortcuts, such as a key name getKeys does not know, which gives
                        // Keys.None plus modifiers. The catch reports this in a message box and
                        // leaves the item without a shortcut.
                        try
                        {
                            menuCmd.ShortcutKeys = getKeys(shortcut);
                        }
                        catch
                        {
                            MessageBox.Show(string.Format(ERR_INVALID_SHORTCUT, name));
                        }
                    }

                    if (imageList != null)
                    {
                        int imageIndex = Convert.ToInt32(itemElement.Attributes[(ATTR_ICON)].InnerXml);
                        if (imageIndex >= 0 && imageIndex < imageList.Images.Count)
                            menuCmd.Image = imageList.Images[imageIndex];
                    }

                    if (itemElement.ChildNodes.Count > 0)
                    {
                        genSubMenuItem(menuCmd, itemElement, e, imageList);
                    }
                    menuCmdParent.DropDownItems.Add(menuCmd);
                }
            }
        }

        /// <summary>
        /// Parses from the shortcut text to construct the keys object
        /// </summary>
        /// <param name="shortcut">The keyboard shortcut to generated a key object for</param>
        public Keys getKeys(string shortcut)
        {
            // Modifiers are found by case-sensitive search for Ctrl, Alt and Shift written
            // together, longest combination first, so "CtrlAltS" is not taken as Ctrl alone. The
            // key name must follow the modifiers directly with no separator: "CtrlS" gives
            // Control|S and "AltF4" gives Alt|F4. Text before the modifiers is ignored.
            int index = 0;

            if ((index = shortcut.IndexOf(CTRL + ALT + SHIFT)) != -1 ||
                        (index = shortcut.IndexOf(ALT + CTRL + SHIFT)) != -1 ||
                        (index = shortcut.IndexOf(CTRL + SHIFT + ALT)) != -1 ||
                        (index = shortcut.IndexOf(ALT + SHIFT + CTRL)) != -1 ||
                        (index = shortcut.IndexOf(SHIFT + CTRL + ALT)) != -1 ||
                        (index = shortcut.IndexOf(SHIFT + ALT + CTRL)) != -1)
            {
                string key = shortcut.Substring(index + CTRL.Length + ALT.Length + SHIFT.Length);
                return Keys.Shift | Keys.Control | Keys.Alt | getkey(key);
            }
            else
            {
                // Pairs are tried before single modifiers, and both orders of each pair are
                // accepted.
                if ((index = shortcut.IndexOf(CTRL + ALT)) != -1 ||
                    (index = shortcut.IndexOf(ALT + CTRL)) != -1)
                {
                    string key = shortcut.Substring(index + CTRL.Length + ALT.Length);
                    return Keys.Control | Keys.Alt | getkey(key);
                }
                else if ((index = shortcut.IndexOf(CTRL + SHIFT)) != -1 ||
                        (index = shortcut.IndexOf(SHIFT + CTRL)) != -1)
                {
                    string key = shortcut.Substring(index + CTRL.Length + SHIFT.Length);
                    return Keys.Shift | Keys.Control | getkey(key);
                }
                else if ((index = shortcut.IndexOf(ALT + SHIFT)) != -1 ||
                         (index = shortcut.IndexOf(SHIFT + ALT)) != -1)
                {
                    string key = shortcut.Substring(index + SHIFT.Length + ALT.Length);
                    return Keys.Shift | Keys.Alt | getkey(key);
                }
                else if ((index = shortcut.IndexOf(CTRL)) != -1)
                {
                    string key = shortcut.Substring(index + CTRL.Length);
                    return Keys.Control | getkey(key);
                }
                else if ((index = shortcut.IndexOf(ALT)) != -1)
                {
                    string key = shortcut.Substring(index + ALT.Length);
                    return Keys.Alt | getkey(key);
                }
                else if ((index = shortcut.IndexOf(SHIFT)) != -1)
                {
                    string key = shortcut.Substring(index + SHIFT.Length);
                    return Keys.Shift | getkey(key);
                }
                else
                    return getkey(shortcut);
            }
        }

        /// <summary>
        /// Returns a Keys object for the specified key
        /// </summary>
        /// <param name="key">The key to generate a key object for</param>
        private Keys getkey(string key)
        {
            // Key names match in any case. Letters, the digits 0 to 9 and F1 to F12 are known.
            // Digits map to the numeric keypad keys, not the top-row number keys, and anything
            // else gives Keys.None.
            key = key.ToUpper();

            if (key == "A")
                return Keys.A;
            else if (key == "B")
                return Keys.B;
            else if (key == "C")
                return Keys.C;
            else if (key == "D")
                return Keys.D;
            else if (key == "E")
                return Keys.E;
            else if (key == "F")
                return Keys.F;
            else if (key == "G")
                return Keys.G;
            else if (key == "H")
                return Keys.H;
            else if (key == "I")
                return Keys.I;
            else if (key == "J")
                return Keys.J;
            else if (key == "K")
                return Keys.K;
            else if (key == "L")
                return Keys.L;
            else if (key == "M")
                return Keys.M;
            else if (key == "N")
                return Keys.N;
            else if (key == "O")
                return Keys.O;
            else if (key == "P")
                return Keys.P;
            else if (key == "Q")
                return Keys.Q;
            else if (key == "R")
                return Keys.R;
            else if (key == "S")
                return Keys.S;
            else if (key == "T")
                return Keys.T;
            else if (key == "U")
                return Keys.U;
            else if (key == "V")
                return Keys.V;
            else if (key == "W")
                return Keys.W;
            else if (key == "X")
                return Keys.X;
            else if (key == "Y")
                return Keys.Y;
            else if (key == "Z")
                return Keys.Z;
            else if (key == "0")
                return Keys.NumPad0;
            else if (key == "1")
                return Keys.NumPad1;
            else if (key == "2")
                return Keys.NumPad2;
            else if (key == "3")
                return Keys.NumPad3;
            else if (key == "4")
                return Keys.NumPad4;
            else if (key == "5")
                return Keys.NumPad5;
            else if (key == "6")
                return Keys.NumPad6;
            else if (key == "7")
                return Keys.NumPad7;
            else if (key == "8")
                return Keys.NumPad8;
            else if (key == "9")
                return Keys.NumPad9;
            else if (key == "F1")
                return Keys.F1;
            else if (key == "F2")
                return Keys.F2;
            else if (key == "F3")
                return Keys.F3;
            else if (key == "F4")
                return Keys.F4;
            else if (key == "F5")
                return Keys.F5;
            else if (key == "F6")
                return Keys.F6;
            else if (key == "F7")
                return Keys.F7;
            else if (key == "F8")
                return Keys.F8;
            else if (key == "F9")
                return Keys.F9;
            else if (key == "F10")
                return Keys.F10;
            else if (key == "F11")
                return Keys.F11;
            else if (key == "F12")
                return Keys.F12;
            else
                return Keys.None;

        }

        /// <summary>
        /// Will return the specified menu item from the provided menu. The menu item
        /// specified must follow the format in the params array
        /// Eg. Calling getMenuItem(ms, "mnuVie", "mnuVieClon") will return the menu item called "mnuVieClon"
        /// which is a submenu of the menu item "mnuVie", which belongs to the root menu.
        /// </summary>
        /// <param name="ms">The MenuStrip object that contains the required submenu</param>
        /// <param name="name">params defining the menu item to find. eg. "mnuVie", "mnuVieClon"</param>
        public ToolStripMenuItem getMenuItem(MenuStrip ms, params string[] name)
        {
            // Each name is an item Name, which genMenu sets to the item text. An empty list
            // returns null.
            if (name.Length == 0)
                return null;
            else
            {
                // A name that is not found gives null, which throws on the next step or is
                // returned when it is the last one. A separator at any step makes the cast throw.
                ToolStripMenuItem item = (ToolStripMenuItem)ms.Items[name[0]];
                ToolStripMenuItem subItem = item;
                for (int i = 1; i < name.Length; i++)
                    subItem = (ToolStripMenuItem)subItem.DropDownItems[name[i]];

                return subItem;
            }
        }
        #endregion

        #region class members
        /// <summary>
        /// Created once per Menu instance and shared by every genMenu call on it.
        /// </summary>
        private MenuStrip mnuCtrl = new MenuStrip();
        private XmlDocument mMenuDoc = new XmlDocument();
        #endregion
    }
}
