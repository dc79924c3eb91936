// Stand-in for the system's own screens that an app starts: the ringtone picker, the document picker (also behind a
// chooser), the photo picker, the camera and the settings pages. The host runs each as an activity on top of the app's;
// it shows its request until a user answers it or leaves it (Finish: canceled), and its result goes back to the starter.
using System;
using System.IO;
using System.IO.Compression;
using System.Linq;
using Android.Content;
using Android.Media;
using Android.Provider;

namespace Android.App
{
    [IntentFilter(new[] { RingtoneManager.ActionRingtonePicker, "android.intent.action.CHOOSER", Intent.ActionGetContent, MediaStore.ActionPickImages,
        MediaStore.ActionImageCapture, MediaStore.ActionVideoCapture, "android.settings.CHANNEL_NOTIFICATION_SETTINGS" }, Categories = new[] { Intent.CategoryDefault })]
    [IntentFilter(new[] { Intent.ActionCreateDocument }, Categories = new[] { Intent.CategoryDefault, Intent.CategoryOpenable })]
    [IntentFilter(new[] { Settings.ActionRequestIgnoreBatteryOptimizations, Settings.ActionManageOverlayPermission }, Categories = new[] { Intent.CategoryDefault }, DataScheme = "package")]
    // Also the store's page of an app (market://details?id=), shown until a user leaves it.
    [IntentFilter(new[] { Intent.ActionView }, Categories = new[] { Intent.CategoryDefault }, DataScheme = "market")]
    public class SystemActivity : Activity
    {
        // The documents the pickers hand out are the device's files, under this provider's authority.
        public const string Documents = "com.android.externalstorage.documents";
        readonly DateTime opened = DateTime.UtcNow;

        // What the screen asks: its intent, or the one a chooser offers.
        public Intent Request => Intent.GetParcelableExtra("android.intent.extra.INTENT") as Intent ?? Intent;

        // A user's answer: the files picked (the ringtone picker takes one, none is silence). The camera takes none: it
        // writes a blank picture, or a blank video of the time it was open, to the output asked for. The battery
        // optimization and overlay pages take none: the package they name is allowed.
        public void Answer(params string[] files)
        {
            var picked = files.Select(f => Android.Net.Uri.Parse($"content://{Documents}{Path.GetFullPath(f)}")).ToArray();
            var data = new Intent();
            switch (Request.Action)
            {
                case RingtoneManager.ActionRingtonePicker:
                    data.PutExtra(RingtoneManager.ExtraRingtonePickedUri, picked.SingleOrDefault());
                    break;
                case MediaStore.ActionImageCapture:
                case MediaStore.ActionVideoCapture:
                    var output = (Android.Net.Uri)Request.GetParcelableExtra(MediaStore.ExtraOutput);
                    if (Request.Action == MediaStore.ActionImageCapture) File.WriteAllBytes(output.Path, BlankPicture(640, 480));
                    else Mpeg4.Write(output.Path, (long)(DateTime.UtcNow - opened).TotalMilliseconds);
                    data.SetData(output);
                    break;
                case Settings.ActionRequestIgnoreBatteryOptimizations:
                    Android.OS.PowerManager.IgnoringBatteryOptimizations.Add(Request.Data.Path);
                    break;
                case Settings.ActionManageOverlayPermission:
                    Settings.DrawOverlays.Add(Request.Data.Path);
                    break;
                case Intent.ActionCreateDocument:
                    // The document screen makes the (empty) file named; the app writes it.
                    File.Create(files.Single()).Dispose();
                    goto default;
                default:
                    if (picked.Length == 1) data.SetData(picked[0]);
                    else if (picked.Length > 1)
                    {
                        data.ClipData = ClipData.NewRawUri(null, picked[0]);
                        foreach (var uri in picked.Skip(1)) data.ClipData.AddItem(new ClipData.Item(uri));
                    }
                    break;
            }
            SetResult(Result.Ok, data);
            Finish();
        }

        // A black PNG: a grey image of the size, its rows unfiltered and deflated, each chunk with its CRC.
        static byte[] BlankPicture(int width, int height)
        {
            var png = new MemoryStream();
            png.Write(new byte[] { 0x89, (byte)'P', (byte)'N', (byte)'G', 13, 10, 26, 10 });
            void Chunk(string type, byte[] body)
            {
                var typed = System.Text.Encoding.ASCII.GetBytes(type).Concat(body).ToArray();
                png.Write(BigEndian((uint)body.Length));
                png.Write(typed);
                uint crc = ~0u;
                foreach (var b in typed)
                {
                    crc ^= b;
                    for (int k = 0; k < 8; k++) crc = (crc & 1) != 0 ? 0xEDB88320 ^ (crc >> 1) : crc >> 1;
                }
                png.Write(BigEndian(~crc));
            }
            var rows = new MemoryStream();
            using (var z = new ZLibStream(rows, CompressionLevel.Optimal, true)) z.Write(new byte[(width + 1) * height]);
            Chunk("IHDR", BigEndian((uint)width).Concat(BigEndian((uint)height)).Concat(new byte[] { 8, 0, 0, 0, 0 }).ToArray());
            Chunk("IDAT", rows.ToArray());
            Chunk("IEND", new byte[0]);
            return png.ToArray();
        }

        static byte[] BigEndian(uint value) => new[] { (byte)(value >> 24), (byte)(value >> 16), (byte)(value >> 8), (byte)value };
    }
}
