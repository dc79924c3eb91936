/*
 * Shows the current user's own QR code, with a logo in its centre, on the same screen as a live
 * camera barcode scanner. OnCreate binds the views and starts the CaptureManager decoding, and
 * OnPostCreate then renders the QR code from the user's id into qrcodeImage. The later lifecycle
 * callbacks are passed on to the same CaptureManager so the camera follows the activity's state.
 * The options menu stored in scanMenu lets the user toggle the torch, which is tracked in flashOn,
 * or send an invite.
 */
using System;
using System.Collections.Generic;
using Android.App;
using Android.Content.PM;
using Android.Graphics;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using Torrobex.Logs;
using Torrobex.Security;
using Torrobex.Shared;
using Com.Google.Zxing;
using Com.Google.Zxing.Common;
using Com.Google.Zxing.Qrcode.Decoder;
using Com.Journeyapps.Barcodescanner;
using Com.Lilarcor.Cheeseknife;
using Com.Elretia.Typeface;

namespace Torrobex.UI
{
    /// <summary>
    /// The Register attribute fixes the Java-side class name under which Android knows this
    /// activity.
    /// </summary>
    [Register("b.p")]
    [Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait)]
    class ConnectActivity : ProfActivity, DecoratedBarcodeView.ITorchListener
    {
        [InjectView(Resource.Id.my_qrcode)]
        readonly ImageView qrcodeImage;
        [InjectView(Resource.Id.barcode_scanner)]
        readonly DecoratedBarcodeView barcodeScannerView;

        /// <summary>
        /// Torch state as set by this class; the flash menu icon is chosen from it.
        /// </summary>
        bool flashOn;
        /// <summary>
        /// Kept from OnCreateOptionsMenu so the flash item's icon can be changed later.
        /// </summary>
        IMenu scanMenu;
        CaptureManager capture;

        /// <summary>
        /// Returns a new bitmap the size of QRImage, with the QR drawn at the origin and the
        /// overlay centred on it; a 750 px QR with a 150 px logo puts the logo at offset
        /// (750-150)/2 = 300, and an overlay larger than the QR gets a negative offset and is
        /// clipped at the edges.
        /// </summary>
        Bitmap MergeBitmaps(Bitmap Overlay, Bitmap QRImage)
        {
            int QRImageHeight = QRImage.Height;
            int QRImageWidth = QRImage.Width;

            Bitmap result = Bitmap.CreateBitmap(QRImageWidth, QRImageHeight, QRImage.GetConfig());
            Canvas canvas = new Canvas(result);
            int canvasWidth = canvas.Width;
            int canvasHeight = canvas.Height;

            canvas.DrawBitmap(QRImage, new Matrix(), null);

            int centreX = (canvasWidth - Overlay.Width) / 2;
            int centreY = (canvasHeight - Overlay.Height) / 2;
            canvas.DrawBitmap(Overlay, centreX, centreY, null);
            return result;
        }

        void CreateQRCode(string Data, int Height, int Width)
        {
            try
            {
                // Uses the highest error correction level so the code still decodes with the logo
                // covering its centre.
                Dictionary<EncodeHintType, object> hints = new Dictionary<EncodeHintType, object>()
                {
                    { EncodeHintType.ErrorCorrection, ErrorCorrectionLevel.H }
                };
                // Encode takes width before height, unlike this method's parameter order.
                BitMatrix bitMatrix = new MultiFormatWriter().Encode(Data, BarcodeFormat.QrCode, Width, Height, hints);
                BarcodeEncoder encoder = new BarcodeEncoder();
                Bitmap bitmap = encoder.CreateBitmap(bitMatrix);
                Bitmap logo = BitmapFactory.DecodeResource(Resources, Resource.Drawable.mipmap_qr_logo);
                qrcodeImage.SetImageBitmap(MergeBitmaps(logo, bitmap));
            }
            catch (Exception e)
            {
                // Only the message is logged, and the image view keeps whatever it showed before.
                LogHelper.Error("CreateQRCode", e.Message);
            }
        }

        bool HasFlash()
        {
            // Checks only whether the device has a flash feature, not whether the camera is free
            // to use it.
            return Application.Context.PackageManager.HasSystemFeature(PackageManager.FeatureCameraFlash);
        }

        void SwitchFlashlightClick()
        {
            // Needs OnCreateOptionsMenu to have run first, so that scanMenu holds the menu.
            IMenuItem flashlight = scanMenu.FindItem(Resource.Id.menu_scan__flash);
            if (!flashOn)
            {
                flashOn = true;
                barcodeScannerView.SetTorchOn();
            }
            else
            {
                flashOn = false;
                barcodeScannerView.SetTorchOff();
            }
            // The icon is updated after the state flips, so it always shows the new state.
            flashlight.SetIcon(IconHelper.Drawable(this, flashOn ? GoogleMaterial.Icon.GmdFlashOn : GoogleMaterial.Icon.GmdFlashOff, 20, IconHelper.GetColor()));
        }

        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            SetContentView(Resource.Layout.scan);
            // Injection must follow SetContentView so the injected fields can find their views in
            // the inflated layout.
            Cheeseknife.Inject(this);

            SetToolBar(true, false);

            barcodeScannerView.SetTorchListener(this);
            capture = new CaptureManager(this, barcodeScannerView);
            // The capture manager reads the intent and any saved state before Decode starts
            // scanning.
            capture.InitializeFromIntent(Intent, savedInstanceState);
            capture.Decode();
        }

        protected override void OnPostCreate(Bundle savedInstanceState)
        {
            base.OnPostCreate(savedInstanceState);
            // Runs after OnCreate, once the image view is bound; the code is 750 by 750 pixels.
            CreateQRCode(Crypt.CreateQRString(Globals.User.Id), 750, 750);
        }

        public override bool OnCreateOptionsMenu(IMenu menu)
        {
            scanMenu = menu;
            // Whether the device has a flash is passed on so the menu can be prepared to match.
            IconHelper.PrepareScanMenu(this, menu, HasFlash());
            return base.OnCreateOptionsMenu(menu);
        }

        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            switch (item.ItemId)
            {
                case Resource.Id.menu_scan__flash:
                    SwitchFlashlightClick();
                    return true;
                case Resource.Id.menu_scan__share:
                    CommonFunctions commFunctions = new(this);
                    commFunctions.SendInvite();
                    return true;

                default:
                    return base.OnOptionsItemSelected(item);
            }
        }

        protected override void OnResume()
        {
            base.OnResume();
            // Each lifecycle override passes on to capture so the camera starts and stops with the
            // activity.
            capture.OnResume();
        }

        protected override void OnPause()
        {
            base.OnPause();
            capture.OnPause();
        }

        protected override void OnDestroy()
        {
            base.OnDestroy();
            capture.OnDestroy();
        }

        protected override void OnSaveInstanceState(Bundle outState)
        {
            base.OnSaveInstanceState(outState);
            capture.OnSaveInstanceState(outState);
        }

        public override bool OnKeyDown([GeneratedEnum] Keycode keyCode, KeyEvent e)
        {
            // The scanner view gets each key first, and only keys it does not handle reach the
            // base activity.
            return barcodeScannerView.OnKeyDown(keyCode, e) || base.OnKeyDown(keyCode, e);
        }

        /// <summary>
        /// Both torch callbacks are empty; flashOn is kept in SwitchFlashlightClick instead.
        /// </summary>
        public void OnTorchOff() { }

        public void OnTorchOn() { }
    }
}
