// Stands in for Saxon-HE's .NET API (Saxon.Api): the processor, XSLT compiler/executable/transformer, document
// builder, XDM node and serializer that a caller uses to run a compiled stylesheet over a document. The work is
// handed on to System.Xml.Xsl.XslCompiledTransform, which runs XSLT 1.0; a stylesheet it cannot compile (XSLT 2.0
// and later) fails with its exception, as a stylesheet error does in Saxon.
using System;
using System.Collections.Generic;
using System.IO;
using System.Xml;
using System.Xml.XPath;
using System.Xml.Xsl;

namespace Saxon.Api
{
    /// <summary>A configuration feature of the processor and the type of its value.</summary>
    public sealed class Feature<T>
    {
        public string Name { get; }
        private Feature(string name) { Name = name; }
        public static readonly Feature<string> ALLOWED_PROTOCOLS = new Feature<string>("http://saxon.sf.net/feature/allowedProtocols");
        public static readonly Feature<bool> ALLOW_EXTERNAL_FUNCTIONS = new Feature<bool>("http://saxon.sf.net/feature/allow-external-functions");
        public override string ToString() => Name;
    }

    public class Processor
    {
        private readonly Dictionary<string, object> _properties = new Dictionary<string, object>();
        public Processor() { }
        public Processor(bool licensedEdition) { }
        public void SetProperty<T>(Feature<T> feature, T value) { _properties[feature.Name] = value; }
        internal bool ExternalFunctionsAllowed => !_properties.TryGetValue(Feature<bool>.ALLOW_EXTERNAL_FUNCTIONS.Name, out var v) || (bool)v;
        internal bool ResourcesAllowed => !_properties.TryGetValue(Feature<string>.ALLOWED_PROTOCOLS.Name, out var v) || !string.Equals((string)v, "none", StringComparison.OrdinalIgnoreCase);
        public XsltCompiler NewXsltCompiler() => new XsltCompiler(this);
        public DocumentBuilder NewDocumentBuilder() => new DocumentBuilder();
        public Serializer NewSerializer(Stream output) => new Serializer(output);
    }

    public class XsltCompiler
    {
        private readonly Processor _processor;
        internal XsltCompiler(Processor processor) { _processor = processor; }
        public Uri BaseUri { get; set; }

        /// <summary>Compiles the stylesheet read from the stream (resolved against BaseUri when the processor allows resources).</summary>
        public XsltExecutable Compile(Stream input)
        {
            var transform = new XslCompiledTransform();
            var settings = new XsltSettings(false, _processor.ExternalFunctionsAllowed);
            XmlResolver resolver = _processor.ResourcesAllowed ? new XmlUrlResolver() : null;
            using (var reader = XmlReader.Create(input, new XmlReaderSettings { DtdProcessing = DtdProcessing.Prohibit, XmlResolver = null }, BaseUri?.ToString()))
                transform.Load(reader, settings, resolver);
            return new XsltExecutable(transform);
        }

        /// <summary>Compiles the stylesheet at the URI; relative references in it resolve against that URI.</summary>
        public XsltExecutable Compile(Uri uri)
        {
            BaseUri = uri;
            using (var input = uri.IsFile ? File.OpenRead(uri.LocalPath) : (Stream)new XmlUrlResolver().GetEntity(uri, null, typeof(Stream)))
                return Compile(input);
        }
    }

    public class XsltExecutable
    {
        internal readonly XslCompiledTransform Transform;
        internal XsltExecutable(XslCompiledTransform transform) { Transform = transform; }
        public XsltTransformer Load() => new XsltTransformer(this);
    }

    public class XsltTransformer
    {
        private readonly XsltExecutable _executable;
        internal XsltTransformer(XsltExecutable executable) { _executable = executable; }
        public XdmNode InitialContextNode { get; set; }

        /// <summary>Reads the source document from the stream (base URI for its relative references) as the initial context node.</summary>
        public void SetInputStream(Stream input, Uri baseUri)
        {
            using (var reader = XmlReader.Create(input, new XmlReaderSettings { DtdProcessing = DtdProcessing.Prohibit, XmlResolver = null }, baseUri?.ToString()))
                InitialContextNode = new XdmNode(new XPathDocument(reader));
        }

        /// <summary>Runs the stylesheet over the initial context node and writes the result to the destination.</summary>
        public void Run(XmlDestination destination)
        {
            if (InitialContextNode == null) throw new InvalidOperationException("No initial context node has been supplied");
            var serializer = (Serializer)destination;
            XmlWriterSettings settings;
            if (serializer.Properties.Count == 0)
                settings = new XmlWriterSettings { CloseOutput = false, Encoding = new System.Text.UTF8Encoding(false) };
            else
            {
                // Output properties set on the serializer: the stylesheet's xsl:output (method html/xml/text) with the indent asked for.
                settings = _executable.Transform.OutputSettings.Clone();
                settings.CloseOutput = false;
                if (serializer.Properties.TryGetValue(Serializer.INDENT.ClarkName, out var indent)) settings.Indent = indent == "yes";
            }
            using (var writer = XmlWriter.Create(destination.Output, settings))
                _executable.Transform.Transform(InitialContextNode.Document, null, writer);
        }
    }

    public class DocumentBuilder
    {
        public Uri BaseUri { get; set; }

        /// <summary>Builds a document node from what the reader reads.</summary>
        public XdmNode Build(XmlReader reader) => new XdmNode(new XPathDocument(reader));
    }

    /// <summary>A node of the XDM tree (here a document read into an XPathDocument).</summary>
    public class XdmNode
    {
        internal readonly XPathDocument Document;
        internal XdmNode(XPathDocument document) { Document = document; }
        public string OuterXml => Document.CreateNavigator().OuterXml;
        public override string ToString() => OuterXml;
    }

    /// <summary>Where a transformation's result goes.</summary>
    public abstract class XmlDestination
    {
        internal Stream Output;
    }

    /// <summary>A qualified name (namespace URI + local name), as serialization parameters are named.</summary>
    public sealed class QName
    {
        public string Uri { get; }
        public string LocalName { get; }
        public QName(string uri, string localName) { Uri = uri ?? ""; LocalName = localName; }
        public QName(string localName) : this("", localName) { }
        public string ClarkName => Uri.Length == 0 ? LocalName : "{" + Uri + "}" + LocalName;
        public override string ToString() => ClarkName;
    }

    /// <summary>Destination that writes the result as XML to a stream.</summary>
    public class Serializer : XmlDestination
    {
        public static readonly QName METHOD = new QName("method");
        public static readonly QName INDENT = new QName("indent");
        internal readonly Dictionary<string, string> Properties = new Dictionary<string, string>();
        internal Serializer(Stream output) { Output = output; }

        /// <summary>Sets a serialization parameter (e.g. METHOD "html", INDENT "yes").</summary>
        public void SetOutputProperty(QName name, string value) { Properties[name.ClarkName] = value; }
    }
}
