// Stand-in for the Java side of the Pdfium library (com.bellaren.pdfium) that its binding wraps: a document is read from the
// PDF's page tree (page count, each page's MediaBox in points); no renderer, so a rendered page bitmap stays blank.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using Android.Content;
using Java.Interop;

namespace Com.Bellaren.Pdfium
{
    public class PdfDocument : Java.Lang.Object
    {
        internal readonly List<Util.Size> Pages = new List<Util.Size>();
        internal bool Closed;

        public class Meta : Java.Lang.Object { }
        public class Link : Java.Lang.Object { }
        public class Bookmark : Java.Lang.Object { }

        // The pages of an uncompressed PDF, in page tree order; a page without a MediaBox takes its parent's.
        internal static PdfDocument Read(byte[] data)
        {
            var text = Encoding.Latin1.GetString(data ?? new byte[0]);
            var objects = new Dictionary<string, string>();
            foreach (Match m in Regex.Matches(text, @"(\d+)\s+\d+\s+obj\b(.*?)\bendobj", RegexOptions.Singleline))
                objects[m.Groups[1].Value] = m.Groups[2].Value;
            var doc = new PdfDocument();
            var root = Regex.Matches(text, @"/Root\s+(\d+)\s+\d+\s+R").LastOrDefault();
            if (root == null || !objects.TryGetValue(root.Groups[1].Value, out var catalog) || Ref(catalog, "Pages") is not string pages)
                throw new Java.IO.IOException("File not in PDF format or corrupted");
            doc.Walk(objects, pages, null, 0);
            return doc;
        }

        static string Ref(string dict, string key) => Regex.Match(dict, "/" + key + @"\s+(\d+)\s+\d+\s+R") is { Success: true } m ? m.Groups[1].Value : null;

        void Walk(Dictionary<string, string> objects, string number, Util.Size inherited, int depth)
        {
            if (depth > 32 || !objects.TryGetValue(number, out var node))
                return;
            var box = Regex.Match(node, @"/MediaBox\s*\[\s*([-\d.]+)\s+([-\d.]+)\s+([-\d.]+)\s+([-\d.]+)\s*\]");
            float F(int i) => float.Parse(box.Groups[i].Value, CultureInfo.InvariantCulture);
            var size = box.Success ? new Util.Size((int)Math.Round(F(3) - F(1)), (int)Math.Round(F(4) - F(2))) : inherited;
            if (Regex.IsMatch(node, @"/Type\s*/Pages\b"))
            {
                var kids = Regex.Match(node, @"/Kids\s*\[([^\]]*)\]").Groups[1].Value;
                foreach (Match kid in Regex.Matches(kids, @"(\d+)\s+\d+\s+R"))
                    Walk(objects, kid.Groups[1].Value, size, depth + 1);
            }
            else if (Regex.IsMatch(node, @"/Type\s*/Page\b"))
                Pages.Add(size ?? throw new Java.IO.IOException("page without MediaBox"));
        }
    }
}

namespace Com.Bellaren.Pdfium.Util
{
    public class Size : Java.Lang.Object
    {
        public Size(int width, int height) { Width = width; Height = height; }
        public int Width { get; }
        public int Height { get; }
    }
}

namespace JavaSide.com.bellaren.pdfium
{
    using Com.Bellaren.Pdfium;

    [JavaClass("com/bellaren/pdfium/PdfiumCore")]
    public class PdfiumCore
    {
        public PdfiumCore(Context context) { }

        public PdfDocument newDocument(byte[] data) => PdfDocument.Read(data);
        public int getPageCount(PdfDocument doc) => Open(doc).Pages.Count;
        public long openPage(PdfDocument doc, int pageIndex) => Page(doc, pageIndex) == null ? 0 : pageIndex + 1;
        public int getPageWidthPoint(PdfDocument doc, int index) => Page(doc, index).Width;
        public int getPageHeightPoint(PdfDocument doc, int index) => Page(doc, index).Height;
        public void renderPageBitmap(PdfDocument doc, Android.Graphics.Bitmap bitmap, int pageIndex, int startX, int startY, int drawSizeX, int drawSizeY) => Page(doc, pageIndex);
        public void closeDocument(PdfDocument doc) => Open(doc).Closed = true;

        static PdfDocument Open(PdfDocument doc) => doc == null || doc.Closed ? throw new InvalidOperationException("document closed") : doc;
        static Com.Bellaren.Pdfium.Util.Size Page(PdfDocument doc, int index) => Open(doc).Pages[index];
    }
}
