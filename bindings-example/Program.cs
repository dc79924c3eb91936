// Example of the Java-binding libraries on the Android stand-in, as their callers use them: each computes from its input and
// the example prints the result.
using System;
using System.IO;
using System.Linq;
using System.Text;
using Android.App;
using Android.Views;
using Android.Widget;
using Com.Bellaren.Pdfium;
using Com.Elretia.Iconics;
using Com.Elretia.Iconics.Typeface;
using Com.Elretia.Typeface;
using Com.Priletor.Slidingtutorial;
using Com.Teldaro;
using Com.XW.Repo;

new Application();
var activity = new Activity();

// Com.Priletor.Slidingtutorial: a tutorial of three pages from a page provider, moved to its last page.
var tutorial = new Tutorial();
tutorial.OnCreate(null);
tutorial.OnCreateView(LayoutInflater.From(activity), null, null);
Console.WriteLine($"tutorial: {tutorial.ViewPager.Adapter.Count} pages, {((ViewGroup)tutorial.PagerIndicator).ChildCount} indicator dots, skip button {tutorial.SkipButton.Visibility}");
tutorial.ViewPager.SetCurrentItem(2, true);
var shown = Enumerable.Range(0, tutorial.ViewPager.ChildCount).Select(i => ((TextView)tutorial.ViewPager.GetChildAt(i)).Text);
Console.WriteLine($"tutorial: pages opened: {string.Join(", ", shown)}");

// Com.Elretia.Typeface (FontAwesome, GoogleMaterial, Ionicons): an icon of each font, with its name and glyph.
foreach (IIcon icon in new IIcon[] { FontAwesome.Icon.FawUserSecret, FontAwesomeRegular.Icon.FarFile, GoogleMaterial.Icon.GmdEmail, Ionicons.Icon.IonIosEmailOutline })
    Console.WriteLine($"icon: {((Java.Lang.Enum)icon).Name()} is U+{(int)new IconicsDrawable(activity, icon).Character:X4}");
Console.WriteLine($"icon: FontAwesome.Icon.ValueOf(\"faw_user_secret\") is the same icon: {ReferenceEquals(FontAwesome.Icon.ValueOf("faw_user_secret"), FontAwesome.Icon.FawUserSecret)}");

// Com.Teldaro: a country chosen by its code, then a full number that names another country.
var picker = new CountryCodePicker(activity);
picker.SetCountryForNameCode("de");
Console.WriteLine($"country code picker: de is {picker.SelectedCountryEnglishName} ({picker.SelectedCountryCodeWithPlus})");
picker.FullNumber = "+44 20 7946 0958";
Console.WriteLine($"country code picker: +44 20 7946 0958 is {picker.SelectedCountryNameCode}, {picker.FormattedFullNumber}, valid: {picker.IsValidFullNumber}");

// Com.XW.Repo: a seek bar of 0 to 60; a progress past its end stays at 60.
var bar = new BubbleSeekBar(activity);
bar.ConfigBuilder.Min(0).Max(60).Build();
bar.ProgressChanged += (s, e) => Console.WriteLine($"seek bar: progress changed to {bar.Progress}");
bar.SetProgress(25);
bar.SetProgress(75);
Console.WriteLine($"seek bar: range {bar.Min}..{bar.Max}, progress {bar.Progress}");

// Com.Bellaren.Pdfium: a PDF of two pages (A4 portrait, letter landscape) written here, read back.
var pdf = Path.Combine(Path.GetTempPath(), "bindings-example.pdf");
File.WriteAllBytes(pdf, Pdf("595 842", "792 612"));
var core = new PdfiumCore(activity);
var document = core.NewDocument(File.ReadAllBytes(pdf));
int pages = core.GetPageCount(document);
Console.WriteLine($"pdfium: {pdf} has {pages} pages");
for (int i = 0; i < pages; i++)
{
    core.OpenPage(document, i);
    Console.WriteLine($"pdfium: page {i + 1} is {core.GetPageWidthPoint(document, i)} x {core.GetPageHeightPoint(document, i)} pt");
}
core.CloseDocument(document);

// A PDF with one empty page per size ("width height" in points), its cross-reference table and trailer.
static byte[] Pdf(params string[] sizes)
{
    var objects = new[] { "<< /Type /Catalog /Pages 2 0 R >>",
        $"<< /Type /Pages /Kids [{string.Join(" ", sizes.Select((_, i) => $"{i + 3} 0 R"))}] /Count {sizes.Length} >>" }
        .Concat(sizes.Select(s => $"<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {s}] >>")).ToList();
    var text = new StringBuilder("%PDF-1.4\n");
    var offsets = objects.Select((o, i) => { int at = text.Length; text.Append($"{i + 1} 0 obj\n{o}\nendobj\n"); return at; }).ToList();
    int xref = text.Length;
    text.Append($"xref\n0 {objects.Count + 1}\n0000000000 65535 f \n");
    offsets.ForEach(o => text.Append($"{o:D10} 00000 n \n"));
    text.Append($"trailer\n<< /Size {objects.Count + 1} /Root 1 0 R >>\nstartxref\n{xref}\n%%EOF\n");
    return Encoding.ASCII.GetBytes(text.ToString());
}

// The tutorial's subclass: its options and page provider, and it hears of page changes.
class Tutorial : TutorialFragment, IOnTutorialPageChangeListener
{
    public override void OnCreate(Android.OS.Bundle savedInstanceState)
    {
        base.OnCreate(savedInstanceState);
        AddOnTutorialPageChangeListener(this);
    }

    protected override TutorialOptions ProvideTutorialOptions() => NewTutorialOptionsBuilder(Application.Context)
        .SetPagesCount(3)
        .SetPagesColors(new[] { unchecked((int)0xFFFF8800), unchecked((int)0xFF8800FF), unchecked((int)0xFF0088FF) })
        .SetShowSkipButton(true)
        .SetTutorialPageProvider(new Pages())
        .Build();

    public void OnPageChanged(int position) => Console.WriteLine($"tutorial: page {position} shown, colour {GetPageColor(position):X8}");
}

// One fragment per page, showing its number.
class Pages : Java.Lang.Object, ITutorialPageProvider
{
    public Java.Lang.Object ProvidePage(int position) => new Page(position);
}

class Page : Fragment
{
    readonly int number;
    public Page(int number) { this.number = number; }
    public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Android.OS.Bundle savedInstanceState)
        => new TextView(container.Context) { Text = $"page {number}" };
}
