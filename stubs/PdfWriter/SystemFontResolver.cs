// The report engine host stand-in: finds the font files that PDFsharp embeds among the TrueType fonts
// installed under /usr/share/fonts (DejaVu and Liberation). Arial, Times New Roman and Courier New
// map to their Liberation twins; an unknown family gets Liberation Sans, or DejaVu Sans.
using System.Collections.Generic;
using System.IO;
using PdfSharp.Fonts;

namespace Telerik.Reporting.Pdf
{
    internal class SystemFontResolver : IFontResolver
    {
        static readonly Dictionary<string, string> aliases = new Dictionary<string, string>
        {
            { "arial", "LiberationSans" },
            { "helvetica", "LiberationSans" },
            { "microsoft sans serif", "LiberationSans" },
            { "times new roman", "LiberationSerif" },
            { "courier new", "LiberationMono" },
        };

        readonly Dictionary<string, string> files = new Dictionary<string, string>();

        public SystemFontResolver()
        {
            if (Directory.Exists("/usr/share/fonts"))
            {
                foreach (string file in Directory.GetFiles("/usr/share/fonts", "*.ttf", SearchOption.AllDirectories))
                {
                    this.files[Path.GetFileNameWithoutExtension(file)] = file;
                }
            }
        }

        public FontResolverInfo ResolveTypeface(string familyName, bool bold, bool italic)
        {
            string key = familyName.ToLowerInvariant();
            string baseName = aliases.ContainsKey(key) ? aliases[key] : familyName.Replace(" ", string.Empty);
            foreach (string name in new[] { baseName, "LiberationSans", "DejaVuSans" })
            {
                string face = this.Find(name, bold, italic);
                if (face != null)
                {
                    return new FontResolverInfo(face);
                }

                face = this.Find(name, false, false);
                if (face != null)
                {
                    return new FontResolverInfo(face, bold, italic);
                }
            }

            return null;
        }

        public byte[] GetFont(string faceName)
        {
            return File.ReadAllBytes(this.files[faceName]);
        }

        string Find(string baseName, bool bold, bool italic)
        {
            string[] suffixes = bold && italic ? new[] { "-BoldItalic", "-BoldOblique" }
                : bold ? new[] { "-Bold" }
                : italic ? new[] { "-Italic", "-Oblique" }
                : new[] { "-Regular", string.Empty };
            foreach (string suffix in suffixes)
            {
                if (this.files.ContainsKey(baseName + suffix))
                {
                    return baseName + suffix;
                }
            }

            return null;
        }
    }
}
