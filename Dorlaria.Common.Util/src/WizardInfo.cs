/*
 * Loads a wizard definition from an XML file whose root element must be named wizard. Each child
 * element becomes a Page, keyed by its index attribute and collected in Pages. load must run
 * before attribute or WizardPages is used, because both read the state it sets.
 */
using System;
using System.Xml;
using System.IO;

namespace Dorlaria.Common.Util
{
    public class WizardInfo
    {
        #region constants
        private const string ERR_NO_WIZARD_XML = "Wizard configuration file not found.";
        private const string ERR_INVALID_WIZARD_XML = "Invalid wizard configuration file.";
        private const string ROOT_ELEMENT = "wizard";
        private const string ATTR_INDEX = "index";
        private const string XPATH_TITLE = "title";
        private const string XPATH_DESCRIPTION = "description";
        #endregion

        #region members
        private XmlDocument mDoc = null;
        private XmlNode mRoot = null;
        private Pages mPages = null;
        #endregion

        #region methods
        public void load(string xmlFilePath)
        {
            FileInfo fi = new FileInfo(xmlFilePath);
            if (!fi.Exists)
                throw new System.Exception(ERR_NO_WIZARD_XML);

            mDoc = new XmlDocument();
            // With no resolver, external resources such as DTDs are not fetched while the file
            // loads.
            mDoc.XmlResolver = null;
            mDoc.Load(xmlFilePath);

            mRoot = mDoc.DocumentElement;
            if (mRoot.Name != ROOT_ELEMENT)
                throw new System.Exception(ERR_INVALID_WIZARD_XML);

            // When the root has no children, mPages keeps its earlier value, which is null after
            // the first load.
            if (mRoot.ChildNodes.Count > 0)
            {
                mPages = new Pages();
                foreach (XmlNode node in mRoot.ChildNodes)
                {
                    // Each child needs an index attribute and title and description elements, and
                    // a missing one throws NullReferenceException; an index that occurs twice
                    // makes Hashtable.Add throw ArgumentException.
                    string index = node.Attributes.GetNamedItem(ATTR_INDEX).Value;
                    string title = node.SelectSingleNode(XPATH_TITLE).InnerText;
                    string description = node.SelectSingleNode(XPATH_DESCRIPTION).InnerText;

                    mPages.Add(index, title, description);
                }
            }

        }
        
        public string attribute(string name)
        {
            // A name that the root element lacks yields null here and throws
            // NullReferenceException.
            return (mRoot.Attributes.GetNamedItem(name)).Value;
        }
        #endregion

        #region properties
        public Pages WizardPages
        {
            get { return mPages; }
        }
        #endregion
    }
    
}
