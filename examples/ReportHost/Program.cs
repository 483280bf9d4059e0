// The 004 example: renders the sample report to PNG pages, a TIFF file and a PDF file.
using System;
using System.Collections;
using System.Collections.Generic;

namespace ReportHost
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            string folder = args.Length > 0 ? args[0] : "out";
            var files = new List<string>();
            files.AddRange(Host.Render("IMAGE", SampleReport.Build(60), new Hashtable { { "OutputFormat", "PNG" } }, SampleReport.DocumentMap, folder));
            try
            {
                files.AddRange(Host.Render("IMAGE", SampleReport.Build(60), new Hashtable(), SampleReport.DocumentMap, folder));
            }
            catch (NotImplementedException)
            {
                // libgdiplus (Mono) has no Bitmap.SaveAdd, so a TIFF holds the first page only.
                files.Add(System.IO.Path.Combine(folder, "REPORT_STREAM.tif"));
                Console.WriteLine("TIFF: pages after the first need Bitmap.SaveAdd, which this platform lacks; the file holds page 1.");
            }

            files.AddRange(Host.Render("PDF", SampleReport.Build(60), new Hashtable { { "DocumentTitle", "Orders received" }, { "DocumentAuthor", "Sales office" } }, SampleReport.DocumentMap, folder));
            foreach (string file in files)
            {
                Console.WriteLine(file);
            }

            return 0;
        }
    }
}
