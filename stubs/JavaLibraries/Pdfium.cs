// Stand-in for the Java side of the Pdfium library (com.bellaren.pdfium) that binding 012 wraps.
namespace Com.Bellaren.Pdfium
{
    public class PdfDocument : Java.Lang.Object
    {
        public class Meta : Java.Lang.Object { }
        public class Link : Java.Lang.Object { }
        public class Bookmark : Java.Lang.Object { }
    }
}

namespace Com.Bellaren.Pdfium.Util
{
    public class Size : Java.Lang.Object { }
}
