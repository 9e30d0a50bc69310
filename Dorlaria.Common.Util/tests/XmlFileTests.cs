/*
 * Covers the XML-backed settings classes. WizardInfo loads a wizard file into pages keyed by their
 * index attribute. SchemaListingArchive reads modules and columns from ArchiveDirectory, from a
 * given path or from a loaded XmlDocument, and can save the document back. FieldSetting must
 * survive binary serialization. Files go to unique temp paths, so the tests share no state.
 */
using System;
using System.Globalization;
using System.IO;
using System.Runtime.Serialization.Formatters.Binary;
using System.Xml;
using Dorlaria.Common.Util;
using Xunit;

public class WizardInfoTests
{
    private static string Write(string xml)
    {
        // GetTempFileName creates an empty file with a unique name, which is then overwritten with
        // the given XML.
        string path = Path.GetTempFileName();
        File.WriteAllText(path, xml);
        return path;
    }

    [Fact]
    public void LoadReadsPagesAndRootAttributes()
    {
        var wizard = new WizardInfo();
        wizard.load(Write("<wizard name=\"Setup\"><page index=\"1\"><title>Start</title><description>First</description></page>" +
            "<page index=\"2\"><title>End</title><description>Last</description></page></wizard>"));
        Assert.Equal("Setup", wizard.attribute("name"));
        Pages pages = wizard.WizardPages;
        Assert.Equal(2, pages.count);
        // pages[1] must return the page whose Index is "1"; once that page is removed, the same
        // lookup gives null instead of throwing.
        Page first = pages[1];
        Assert.Equal("1", first.Index);
        Assert.Equal("Start", first.Title);
        Assert.Equal("Last", pages["2"].Description);
        pages.remove(first);
        Assert.Equal(1, pages.count);
        Assert.Null(pages[1]);
        // Adding a page whose index already exists throws ArgumentException.
        Assert.Throws<ArgumentException>(() => pages.Add("2", "Again", ""));
    }

    [Fact]
    public void LoadRefusesMissingOrForeignFiles()
    {
        var wizard = new WizardInfo();
        // A missing file and a root element other than wizard each throw a plain Exception with a
        // fixed message.
        Assert.Equal("Wizard configuration file not found.",
            Assert.Throws<Exception>(() => wizard.load("/nonexistent/wizard.xml")).Message);
        Assert.Equal("Invalid wizard configuration file.",
            Assert.Throws<Exception>(() => wizard.load(Write("<menu/>"))).Message);
    }
}

public class SchemaListingArchiveTests
{
    /// <summary>
    /// The three Orders columns hold a Length of 12,5, a non-number and no Length at all, to cover
    /// parsing, bad text and a missing value; Parts has no Alias.
    /// </summary>
    private const string Listing = "<?xml version=\"1.0\"?><Root>" +
        "<Module Id=\"Orders\" Alias=\"ord\">" +
        "<Column Name=\"QTY\" Description=\"Quantity\" Type=\"Number\" Length=\"12,5\" WildCard=\"true\"/>" +
        "<Column Name=\"DUE\" Description=\"Due date\" Type=\"date\" Length=\"wide\"/>" +
        "<Column Name=\"NOTE\" Description=\"Note\" Type=\"memo\"/></Module>" +
        "<Module Id=\"Parts\"><Column Name=\"OK\" Description=\"Approved\" Type=\"Boolean\"/></Module></Root>";

    private static string Directory()
    {
        // The trailing slash matters because the tests join the directory and the file name by
        // plain concatenation.
        string dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N")) + "/";
        System.IO.Directory.CreateDirectory(dir);
        File.WriteAllText(dir + "SchemaListingArchive.xml", Listing);
        return dir;
    }

    [Fact]
    public void InitFromArchiveReadsModulesAndColumns()
    {
        var archive = new SchemaListingArchive { ArchiveDirectory = Directory() };
        archive.init();
        Assert.Equal(2, archive.Modules.Count);
        // Aliases are read when loading through ArchiveDirectory, so ord finds Orders.
        Assert.Equal("Orders", archive.getModuleFromAlias("ord").mName);
        // Columns are looked up by module id and by their Description, not by Name.
        SchemaListingArchive.Column qty = archive.getColumn("Orders", "Quantity");
        Assert.Equal("QTY", qty.mName);
        Assert.Equal(SchemaListingArchive.Column.ColumnType.Number, qty.mType);
        // 12,5 here and 12.5 under de-DE below must both give 12.5, so the length does not follow
        // the current culture's decimal separator.
        Assert.Equal(12.5f, qty.mLength);
        CultureInfo saved = CultureInfo.CurrentCulture;
        CultureInfo.CurrentCulture = new CultureInfo("de-DE");
        try
        {
            File.WriteAllText(archive.ArchiveDirectory + "SchemaListingArchive.xml", Listing.Replace("12,5", "12.5"));
            var german = new SchemaListingArchive { ArchiveDirectory = archive.ArchiveDirectory };
            german.init();
            Assert.Equal(12.5f, german.getColumn("Orders", "Quantity").mLength);
        }
        finally
        {
            CultureInfo.CurrentCulture = saved;
        }
        Assert.True(qty.mWildCard);
        // Each column holds a reference to the module object that owns it.
        Assert.Same(archive.getModule("Orders"), qty.mParent);
        SchemaListingArchive.Column due = archive.getColumn("Orders", "Due date");
        Assert.Equal(SchemaListingArchive.Column.ColumnType.Date, due.mType);
        // A non-numeric Length gives 1 and a missing one gives 0; lower-case type names still map
        // to their ColumnType, and memo maps to String.
        Assert.Equal(1f, due.mLength);
        Assert.False(due.mWildCard);
        SchemaListingArchive.Column note = archive.getColumn("Orders", "Note");
        Assert.Equal(SchemaListingArchive.Column.ColumnType.String, note.mType);
        Assert.Equal(0f, note.mLength);
        Assert.Equal(SchemaListingArchive.Column.ColumnType.Boolean, archive.getColumn("Parts", "Approved").mType);
    }

    [Fact]
    public void SaveWritesTheDocumentBack()
    {
        string dir = Directory();
        // With ArchiveName set, save writes to the same file init read, so a changed attribute can
        // be read back from disk.
        var archive = new SchemaListingArchive { ArchiveDirectory = dir, ArchiveName = "SchemaListingArchive" };
        archive.init();
        archive.SchemaDocument.DocumentElement.SetAttribute("Saved", "yes");
        archive.save();
        var reread = new XmlDocument();
        reread.Load(dir + "SchemaListingArchive.xml");
        Assert.Equal("yes", reread.DocumentElement.GetAttribute("Saved"));
    }

    [Fact]
    public void InitFromFileOrDocumentSkipsAliases()
    {
        var fromFile = new SchemaListingArchive();
        fromFile.init(Directory() + "SchemaListingArchive.xml");
        // Loading from a path or from an XmlDocument leaves every alias empty, so looking up the
        // empty alias finds Orders.
        Assert.Equal("", fromFile.getModule("Orders").mAlias);
        Assert.Equal("QTY", fromFile.getColumn("Orders", "Quantity").mName);

        var doc = new XmlDocument();
        doc.LoadXml(Listing);
        var fromDoc = new SchemaListingArchive();
        fromDoc.init(doc);
        Assert.Equal("Orders", fromDoc.getModuleFromAlias("").mName);
        Assert.Equal(SchemaListingArchive.Column.ColumnType.Boolean, fromDoc.getColumn("Parts", "Approved").mType);
    }

    [Fact]
    public void MissingInputsThrow()
    {
        var archive = new SchemaListingArchive();
        // init throws plain Exception with no directory, with an empty or missing path, or with a
        // null document; unknown module, alias and column names throw too.
        Assert.Throws<Exception>(() => archive.init());
        Assert.Throws<Exception>(() => archive.init(""));
        Assert.Throws<Exception>(() => archive.init("/nonexistent/listing.xml"));
        Assert.Throws<Exception>(() => archive.init((XmlDocument)null));
        archive.ArchiveDirectory = Directory();
        archive.init();
        Assert.Throws<Exception>(() => archive.getModule("Invoices"));
        Assert.Throws<Exception>(() => archive.getModuleFromAlias("inv"));
        Assert.Throws<Exception>(() => archive.getColumn("Orders", "Price"));
    }
}

public class FieldSettingTests
{
    [Fact]
    public void SurvivesSerialization()
    {
        // Font is never set here, yet the copy is expected to carry a font of size 8.
        var setting = new FieldSetting("Qty") { Width = 40, Visible = false };
        var stream = new MemoryStream();
        new BinaryFormatter().Serialize(stream, setting);
        stream.Position = 0;
        // BinaryFormatter needs the type and its fields to be serializable, or this round trip
        // throws.
        var copy = (FieldSetting)new BinaryFormatter().Deserialize(stream);
        Assert.Equal("Qty", copy.Name);
        Assert.Equal(40, copy.Width);
        Assert.False(copy.Visible);
        Assert.Equal(8f, copy.Font.Size);
    }
}
