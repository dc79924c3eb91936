// Stand-in for ZXing's Android integration (Com.Google.Zxing.Integration.Android): a scan request holds its prompt and capture activity;
// starting it starts the capture activity for a result.
using System.Collections.Generic;
using Android.App;
using Android.Content;

namespace Com.Google.Zxing.Integration.Android
{
    public class IntentIntegrator : Java.Lang.Object
    {
        public const int RequestCode = 0x0000c0de;
        readonly Activity activity;
        public IntentIntegrator(Activity activity) { this.activity = activity; }
        public string Prompt { get; private set; }
        public Java.Lang.Class CaptureActivity { get; private set; }
        public IntentIntegrator SetBeepEnabled(bool enabled) => this;
        public IntentIntegrator SetOrientationLocked(bool locked) => this;
        public IntentIntegrator SetDesiredBarcodeFormats(ICollection<string> desiredBarcodeFormats) => this;
        public IntentIntegrator SetPrompt(string prompt) { Prompt = prompt; return this; }
        public IntentIntegrator SetCaptureActivity(Java.Lang.Class captureActivity) { CaptureActivity = captureActivity; return this; }
        public void InitiateScan() => activity.StartActivityForResult(new Intent("com.google.zxing.client.android.SCAN").SetComponent(CaptureActivity == null ? null : new ComponentName(activity, CaptureActivity.Name)).PutExtra("PROMPT_MESSAGE", Prompt), RequestCode);
    }
}

namespace Com.Google.Zxing
{
    public enum EncodeHintType { ErrorCorrection, Margin }
    public enum BarcodeFormat { QrCode }

    // Encoding keeps the contents and size; no modules are computed here.
    public class MultiFormatWriter : Java.Lang.Object
    {
        public Common.BitMatrix Encode(string contents, BarcodeFormat format, int width, int height, IDictionary<EncodeHintType, object> hints)
            => new Common.BitMatrix(contents, width, height);
    }
}

namespace Com.Google.Zxing.Common
{
    public sealed class BitMatrix : Java.Lang.Object
    {
        public BitMatrix(string contents, int width, int height) { Contents = contents; Width = width; Height = height; }
        public string Contents { get; }
        public int Width { get; }
        public int Height { get; }
    }
}

namespace Com.Google.Zxing.Qrcode.Decoder
{
    public enum ErrorCorrectionLevel { L, M, Q, H }
}

namespace Com.Journeyapps.Barcodescanner
{
    public class BarcodeEncoder : Java.Lang.Object
    {
        public global::Android.Graphics.Bitmap CreateBitmap(Com.Google.Zxing.Common.BitMatrix matrix)
            => global::Android.Graphics.Bitmap.CreateBitmap(matrix.Width, matrix.Height, global::Android.Graphics.Bitmap.Config.Argb8888);
    }

    // The scanner view tells its torch listener when the torch goes on or off; no camera runs here.
    public class DecoratedBarcodeView : global::Android.Widget.FrameLayout
    {
        public DecoratedBarcodeView(Context context, global::Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        ITorchListener torchListener;
        public void SetTorchListener(ITorchListener listener) => torchListener = listener;
        public void SetTorchOn() => torchListener?.OnTorchOn();
        public void SetTorchOff() => torchListener?.OnTorchOff();
        public bool OnKeyDown(global::Android.Views.Keycode keyCode, global::Android.Views.KeyEvent e) => false;

        public interface ITorchListener : global::Android.Runtime.IJavaObject
        {
            void OnTorchOn();
            void OnTorchOff();
        }
    }

    // Runs the scan for an activity; with no camera, no code is ever decoded.
    public class CaptureManager : Java.Lang.Object
    {
        public CaptureManager(Activity activity, DecoratedBarcodeView barcodeView) { }
        public void InitializeFromIntent(Intent intent, global::Android.OS.Bundle savedInstanceState) { }
        public void Decode() { }
        public void OnResume() { }
        public void OnPause() { }
        public void OnDestroy() { }
        public void OnSaveInstanceState(global::Android.OS.Bundle outState) { }
    }
}
