using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Xml;

namespace Telerik.Reporting.HtmlEngine
{
    /// <summary>
    /// Resolves the files registered with AddResource from the manifest resources of an assembly,
    /// and nothing else, so reading a document never touches the file system or the network. A
    /// name is found by its file name, whatever base URI the reader puts in front of it.
    /// </summary>
    internal class KnownResourceXmlResolver : XmlResolver
    {
        private readonly Dictionary<Uri, KeyValuePair<Type, string>> resources = new Dictionary<Uri, KeyValuePair<Type, string>>();

        public override ICredentials Credentials
        {
            set { }
        }

        /// <summary>
        /// The resource is read as the manifest resource named name in the namespace of type.
        /// </summary>
        public void AddResource(Uri uri, Type type, string name)
        {
            this.resources[uri] = new KeyValuePair<Type, string>(type, name);
        }

        public override Uri ResolveUri(Uri baseUri, string relativeUri)
        {
            foreach (Uri uri in this.resources.Keys)
            {
                if (uri.OriginalString == relativeUri || uri.OriginalString == "urn:" + Path.GetFileName(relativeUri))
                {
                    return uri;
                }
            }

            return new Uri(relativeUri, UriKind.RelativeOrAbsolute);
        }

        public override object GetEntity(Uri absoluteUri, string role, Type ofObjectToReturn)
        {
            KeyValuePair<Type, string> resource;
            if (absoluteUri == null || !this.resources.TryGetValue(absoluteUri, out resource))
            {
                throw new XmlException("The resource '" + absoluteUri + "' is not known.");
            }

            return resource.Key.Assembly.GetManifestResourceStream(resource.Key, resource.Value);
        }
    }
}
