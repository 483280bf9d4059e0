// The report engine host stand-in: what the engine and its rendering extensions agree on. The
// engine finds an extension by its ExtensionName, fills the device information from its
// ExtensionParameter defaults, and hands it the processed report and two callbacks.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Text;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting
{
    [Flags]
    public enum PageBreak
    {
        None = 0,
        Before = 1,
        After = 2,
        Both = Before | After
    }

    public enum GroupKeepTogether
    {
        None,
        FirstDetail,
        All
    }

    public interface IExtension
    {
        void Initialize(Hashtable deviceInfo);
    }
}

namespace Telerik.Reporting.Processing.Compatibility
{
    [Flags]
    public enum KeepTogetherType
    {
        None = 0,
        Vertically = 1,
        Horizontally = 2
    }
}

namespace Telerik.Reporting.Interfaces.Attributes
{
    [AttributeUsage(AttributeTargets.Class)]
    public class ExtensionNameAttribute : Attribute
    {
        public ExtensionNameAttribute(string name)
        {
            this.Name = name;
        }

        public string Name { get; private set; }
    }

    [AttributeUsage(AttributeTargets.Class)]
    public class ExtensionLocalizedDescriptionAttribute : Attribute
    {
        public ExtensionLocalizedDescriptionAttribute(string resourceName)
        {
            this.ResourceName = resourceName;
        }

        public string ResourceName { get; private set; }
    }

    [AttributeUsage(AttributeTargets.Class, AllowMultiple = true, Inherited = true)]
    public class ExtensionParameterAttribute : Attribute
    {
        public ExtensionParameterAttribute(string name, Type type, object defaultValue)
        {
            this.Name = name;
            this.Type = type;
            this.DefaultValue = defaultValue;
        }

        public string Name { get; private set; }

        public Type Type { get; private set; }

        public object DefaultValue { get; private set; }
    }
}

namespace Telerik.Reporting.Services
{
    using Telerik.Reporting.Interfaces.Attributes;

    /// <summary>
    /// Finds rendering extensions in an assembly and creates them the way the engine does.
    /// </summary>
    public static class RenderingExtensions
    {
        public static IRenderingExtension Create(Assembly assembly, string name)
        {
            foreach (Type type in assembly.GetTypes())
            {
                var attribute = (ExtensionNameAttribute)Attribute.GetCustomAttribute(type, typeof(ExtensionNameAttribute));
                if (attribute != null && attribute.Name == name && typeof(IRenderingExtension).IsAssignableFrom(type))
                {
                    var extension = (IRenderingExtension)Activator.CreateInstance(type, true);
                    ((IExtension)extension).Initialize(CreateDeviceInfo(extension));
                    return extension;
                }
            }

            throw new ArgumentException("No rendering extension is named '" + name + "'.");
        }

        /// <summary>
        /// The device information that the extension declares, with its default values.
        /// </summary>
        public static Hashtable CreateDeviceInfo(IRenderingExtension extension)
        {
            var deviceInfo = new Hashtable();
            foreach (ExtensionParameterAttribute parameter in extension.GetType().GetCustomAttributes(typeof(ExtensionParameterAttribute), true))
            {
                deviceInfo[parameter.Name] = parameter.DefaultValue;
            }

            return deviceInfo;
        }

        /// <summary>
        /// A rendering context with the lists the extension fills.
        /// </summary>
        public static Hashtable CreateRenderingContext(IEnumerable<DocumentMapNode> documentMap)
        {
            var context = new Hashtable();
            context["Bookmarks"] = new List<BookmarkInfo>();
            context["DocumentMapNodes"] = new List<DocumentMapNode>(documentMap);
            return context;
        }
    }
}

namespace Telerik.Reporting.Processing
{
    public delegate Stream CreateStream(string name, string extension, Encoding encoding, string mimeType);

    public delegate void EvaluateHeaderFooterExpressions(int pageNumber, int pageCount, Report report);

    public interface IRenderingExtension
    {
        bool Render(Report report, Hashtable renderingContext, Hashtable deviceInfo, CreateStream createStreamCallback, EvaluateHeaderFooterExpressions evalHeaderFooterCallback);
    }

    /// <summary>
    /// A stream that wants to know when the extension has written a whole page to it.
    /// </summary>
    public interface IRenderStream
    {
        void Finish();
    }

    public class BookmarkInfo
    {
        public string Id { get; set; }

        public int Page { get; set; }

        public int X { get; set; }

        public int Y { get; set; }
    }

    public class DocumentMapNode
    {
        public DocumentMapNode(string id, string label, params DocumentMapNode[] children)
        {
            this.Id = id;
            this.Label = label;
            this.Children = children;
        }

        public string Id { get; private set; }

        public string Label { get; private set; }

        public IEnumerable<DocumentMapNode> Children { get; private set; }
    }

    /// <summary>
    /// Traces how long the scope it opens takes.
    /// </summary>
    public class Timer : IDisposable
    {
        readonly string name;
        readonly System.Diagnostics.Stopwatch watch = System.Diagnostics.Stopwatch.StartNew();

        public Timer(string name)
        {
            this.name = name;
        }

        public void Dispose()
        {
            System.Diagnostics.Trace.WriteLine(this.name + ": " + this.watch.Elapsed);
        }
    }
}
