/*
 * Writes XML text by hand into a StringWriter supplied through setOutput, which must be called
 * before any other method. startTag writes '<' and the name but no closing bracket, and attribute
 * appends to that open tag. tagClosed records that state; the next text, xml or endTag call first
 * writes a newline and marks the tag closed. Text is not escaped, so callers must escape it
 * themselves.
 */
using System;
using System.IO;

namespace TaxisDrv.WebClient
{
    public class XmlSerializer
    {
        private StringWriter output;

        /// <summary>
        /// False from a startTag call until the next text, xml or endTag call.
        /// </summary>
        private bool tagClosed = true;

        public XmlSerializer()
        {
        }

        public void startTag(string s1)
        {
            if (!this.tagClosed)
            {
                this.output.Write("\n");
            }

            this.output.Write('<');
            this.output.Write(s1);
            this.tagClosed = false;
        }

        public void attribute(string s1, string s2)
        {
            if (s2 != null)
            {
                this.output.Write(' ');
                this.output.Write(s1);
                this.output.Write("=\"");
                // '&' is replaced first so the entities added by the later replacements are not
                // escaped again; a null value omits the attribute entirely.
                this.output.Write(s2.Replace("&", "&amp;").Replace("<", "&lt;").Replace("\n", "&#10;"));
                this.output.Write('"');
            }
        }

        public void text(string s)
        {
            if (!this.tagClosed)
            {
                this.output.Write("\n");
                this.tagClosed = true;
            }

            this.output.Write(s);
        }

        public void xml(string s)
        {
            if (!this.tagClosed)
            {
                this.output.Write("\n");
                this.tagClosed = true;
            }

            this.output.Write(s);
        }

        public void endTag(string s1)
        {
            if (!this.tagClosed)
            {
                this.output.Write("\n");
                this.tagClosed = true;
            }

            this.output.Write("</");
            this.output.Write(s1);
            this.output.Write('>');
        }

        public void setOutput(StringWriter writer)
        {
            this.output = writer;
        }

        public void flush()
        {
            this.output.Flush();
        }
    }
}
