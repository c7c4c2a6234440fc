/*
 * Reads and writes settings in an XML file, using XPath expressions as keys. GetDocument loads the
 * file on first use and caches it in the document field, so all later reads and writes share one
 * in-memory tree. A failed load is not cached, so the next call tries the file again. GetValue and
 * the find helpers swallow exceptions and return empty or null, while SetValue and Remove save the
 * whole tree back to ConfigPath after a change. CryptValue and DecryptValue add a length prefix
 * around encryption, so a wrong key or damaged text is detected when the value is read.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.IO;
using System.Xml;

namespace TaxisDrv.CHDU
{
    public partial class ConfigFile
    {
        public ConfigFile(string fileName)
            : this(fileName, false)
        {

        }
        /// <summary>
        /// A null or empty name falls back to the running assembly's path with a .config extension,
        /// so C:\App\TaxisDrv.dll becomes C:\App\TaxisDrv.config.
        /// </summary>
        public ConfigFile(string fileName, bool createDefault)
        {
            if (string.IsNullOrEmpty(fileName))
            {
                fileName = Path.ChangeExtension(this.GetType().Assembly.Location, ".config");
            }
            SetConfigPath(fileName);
            // Clearing the cache makes the first GetDocument call load the file from the path just
            // set.
            document = null;
        }

        public string ConfigPath
        {
            get
            {
                return configPath;
            }
        }
        XmlDocument document;
        string configPath;

        #region "XML"
        private void SetConfigPath(string value)
        {
            configPath = value;
        }

        /// <summary>
        /// On the first call this loads and caches the document. If loading throws, for example on
        /// a missing file or malformed XML, it returns null and caches nothing, so callers must
        /// handle null.
        /// </summary>
        private XmlDocument GetDocument()
        {
            XmlDocument xmlDoc = document;
            if (xmlDoc == null)
            {
                try
                {
                    xmlDoc = LoadDocument();
                }
                catch (Exception)
                {
                    return xmlDoc;
                }
                document = xmlDoc;
            }
            return xmlDoc;
        }
        private void SetDocument(XmlDocument value)
        {
            document = value;
        }

        /// <summary>
        /// With XmlResolver set to null, external DTDs and entities named in the file are not
        /// fetched. Exceptions from Load reach GetDocument.
        /// </summary>
        private XmlDocument LoadDocument()
        {
            XmlDocument xmlDoc = new XmlDocument();
            xmlDoc.XmlResolver = null;
            xmlDoc.Load(ConfigPath);
            return xmlDoc;
        }
        private XmlDocument ParseXmlDocument(string content)
        {
            XmlDocument xmlDoc = new XmlDocument();
            xmlDoc.XmlResolver = null;
            xmlDoc.LoadXml(content);
            return xmlDoc;
        }

        /// <summary>
        /// The XPath is evaluated from the document node, so both /CHDU/Driver and CHDU/Driver
        /// reach a root named CHDU. An invalid expression, an unloaded document or no match all
        /// give null.
        /// </summary>
        private XmlNode FindNode(string xpath)
        {
            XmlNode nodeValue = null;
            try
            {
                nodeValue = this.GetDocument().SelectSingleNode(xpath);
            }
            catch (Exception)
            {
            }
            return nodeValue;
        }
        private XmlNodeList FindNodes(string xpath)
        {
            XmlNodeList nodeValue = null;
            try
            {
                nodeValue = this.GetDocument().SelectNodes(xpath);
            }
            catch (Exception)
            {
            }
            return nodeValue;
        }
        #endregion

        /// <summary>
        /// Returns the InnerXml of the first match, so any child markup comes back as text. A
        /// missing node makes nNode null, and the resulting exception is swallowed, giving
        /// string.Empty.
        /// </summary>
        public string GetValue(string key)
        {
            string value = string.Empty;
            try
            {
                if (GetDocument() != null)
                {
                    XmlNode nNode = GetDocument().SelectSingleNode(key);
                    value = nNode.InnerXml;
                }
            }
            catch (Exception)
            {
            }
            return value;
        }
        /// <summary>
        /// Stores value as element text and saves only when something changed. Exceptions are
        /// swallowed, and an unloadable document makes the call do nothing, so a failed write is
        /// silent.
        /// </summary>
        public void SetValue(string key, string value)
        {
            if (GetDocument() != null)
            {
                IList<string> la;
                XmlNode nParentNode;
                int i;
                bool retValue = false;
                try
                {
                    if (key.Contains('/'))
                    {
                        #region Format key CHDU/Driver
                        // The key is split at its last slash, so CHDU/Driver/Port gives the parent
                        // path CHDU/Driver and the element name Port.
                        string nKey = key.Substring(0, key.LastIndexOf('/'));
                        string nName = key.Substring(key.LastIndexOf('/') + 1);
                        var nTreeNode = FindNode(nKey);

                        if (nTreeNode != null)
                        {
                            XmlNode nNode = nTreeNode.SelectSingleNode(nName);
                            if (nNode != null)
                            {
                                nNode.InnerText = value;
                            }
                            else
                            {
                                XmlNode nAppend = GetDocument().CreateNode(XmlNodeType.Element, nName, string.Empty);
                                nAppend.InnerText = value;
                                nTreeNode.AppendChild(nAppend);
                            }
                            retValue = true;
                        }
                        else
                        {
                            // When the parent path is missing, it is rebuilt from the root. For
                            // /CHDU/A/B/Port the leading empty part is dropped, giving [CHDU, A,
                            // B, Port]. CHDU must equal the root's name, then A and B are found or
                            // created, and Port is appended under B.
                            bool find = true;
                            la = key.Split(new char[] { '/' }).ToList();
                            while (la.Count > 0 && string.IsNullOrEmpty(la[0]))
                                la.RemoveAt(0);

                            if (la.Count > 1 && la[0] == this.GetDocument().DocumentElement.Name)
                            {
                                nParentNode = this.GetDocument().DocumentElement;
                                for (i = 1; i < la.Count - 1; i++)
                                {
                                    if (!string.IsNullOrEmpty(la[i]))
                                    {
                                        XmlNodeList nlist = null;
                                        // Once one level has been created, find stays false and
                                        // deeper levels are created without searching, because a
                                        // new node has no children.
                                        if (find)
                                        {
                                            nlist = nParentNode.SelectNodes(la[i]);
                                        }
                                        if (nlist != null && nlist.Count > 0)
                                        {
                                            nParentNode = nlist[0];
                                        }
                                        else
                                        {
                                            find = false;
                                            XmlNode nAppendParent = GetDocument().CreateNode(XmlNodeType.Element, la[i], string.Empty);
                                            nParentNode.AppendChild(nAppendParent);
                                            nParentNode = nAppendParent;
                                        }
                                    }
                                }
                                // If every intermediate part was empty, as in /CHDU//Port, the
                                // parent is still the root and nothing is written.
                                if (nParentNode != null && nParentNode != this.GetDocument().DocumentElement)
                                {
                                    XmlNode nodea = GetDocument().CreateNode(XmlNodeType.Element, nName, string.Empty);
                                    nodea.InnerText = value;
                                    nParentNode.AppendChild(nodea);
                                    retValue = true;
                                }
                            }
                        }
                        #endregion
                    }
                    else
                    {
                        // A key with no slash always appends a new child of the root, without
                        // looking for an existing element of that name.
                        XmlNode nNode = GetDocument().CreateNode(XmlNodeType.Element, key, string.Empty);
                        nNode.InnerText = value;
                        GetDocument().DocumentElement.AppendChild(nNode);
                        retValue = true;
                    }

                    if (retValue)
                    {
                        GetDocument().Save(ConfigPath);
                    }
                }
                catch (Exception)
                {
                }
            }
        }
        /// <summary>
        /// A key with a slash is an XPath from the document, and its first match is removed. A bare
        /// key names a direct child of the root. The file is saved only if a node was removed, and
        /// exceptions are not caught here.
        /// </summary>
        public void Remove(string key)
        {
            bool retValue = false;
            if (key.Contains('/'))
            {
                XmlNode nTreeNode = FindNode(key);
                if (nTreeNode != null)
                {
                    nTreeNode.ParentNode.RemoveChild(nTreeNode);
                    retValue = true;
                }
            }
            else
            {
                XmlNode nNode = GetDocument().DocumentElement.SelectSingleNode(key);
                if (nNode != null)
                {
                    GetDocument().DocumentElement.RemoveChild(nNode);
                    retValue = true;
                }
            }
            if (retValue)
            {
                GetDocument().Save(ConfigPath);
            }
        }

        /// <summary>
        /// This is a lazy iterator: FindNodes runs only when the result is enumerated, and each
        /// match yields its element name with its InnerXml.
        /// </summary>
        public IEnumerable<KeyValuePair<string, string>> GetValues(string key)
        {
            foreach (XmlNode nNode in FindNodes(key))
            {
                yield return new KeyValuePair<string, string>(nNode.Name, nNode.InnerXml);
            }
        }


        /// <summary>
        /// The default passed is string.Empty, so a missing key, a wrong cryptKey or a length
        /// mismatch all give an empty string.
        /// </summary>
        public string GetDecryptValue(string key, string cryptKey)
        {
            string retValue = GetValue(key);
            return DecryptValue(retValue, string.Empty, cryptKey);
        }

        public void SetCryptValue(string key, string value, string cryptKey)
        {
            SetValue(key, CryptValue(value, cryptKey));
        }

        /// <summary>
        /// The text gets its length and a '#' as a prefix before encryption, so abc is encrypted as
        /// 3#abc.
        /// </summary>
        protected string CryptValue(string value, string cryptKey)
        {
            value = value.Length.ToString() + "#" + value;
            return CryptoHelper.Encrypt(value, cryptKey);
        }
        /// <summary>
        /// Splits at the first '#' and accepts the rest only if the numeric prefix equals its
        /// length. Tracing 3#a#b: index is 1, the prefix is 3, and the rest a#b has length 3, so
        /// a#b is returned. Any exception returns defaultValue.
        /// </summary>
        protected string DecryptValue(string value, string defaultValue, string cryptKey)
        {
            string retValue = defaultValue;

            try
            {
                string lcValue = CryptoHelper.Decrypt(value, cryptKey);

                int index = lcValue.IndexOf("#");
                int lenValue;
                if (index > 0 && int.TryParse(lcValue.Substring(0, index), out lenValue))
                {
                    if (lenValue == lcValue.Substring(index + 1).Length)
                    {
                        retValue = lcValue.Substring(index + 1);
                    }
                }
            }
            catch (Exception)
            {
            }

            return retValue;
        }
    }
}
