/*
 * Helpers that create, configure and fill WebViews, plus the clients that handle file choosing and
 * link clicks. CreateWebView puts a new WebView into a container, ConfigureWebView attaches a
 * WebViewClient and chrome client, and LoadDatas renders an HTML string. PostWebViewClient opens
 * every link in an outside app, MapWebViewClient does the same for map links unless a multi-select
 * action mode is active, and ImageWebChromeClient answers file inputs with an image chosen through
 * the Xamarin.Essentials picker.
 */
using Android.Webkit;
using Android.Content;
using Android.Widget;
using Android.Views;
using Torrobex.Shared;
using Xamarin.Essentials;
using Android.Runtime;
using Android.Text;
using System;
using Android.Graphics;
using Android.App;
using AndroidX.Core.View.InputMethod;
using AndroidX.Emoji.Widget;
using AndroidX.Core.View;
using Torrobex.Resources.Strings;
using Android.Views.InputMethods;

namespace Torrobex.UI
{
	internal static class WebViewHelper
	{
		internal static WebView CreateWebView(Context context, LinearLayout container, int width, int height)
		{
			WebView webView = new WebView(context);
			container.Visibility = ViewStates.Visible;
			// Any earlier child is removed, so the container holds only the new WebView.
			if (container.ChildCount > 0)
				container.RemoveAllViews();
			container.AddView(webView);
			// XF likes WidthRequest and HeightRequest - even in XF.Source.Android, specify these even though child layout does it already
			ViewGroup.LayoutParams lp = webView.LayoutParameters;
			lp.Width = width;
			lp.Height = height;
			webView.LayoutParameters = lp;
			return webView;
		}

		internal static void ConfigureWebView(WebView webView, WebViewClient client, ImageWebChromeClient fileClient = null)
		{
			// Set the Client
			webView.SetWebViewClient(client);

			webView.VerticalScrollBarEnabled = false;
			webView.Settings.JavaScriptEnabled = true;
			webView.Settings.DomStorageEnabled = true;
			webView.HorizontalScrollBarEnabled = false;

			if (fileClient != null)
			{
				// File access is turned on only when an image chooser client is supplied.
				webView.Settings.AllowFileAccess = true;
			}

			webView.SetLayerType(LayerType.Hardware, null);


			webView.SetWebChromeClient(fileClient ?? new WebChromeClient());

			// Give the webview a little priority in threading
			webView.Settings.SetRenderPriority(global::Android.Webkit.WebSettings.RenderPriority.High);
		}

		/// <summary>
		/// WebView HTML content rendering.
		/// </summary>
		/// <param name="webView"></param>
		/// <param name="url"></param>
		/// <param name="withBase">Base path is assets or files directory</param>
		internal static void LoadDatas(WebView webView, string url, bool withBase)
		{
			// The url argument is passed as the HTML data itself; the base URL lets relative paths
			// in that HTML resolve, and null means no base.
			webView.LoadDataWithBaseURL(withBase ? ResourceLoader.BasePath(true) : null, url, "text/html", "UTF-8", string.Empty);
		}
	}

	internal class ImageWebChromeClient : WebChromeClient
	{
		/// <summary>
		/// Every path ends with a call to the callback, since WebView waits for an answer before it
		/// will show a chooser again.
		/// </summary>
		private async void StartFilePicker(IValueCallback callback)
		{
			FileResult photo;
			try
			{
				photo = await FilePicker.PickAsync(new PickOptions() { FileTypes = FilePickerFileType.Images });
			}
			catch (Exception)
			{
				// A failed pick is treated like a cancelled one.
				photo = null;
			}
			if (photo == null)
			{
				callback.OnReceiveValue(null);
				return;
			}

			var file = new Java.IO.File(photo.FullPath);
			var imageUri = Android.Net.Uri.FromFile(file);
			// The picked file is returned to the page as a file URI.
			callback.OnReceiveValue(new Android.Net.Uri[] { imageUri });
		}

		public override bool OnShowFileChooser(WebView webView, IValueCallback filePathCallback, FileChooserParams fileChooserParams)
		{
			// Launch Xamarin.Essentials here
			StartFilePicker(filePathCallback);
			// Returning true tells WebView the app will answer through the callback.
			return (true);
		}
	}

	internal class BaseWebViewClient : WebViewClient
	{
	}

	internal class PostWebViewClient : BaseWebViewClient
	{
		readonly Activity activity;
		internal PostWebViewClient(Activity activity) : base()
		{
			this.activity = activity;
		}

		/// <summary>
		/// Opens every navigation in an external app and keeps the WebView on its content; if no
		/// app can handle it, nothing happens.
		/// </summary>
		public override bool ShouldOverrideUrlLoading(WebView view, IWebResourceRequest request)
		{
			Intent i = new Intent(Intent.ActionView, request.Url);
			try
			{
				activity.StartActivity(i);
			}
			catch (ActivityNotFoundException)
			{
			}
			return true;
		}
	}

	internal class MapWebViewClient : BaseWebViewClient
	{
		readonly Activity activity;
		readonly IMultiSelectAdapter adapter;
		internal MapWebViewClient(Activity activity, IMultiSelectAdapter adapter = null) : base()
		{
			this.adapter = adapter;
			this.activity = activity;
		}

		public override bool ShouldOverrideUrlLoading(WebView view, IWebResourceRequest request)
		{
			// While items are being selected, link clicks are swallowed.
			if (adapter != null && adapter.ActionMode != null)
				return true;

			MessagesHelper messagesHelper = new MessagesHelper();
			Intent i = new Intent(Intent.ActionView, request.Url);
			// Shows the no-maps message when no app resolves the intent, and also if starting it
			// still fails.
			if (i.ResolveActivity(activity.PackageManager) == null)
				messagesHelper.ShowNoMapsAppInstalled();
			else
			{
				try
				{
					activity.StartActivity(i);
				}
				catch
				{
					messagesHelper.ShowNoMapsAppInstalled();
				}
			}
			return true;
		}
	}
}
