/*
 * Maps a family and style to a face file name under the system TrueType folder, and reads that
 * file's bytes when PDFsharp asks for the face.
 */
namespace PDFtoolkitX.Stubs {
    using System;
    using System.IO;
    using PdfSharp.Fonts;

    /// <summary>
    /// Gives PDFsharp the machine's TrueType fonts: Liberation for the Windows families with the
    /// same metrics, DejaVu for the others.
    /// </summary>
    internal class FontResolver : IFontResolver {
        private const string Dir = "/usr/share/fonts/truetype/";

        internal static void Register() {
            if (GlobalFontSettings.FontResolver == null)
                GlobalFontSettings.FontResolver = new FontResolver();
        }

        public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic) {
            string style = isBold ? (isItalic ? "BoldItalic" : "Bold") : (isItalic ? "Italic" : "Regular");
            switch (familyName.ToLowerInvariant()) {
                case "arial": case "helvetica": return new FontResolverInfo("liberation/LiberationSans-" + style);
                case "times new roman": case "times": return new FontResolverInfo("liberation/LiberationSerif-" + style);
                case "courier new": case "courier": return new FontResolverInfo("liberation/LiberationMono-" + style);
            }
            style = isBold ? (isItalic ? "-BoldOblique" : "-Bold") : (isItalic ? "-Oblique" : "");
            return new FontResolverInfo("dejavu/DejaVuSans" + style);
        }

        public byte[] GetFont(string faceName) {
            return File.ReadAllBytes(Dir + faceName + ".ttf");
        }
    }
}
