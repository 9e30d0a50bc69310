/*
 * Loads an XML listing of modules and their columns into in-memory Module and Column objects and
 * answers lookups against them. One of the init overloads must run first: the parameterless one
 * builds a file path from ArchiveDirectory and ArchiveName, the string overload loads a given
 * file, and the XmlDocument overload adopts a document already in memory. Each overload then walks
 * every Module element with a non-empty Id into mModules, filling its columns through
 * populateModuleColumnInfo. getModule, getModuleFromAlias and getColumn search that list,
 * getattribute queries the XML directly, and save writes the document back to the path set by the
 * parameterless init.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Xml;
using System.Xml.Linq;
using System.Xml.XPath;
using System.Globalization;

namespace Dorlaria.Common.Util
{
    public class SchemaListingArchive
    {
        private const string LISTING_REPOSITORY = "SchemaListingArchive";
        private const string REPOSITORY_EXTENSION = ".xml";
        private const string ROOT_XML = "<?xml version=\"1.0\"?><Root></Root>";
        private const string DEPENDENT_MODULE_NODE_NAME = "Module";
        private const string MODULE_ID = "Id";
        private const string MODULE_ALIAS = "Alias";
        private const string XPATH_COLUMN = "Column";
        private const string COLUMN_TYPE = "Type";
        private const string COLUMN_NAME = "Name";
        private const string COLUMN_WILDCARD = "WildCard";
        private const string COLUMN_DESCR = "Description";
        private const string COLUMN_LENGTH = "Length";
        private const string COLUMN_TYPE_BOOLEAN = "boolean";
        private const string COLUMN_TYPE_DATE = "date";
        private const string COLUMN_TYPE_LIST = "list";
        private const string COLUMN_TYPE_NUMBER = "number";
        private const string COLUMN_TYPE_STRING = "string";
        private const string COLUMN_TYPE_TREEVIEW = "treeview";
        private const string XPATH_MODULES = "//Module";
        private const string XPATH_SPECIFIC_MODULE = "/Root/Module[@Id='{0}']";
        private const string XPATH_SPECIFIC_COLUMN = "/Root/Module[@Id='{0}']/Column[@Name='{1}']";
        private const string STYLE_US_DEC_SEP = ".";
        private const string STYLE_NO_DEC_SEP = ",";

        /// <summary>
        /// Filled by the init overloads and never cleared, so each further init call appends its
        /// modules after the existing ones, and lookups return the first match.
        /// </summary>
        private ArrayList mModules = new ArrayList();
        /// <summary>
        /// Holds the loaded listing; the XmlDocument overload of init replaces it with the caller's
        /// own instance, so later changes made through either reference are seen by both.
        /// </summary>
        private XmlDocument mSchemaListing = new XmlDocument();
        private XElement mControlNode = null;
        private XmlHelper mXmlHelp = null;
        /// <summary>
        /// Set only by the parameterless init; save writes to whatever path this holds.
        /// </summary>
        private string mRepositoryPath = "";
        private string mRepositoryName = LISTING_REPOSITORY;
        private string mArchiveDirectory = "";
        private string mFilterSchemaNameLocation = string.Empty;

        public string ArchiveDirectory
        {
            get { return mArchiveDirectory; }
            set { mArchiveDirectory = value; }
        }

        public string ArchiveName
        {
            get { return mRepositoryName; }
            set { mRepositoryName = value; }
        }

        /// <summary>
        /// Returns the live list, so modules a caller adds or removes change what getModule and the
        /// other lookups see.
        /// </summary>
        public ArrayList Modules
        {
            get { return this.mModules; }
        }

        public string FilterSchemaNameLocation
        {
            get { return mFilterSchemaNameLocation; }
            set { mFilterSchemaNameLocation = value; }
        }

        public XmlDocument SchemaDocument
        {
            get { return mSchemaListing; }
        }

        /// <summary>
        /// One column read from a Column element: mName, mDescription, mLength, mType and mWildCard
        /// come from its attributes, and mParent points back to the owning Module.
        /// </summary>
        public class Column
        {
            public enum ColumnType { Boolean, Date, List, Number, String, Treeview };
            public string mName = "";
            public string mDescription = "";
            public string mFunction = "";
            public float mLength = 0;
            public ColumnType mType = ColumnType.String;
            public Module mParent = null;
            public bool mWildCard = false;
        };

        public class Module
        {
            /// <summary>
            /// Matches on the column's Description attribute, not its Name, and returns the first
            /// match in document order; it throws when nothing matches.
            /// </summary>
            public Column getColumn(string columnDescr)
            {
                foreach (Column col in mColumns)
                {
                    if (col.mDescription == columnDescr)
                        return col;
                }
                throw new Exception("Column " + columnDescr + " for module " + this.mName + " was not found");
            }

            public string mName = "";
            public string mAlias = "";
            public string mDBAlias = "";
            public ArrayList mColumns = new ArrayList();

        };

        public SchemaListingArchive()
        {
        }

        public void init()
        {
            if (mArchiveDirectory == string.Empty)
                throw new Exception("Archive directory not set on the SchemaListingArchive object");

            //create and load document 
            if (mArchiveDirectory.EndsWith("\\") || mArchiveDirectory.EndsWith("/"))
                this.mRepositoryPath = mArchiveDirectory + mRepositoryName + REPOSITORY_EXTENSION;
            else
                mRepositoryPath = mArchiveDirectory + "\\" + mRepositoryName + REPOSITORY_EXTENSION;
            // A null XmlResolver stops the load from fetching external resources, such as DTDs
            // referenced by the file.
            mSchemaListing.XmlResolver = null;
            mSchemaListing.Load(mRepositoryPath);
            mControlNode = XElement.Load(mRepositoryPath);

            //get all modules and add them to our list
            mXmlHelp = new XmlHelper(mSchemaListing);
            XmlNodeList moduleList = mSchemaListing.SelectNodes(XPATH_MODULES);
            int count = moduleList.Count;
            foreach (XmlNode moduleNode in moduleList)
            {
                string moduleName = mXmlHelp.getAttr(moduleNode, MODULE_ID);
                // Module elements with a missing or empty Id are skipped entirely, including their
                // columns.
                if (moduleName != string.Empty)
                {
                    Module module = new Module();
                    module.mName = moduleName;
                    module.mAlias = "";
                    // Alias is read only in this overload; modules loaded by the other two init
                    // overloads keep an empty alias, so getModuleFromAlias("") matches them.
                    if (moduleNode.Attributes.GetNamedItem(MODULE_ALIAS) != null)
                    {
                        module.mAlias = mXmlHelp.getAttr(moduleNode, MODULE_ALIAS);
                    }
                    populateModuleColumnInfo(module, moduleNode);
                    mModules.Add(module);
                }
            }
        }

        public void init(string filterSchemaNameLocation)
        {
            //check existance of filter file 
            if (filterSchemaNameLocation == string.Empty)
                throw new Exception("filterSchemaNameLocation parameter is empty");
            // The existence check runs before the load, so a missing file fails with a message
            // naming the path.
            if (!System.IO.File.Exists(filterSchemaNameLocation))
                throw new Exception("The filter schema file '" + filterSchemaNameLocation + "' cannot be found.");
            mFilterSchemaNameLocation = filterSchemaNameLocation;
            mSchemaListing.XmlResolver = null;
            mSchemaListing.Load(mFilterSchemaNameLocation);


            //get all modules and add them to our list
            mXmlHelp = new XmlHelper(mSchemaListing);
            XmlNodeList moduleList = mSchemaListing.SelectNodes(XPATH_MODULES);
            int count = moduleList.Count;
            foreach (XmlNode moduleNode in moduleList)
            {
                string moduleName = mXmlHelp.getAttr(moduleNode, MODULE_ID);
                if (moduleName != string.Empty)
                {
                    Module module = new Module();
                    module.mName = moduleName;
                    populateModuleColumnInfo(module, moduleNode);
                    mModules.Add(module);
                }
            }
        }

        public void init(XmlDocument filterSchemaXml)
        {
            //check that the filter schema was given
            if (filterSchemaXml == null)
                throw new Exception("The filter schema was not loaded.");
            mSchemaListing = filterSchemaXml;


            //get all modules and add them to our list
            mXmlHelp = new XmlHelper(mSchemaListing);
            XmlNodeList moduleList = mSchemaListing.SelectNodes(XPATH_MODULES);
            int count = moduleList.Count;
            foreach (XmlNode moduleNode in moduleList)
            {
                string moduleName = mXmlHelp.getAttr(moduleNode, MODULE_ID);
                if (moduleName != string.Empty)
                {
                    Module module = new Module();
                    module.mName = moduleName;
                    populateModuleColumnInfo(module, moduleNode);
                    mModules.Add(module);
                }
            }
        }

        public void save()
        {
            // The StreamWriter overwrites the file at mRepositoryPath with the current document,
            // including any edits made through SchemaDocument.
            using (StreamWriter writer = new StreamWriter(mRepositoryPath))
            {
                mSchemaListing.Save(writer);
            }
        }

        private void populateModuleColumnInfo(Module module, XmlNode moduleNode)
        {
            XmlNodeList columnNodeList = moduleNode.SelectNodes(XPATH_COLUMN);
            int count = columnNodeList.Count;
            foreach (XmlNode columnNode in columnNodeList)
            {
                Column col = new Column();
                col.mName = mXmlHelp.getAttr(columnNode, COLUMN_NAME);
                // mWildCard defaults to false, so it is only assigned when the attribute reads as
                // true.
                if (mXmlHelp.getAttr2(columnNode, COLUMN_WILDCARD))
                    col.mWildCard = mXmlHelp.getAttr2(columnNode, COLUMN_WILDCARD);
                col.mDescription = mXmlHelp.getAttr(columnNode, COLUMN_DESCR);
                col.mParent = module;
                // Without a Length attribute, mLength stays 0.
                if (columnNode.Attributes.GetNamedItem(COLUMN_LENGTH) != null)
                {
                    string lenString = mXmlHelp.getAttr(columnNode, COLUMN_LENGTH);
                    // Commas are replaced so that "12,5" parses as 12.5, and the text is parsed
                    // with the invariant culture whatever the current culture is.
                    string lenNumberString = lenString.Replace(STYLE_NO_DEC_SEP[0], STYLE_US_DEC_SEP[0]);

                    // A value that still does not parse gives a length of 1 instead of throwing;
                    // for example "1,234.5" becomes "1.234.5", which fails.
                    if (!float.TryParse(lenNumberString, NumberStyles.Float, CultureInfo.InvariantCulture, out col.mLength))
                        col.mLength = 1;
                }

                string s = mXmlHelp.getAttr(columnNode, COLUMN_TYPE);
                // A column is added to the module only inside this branch, that is, only when
                // getAttr returns a non-null Type value.
                if (s != null)
                {
                    // Type matching ignores case through ToLower; a value that matches none of the
                    // six names leaves the default ColumnType.String.
                    s = s.ToLower();
                    if (s == COLUMN_TYPE_BOOLEAN)
                        col.mType = Column.ColumnType.Boolean;
                    else if (s == COLUMN_TYPE_DATE)
                        col.mType = Column.ColumnType.Date;
                    else if (s == COLUMN_TYPE_LIST)
                        col.mType = Column.ColumnType.List;
                    else if (s == COLUMN_TYPE_NUMBER)
                        col.mType = Column.ColumnType.Number;
                    else if (s == COLUMN_TYPE_STRING)
                        col.mType = Column.ColumnType.String;
                    else if (s == COLUMN_TYPE_TREEVIEW)
                        col.mType = Column.ColumnType.Treeview;
                    module.mColumns.Add(col);
                }
            }
        }

        /// <summary>
        /// A linear search by Id that returns the first module with that name and throws, rather
        /// than returning null, when none matches.
        /// </summary>
        public Module getModule(string name)
        {
            foreach (Module mod in mModules)
            {
                if (mod.mName == name)
                    return mod;
            }
            throw new Exception("Failed to find module: " + name);
        }
        public Module getModuleFromAlias(string alias)
        {
            foreach (Module mod in mModules)
            {
                if (mod.mAlias == alias)
                    return mod;
            }
            throw new Exception("Failed to find module with alias: " + alias);
        }

        /// <summary>
        /// Reads the XML directly rather than mModules. For every Module element whose Id equals
        /// modulename, nodename is evaluated as an XPath relative to that module, and each
        /// attribute of each matched node becomes a name/value pair in document order. Attributes
        /// from several matched nodes all go into one list, so the same name can appear more than
        /// once. An empty modulename or an unknown module gives an empty list. The method uses
        /// mXmlHelp, so an init overload must have run.
        /// </summary>
        public List<KeyValuePair<string, string>> getattribute(string modulename, string nodename,string attrName)
        {
            XmlNodeList moduleList = mSchemaListing.SelectNodes(XPATH_MODULES);
            int count = moduleList.Count;
            string moduleAlias = string.Empty;
            List<KeyValuePair<string, string>> listHeader = new List<KeyValuePair<string, string>>();
            foreach (XmlNode moduleNode in moduleList)
            {
                if (modulename == mXmlHelp.getAttr(moduleNode, MODULE_ID))
                {
                    if (modulename != string.Empty)
                    {
                        XmlNodeList columnNodeList = moduleNode.SelectNodes(nodename);
                        foreach (XmlNode columnNode in columnNodeList)
                        {
                            for (int i = 0; i < columnNode.Attributes.Count; i++)
                            {
                                listHeader.Add(new KeyValuePair<string, string>(
                                    columnNode.Attributes[i].Name,
                                    mXmlHelp.getAttr(columnNode,columnNode.Attributes[i].Name)));
                            }
                        }
                    }
                }

            }
            return listHeader;
        }

        /// <summary>
        /// Combines getModule and Module.getColumn, so it throws if either the module Id or the
        /// column description is not found.
        /// </summary>
        public Column getColumn(string moduleName, string columnDescr)
        {
            return getModule(moduleName).getColumn(columnDescr);
        }
    }
}
