// The host's part of the 004 example: what the report engine does when it renders a processed
// report with an extension. It creates the extension by name, fills the device information from
// the extension's parameters, counts the pages, then renders them with the page count known, and
// closes the streams it handed out.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Telerik.Reporting.Processing;
using Telerik.Reporting.Services;

namespace ReportHost
{
    public static class Host
    {
        /// <summary>
        /// Renders the report into folder and returns the files written. The header and footer
        /// callback sets the text of the page footer's text boxes named "PageNumber".
        /// </summary>
        public static List<string> Render(string extensionName, Report report, IDictionary deviceSettings, IEnumerable<DocumentMapNode> documentMap, string folder)
        {
            IRenderingExtension extension = RenderingExtensions.Create(typeof(Telerik.Reporting.ImageRendering.ImageReport).Assembly, extensionName);
            Hashtable deviceInfo = RenderingExtensions.CreateDeviceInfo(extension);
            foreach (DictionaryEntry setting in deviceSettings)
            {
                deviceInfo[setting.Key] = setting.Value;
            }

            Hashtable counting = RenderingExtensions.CreateRenderingContext(documentMap);
            counting["CountOnly"] = true;
            extension.Render(report, counting, deviceInfo, (name, extension2, encoding, mimeType) => Stream.Null, SetPageNumber);

            Hashtable context = RenderingExtensions.CreateRenderingContext(documentMap);
            context["TotalPageCount"] = counting["RenderedPagesCount"];
            var files = new List<string>();
            var streams = new List<Stream>();
            Directory.CreateDirectory(folder);
            try
            {
                extension.Render(report, context, deviceInfo, (name, fileExtension, encoding, mimeType) =>
                {
                    string path = Path.Combine(folder, name.Replace('#', '_').Replace('/', '_') + "." + fileExtension);
                    files.Add(path);
                    streams.Add(File.Create(path));
                    return streams[streams.Count - 1];
                }, SetPageNumber);
            }
            finally
            {
                streams.ForEach(s => s.Dispose());
                ((IDisposable)extension).Dispose();
            }

            return files;
        }

        static void SetPageNumber(int pageNumber, int pageCount, Report report)
        {
            if (report.PageFooter != null)
            {
                foreach (TextBox box in report.PageFooter.ChildElements.OfType<TextBox>().Where(t => t.Name == "PageNumber"))
                {
                    box.Text = string.Format("Page {0} of {1}", pageNumber, pageCount);
                }
            }
        }
    }
}
