/*
 * Loads, scales, caches and converts images for Android image views and the device's media
 * storage. Views are filled through FFImageLoading task parameters built from a URL or a data URI.
 * Rounded placeholders are rendered once per user type and kept in static byte arrays shared by
 * all instances. Local files are decoded with power-of-two sampling and EXIF rotation, fitted to
 * density-adjusted bounds, and cached as PNG under a hashed name. Other helpers copy files into
 * public media folders, detect image type from header bytes and build base64 data URIs.
 * GetProfileOrCoverImage must run before the camera and gallery callbacks, since it stores the
 * activity and mode they use for cropping.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Text.RegularExpressions;
using System.Threading;
using System.Threading.Tasks;

using Android.App;
using Android.Content;
using Android.Database;
using Android.Graphics;
using Android.Graphics.Drawables;
using Android.Media;
using Android.OS;
using Android.Provider;
using Android.Widget;

using Torrobex.UI;
using Torrobex.Logs;
using Torrobex.Security;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Shared;
using Torrobex.Resources;
using Torrobex.Resources.Strings;

using FFImageLoading;
using FFImageLoading.Cache;
using FFImageLoading.Work;
using FFImageLoading.Config;
using FFImageLoading.Drawables;
using FFImageLoading.Transformations;

using TheArtOfDev.Edmodo.Cropper;
using Com.Bellaren.Pdfium;

using Xamarin.Essentials;

using Debug = System.Diagnostics.Debug;
using Bitmap = Android.Graphics.Bitmap;
using File = System.IO.File;
using Path = System.IO.Path;
using Stream = System.IO.Stream;
using Environment = Android.OS.Environment;
using HttpClientHandler = System.Net.Http.HttpClientHandler;
using HttpClient = System.Net.Http.HttpClient;
using HttpResponseMessage = System.Net.Http.HttpResponseMessage;
using StringWithQualityHeaderValue = System.Net.Http.Headers.StringWithQualityHeaderValue;
using Math = System.Math;
using Pen = Android.Graphics.Paint;
using Matrix = Android.Graphics.Matrix;

namespace Torrobex.Common
{
	/// <summary>
	/// Implementing the scan-completed listener lets this instance be passed to
	/// MediaScannerConnection.ScanFile; the callback itself is empty.
	/// </summary>
	internal class ImageFileUIHelper : BaseClass, Android.Media.MediaScannerConnection.IOnScanCompletedListener
	{
		internal ImageFileUIHelper():
			this(null)
		{
		}
		/// <summary>
		/// A null context falls back to the application context. Density is read once here and used
		/// by DPToPixel for the whole life of the instance.
		/// </summary>
		internal ImageFileUIHelper(Context context)
		{
			this.context = context ?? Application.Context;
			this.density = this.context.Resources.DisplayMetrics.Density;

			// The static flag makes only the first constructed instance configure the shared
			// ImageService; later instances reuse that configuration.
			if (!httpInitialized) {
				httpInitialized = true;

				HttpClientHandler handler = new HttpClientHandler {
					AllowAutoRedirect = true
				};
				HttpClient httpClient = new HttpClient (handler);
				// Every request made through the image service's HttpClient advertises gzip in
				// Accept-Encoding.
				httpClient.DefaultRequestHeaders.AcceptEncoding.Add (new StringWithQualityHeaderValue("gzip"));

				ImageService.Instance.Initialize(new Configuration() {
					HttpClient = httpClient
				});
			}
		}

		/// <summary>
		/// One slot, so within one instance only one cache file is written at a time.
		/// </summary>
		private readonly SemaphoreSlim saveLock = new SemaphoreSlim(1,1);
		private readonly float density;
		private readonly Context context;
		private static bool httpInitialized = false;

		/// <summary>
		/// profile and activity are set by GetProfileOrCoverImage and read later by
		/// CreateProfileOrCoverImage when a picked photo arrives, so they must be set before the
		/// picker callbacks run.
		/// </summary>
		private bool profile = false;
		private Activity activity;

		/// <summary>
		/// PNG bytes of the rounded placeholders, filled lazily by GetPlaceholderParamter and
		/// served as streams by the From...Placeholder methods.
		/// </summary>
		private static byte[] groupPlaceholder;
		private static byte[] personPlaceholder;
		private static byte[] broadcastPlaceholder;

		static internal readonly double DefaultBlurRadius = 75;
		static internal string PLUS = "plus";
		static internal readonly int PROFILESIZE = 200;

		/// <summary>
		/// Used as the crop aspect ratio for cover images, 1030:360.
		/// </summary>
		static internal readonly int COVERWIDTH = 1030;
		static internal readonly int COVERHEIGHT = 360;
		internal const int GALLERYCOLUMNSPORTRAIT = 5;
		internal const int GALLERYCOLUMNSLANDSCAPE = 10;
		/// <summary>
		/// Target size passed to LoadBitmapFromFile for quote thumbnails; it only steers the sample
		/// size, so the decoded bitmap keeps roughly 40 pixels or more per side.
		/// </summary>
		const int QUOTEIMAGESIZE = 40;

#region private functions

		/// <summary>
		/// Wraps the picked file in a file URI and starts the crop activity on the stored activity.
		/// Profile mode locks a 1:1 oval crop; cover mode locks the 1030:360 rectangle. The crop
		/// result goes back to that activity, not to this class.
		/// </summary>
		private void CreateProfileOrCoverImage(FileResult file)
		{
			Java.IO.File f = new Java.IO.File(file.FullPath);

			if (this.profile)
			{
				CropImage.Activity(Android.Net.Uri.FromFile(f))
				         .SetAspectRatio(1, 1)
				         .SetFixAspectRatio(true)
				         .SetCropShape(CropImageView.CropShape.Oval)
				         .SetGuidelines(CropImageView.Guidelines.On)
					     .SetActivityTitle(PreferencesResources.Profileimage)
				         .Start(this.activity);
			}
			else
			{							 
				CropImage.Activity(Android.Net.Uri.FromFile(f))
						 .SetFixAspectRatio(true)
						 .SetAspectRatio(COVERWIDTH, COVERHEIGHT)
						 .SetGuidelines(CropImageView.Guidelines.On)
					     .SetActivityTitle(PreferencesResources.Coverimage)
				         .Start(this.activity);
			}
		}

		/// <summary>
		/// Renders the matching icon at size 1000, encodes it as PNG and returns the bytes; a user
		/// type outside the three cases returns null.
		/// </summary>
		private byte[] RoundedPlaceHolder(UserImageType userType)
		{
			byte[] result = null;
			Bitmap sourceImage = null;

			switch(userType)
			{
				case UserImageType.User:
					sourceImage = IconHelper.PersonPlaceHolder(this.context, 1000).ToBitmap();
					break;
				case UserImageType.Group:
					sourceImage = IconHelper.GroupPlaceHolder(this.context, 1000).ToBitmap();
					break;
				case UserImageType.Broadcast:
					sourceImage = IconHelper.BroadcastPlaceHolder(this.context, 1000).ToBitmap();
					break;
			}

			if (sourceImage != null)
			{
				using (MemoryStream stream = new MemoryStream())
				{
					sourceImage.Compress(Bitmap.CompressFormat.Png, 100, stream);
					result = stream.ToArray();
				}
			}

			return result;
		}

		/// <summary>
		/// Lets FFImageLoading decode the parameter and takes the bitmap from the resulting
		/// drawable. If the drawable is not a SelfDisposingBitmapDrawable, the cast gives null and
		/// the property read throws; that and any load error are caught and return null.
		/// </summary>
		private async Task<Bitmap> GetRoundedBitmap(TaskParameter image)
		{
			Bitmap result;

			try
			{
				var placeHolder = (await image.AsBitmapDrawableAsync().ConfigureAwait(false)) as SelfDisposingBitmapDrawable;
				result = placeHolder.Bitmap;
			}
			catch
			{
				result = null;
			}

			return result;
		}

		/// <summary>
		///  https://developer.android.com/topic/performance/graphics/load-bitmap
		/// </summary>
		/// <returns>The sample size.</returns>
		/// <param name="options">Options.</param>
		/// <param name="reqWidth">Req width.</param>
		/// <param name="reqHeight">Req height.</param>
		private static int CalculateInSampleSize(BitmapFactory.Options options, int reqWidth, int reqHeight)
		{
			// 1 means no subsampling; the result only ever doubles, giving the power-of-two values
			// BitmapFactory expects.
			int result = 1;
			int width = options.OutWidth;
			int height = options.OutHeight;

			if (height > reqHeight || width > reqWidth)
			{
				int halfWidth = width / 2;
				int halfHeight = height / 2;
				
				// Doubles while both halved sides stay at least the requested size. Example:
				// 4000x3000 with 1000x1000 gives halves 2000x1500. Result 1 passes, so it becomes
				// 2. Then 750 is below 1000, so it stops at 2 and decodes at 2000x1500.
				while ((halfHeight / result) >= reqHeight && (halfWidth / result) >= reqWidth)
				{
					result *= 2;
				}
			}

			return result;
		}

		/// <summary>
		/// Reads the EXIF orientation from the file and rotates the bitmap by 90, 180 or 270
		/// degrees. Flipped, transposed, unknown or missing tags, and an empty path, leave it
		/// unchanged.
		/// </summary>
		private static Bitmap RotateImage(Bitmap imageToSet, string path)
		{
			try
			{
				int rotate = 0;

				if (!string.IsNullOrWhiteSpace(path))
				{
					ExifInterface exif = new ExifInterface(path);
					int orientation = exif.GetAttributeInt(ExifInterface.TagOrientation, 0);

					switch (orientation)
					{
						case (int)Android.Media.Orientation.Rotate270:
							rotate = 270;
							break;
						case (int)Android.Media.Orientation.Rotate180:
							rotate = 180;
							break;
						case (int)Android.Media.Orientation.Rotate90:
							rotate = 90;
							break;
					}
				}

				if (rotate != 0)
				{
					Matrix mat = new Matrix();
					mat.PostRotate(rotate);

					// Produces a new bitmap; the unrotated one is not recycled here.
					imageToSet = Bitmap.CreateBitmap(imageToSet, 0, 0, imageToSet.Width, imageToSet.Height, mat, true);
				}
			}
            catch (System.Exception ex)
            {
				// Any EXIF or bitmap error is only logged, and the unrotated input is returned.
				LogHelper.Debug(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message, false);
            }

			return imageToSet;
		}

		/// <summary>
		/// With scale true, the bitmap's size is treated as dp and converted to pixels before
		/// fitting. At density 2, a 300x200 bitmap becomes 600x400 and is then fitted to the
		/// maximum. A null bitmap or a non-positive bound returns the input untouched.
		/// </summary>
		private Bitmap HandleImage(Bitmap imageToSet, int maxWidth, int maxHeight, bool scale = true)
		{
			if (imageToSet != null && maxHeight > 0 && maxWidth > 0)
			{
				Dimension d;
				int currentWidth = scale ? DPToPixel(imageToSet.Width) : imageToSet.Width;
				int currentHeight = scale ? DPToPixel(imageToSet.Height): imageToSet.Height;

				d = CalculateDimensions(currentWidth, currentHeight, maxWidth, maxHeight);

				// Called even when the size already fits, so with scale true a small bitmap is
				// enlarged by the density factor.
				imageToSet = Bitmap.CreateScaledBitmap(imageToSet, d.Width, d.Height, true);
			}

			return imageToSet;
		}

		private async Task SaveBitmapToFile(string filename, Bitmap imageToSave)
		{
			// An existing file is never overwritten, so the first bitmap saved under a cache name
			// is the one later reads get.
			if (!string.IsNullOrWhiteSpace(filename) && !File.Exists(filename) && imageToSave != null)
			{
				await this.saveLock.WaitAsync().ConfigureAwait(false);

                try
				{
					using (FileStream bitmapStream = new FileStream(filename, FileMode.Create, FileAccess.Write))
						await imageToSave.CompressAsync(Bitmap.CompressFormat.Png, 100, bitmapStream).ConfigureAwait(false);
				}
				catch(System.Exception ex)
				{
					// Write failures are logged and swallowed; callers still get their in-memory
					// bitmap.
					LogHelper.Error(nameof(SaveBitmapToFile), ex.Message);
				}
				finally
                {
					this.saveLock.Release();
                }
			}
		}

		/// <summary>
		/// Registers a file copied into a public folder with MediaStore, using raw column names.
		/// Only audio, video and images get a row; any other type is only scanned. Duration is read
		/// only for audio and video.
		/// </summary>
		private void HandleNewFiles(string filename, MediaType fileType)
		{
			try
			{
				Java.IO.File file = new Java.IO.File(filename);
				long now = Java.Lang.JavaSystem.CurrentTimeMillis();
				string ext = Android.Webkit.MimeTypeMap.GetFileExtensionFromUrl(filename);
				string title = Path.GetFileNameWithoutExtension(filename);
				string mimeType = Android.Webkit.MimeTypeMap.Singleton.GetMimeTypeFromExtension(ext);
				int duration = (fileType == MediaType.Audio || fileType == MediaType.Video) ? GetAudioVideoDuration(filename) : 0;

				ContentValues values = new ContentValues();
				values.Put("title", title);
				values.Put("_data", filename);
				values.Put("mime_type", mimeType);
				values.Put("date_added", now);
				values.Put("_display_name", title);
				values.Put("date_modified", now);
				values.Put("_size", file.Length());

				switch (fileType)
				{
					case MediaType.Audio:
						values.Put("duration", duration);
						this.context.ContentResolver.Insert(MediaStore.Audio.Media.ExternalContentUri, values);
						break;
					case MediaType.Video:
						values.Put("duration", duration);
						values.Put("datetaken", now);
						this.context.ContentResolver.Insert(MediaStore.Video.Media.ExternalContentUri, values);
						break;
					case MediaType.Image:
						values.Put("datetaken", now);
						this.context.ContentResolver.Insert(MediaStore.Images.Media.ExternalContentUri, values);
						break;
				}

				// Asks the media scanner to index the file, with this instance as the empty
				// completion listener.
				MediaScannerConnection.ScanFile(this.context, new string[] { file.AbsolutePath }, null, this);
			}
			catch (System.Exception ex)
			{
				LogHelper.Debug(nameof(HandleNewFiles), ex.Message, false);
			}
		}

#endregion

#region utilities

		/// <summary>
		/// Queries with no projection and reads the Data column of the first row. If the query
		/// throws or returns no cursor, uri.Path is used instead.
		/// </summary>
		internal string GetRealPathFromUri(Android.Net.Uri uri)
		{
			string result;
			ICursor cursor;
            
			try
			{
				cursor = this.context.ContentResolver.Query(uri, null, null, null, null);
			}
			catch
			{
				cursor = null;
			}

			try
			{
				if (cursor == null)
				{
					result = uri.Path;
				}
				else
				{
					cursor.MoveToFirst();
					int idx = cursor.GetColumnIndex(MediaStore.Images.ImageColumns.Data);
					result = cursor.GetString(idx);
					cursor.Close();
				}
			}
			catch
			{
				// Any cursor error, including an empty result or a missing column, ends here and
				// falls through to the file-name fallback below.
				result = string.Empty;
			}

			if (string.IsNullOrWhiteSpace(result))
			{
				// The fallback yields only a file name, not a full path. Example: a decoded URI
				// ending in "My%20Pic.jpg" gives "My Pic.jpg".
				string s = Android.Net.Uri.Decode(uri.ToString());

				if (!string.IsNullOrWhiteSpace(s))
				{
					result = System.IO.Path.GetFileName(s);
				}
			}

			return result;
		}

		/// <summary>
		/// Returns the duration metadata in milliseconds, or 0 when the file is missing or the
		/// metadata cannot be read or parsed.
		/// </summary>
		internal int GetAudioVideoDuration(string filename)
		{
			int duration = 0;

			if (File.Exists(filename))
			{
				try
				{
					MediaMetadataRetriever mmr = new MediaMetadataRetriever();
					mmr.SetDataSource(filename);
					string durationStr = mmr.ExtractMetadata(MetadataKey.Duration);
					duration = Convert.ToInt32(durationStr);
				}
				catch (System.Exception ex)
				{
					duration = 0;
					LogHelper.Error("GetAudioDuration", ex.Message);
				}
			}

			return duration;
		}

		/// <summary>
		/// Recycling frees the bitmap's pixels at once, so the caller must make sure no other view
		/// or cache still draws this bitmap.
		/// </summary>
		internal void CleanUpImageView(ImageView imageToClean, bool disposeView = false)
		{
			if (imageToClean != null)
			{
				// A drawable that is not a BitmapDrawable is not recycled here, only cleared below.
				if (imageToClean.Drawable is Android.Graphics.Drawables.BitmapDrawable && (imageToClean.Drawable as Android.Graphics.Drawables.BitmapDrawable).Bitmap != null)
				{
					(imageToClean.Drawable as Android.Graphics.Drawables.BitmapDrawable).Bitmap.Recycle();
					(imageToClean.Drawable as Android.Graphics.Drawables.BitmapDrawable).Bitmap.Dispose();
					imageToClean.Drawable.Dispose();
				}

				// Both setters are cleared so the view keeps no reference to the recycled bitmap
				// or its drawable.
				imageToClean.SetImageBitmap(null);
				imageToClean.SetImageDrawable(null);

				if (disposeView)
				{
					imageToClean.Dispose();
				}
			}
		}

		/// <summary>
		/// Returns null only when the file does not exist. Otherwise a failed or null thumbnail is
		/// replaced by a generated 1000x600 placeholder, so callers always get a bitmap for an
		/// existing file.
		/// </summary>
		internal async Task<Bitmap> LoadVideoPreview(string filename)
		{
			Bitmap result = null;

			if (File.Exists(filename))
			{
				try
				{
					result = await ThumbnailUtils.CreateVideoThumbnailAsync(filename, ThumbnailKind.FullScreenKind).ConfigureAwait(false);
				}
				catch(System.Exception ex)
				{
					result = null;

					LogHelper.Debug(nameof(LoadVideoPreview), Path.GetFileName(filename) + " - " + ex.Message, false);
				}

				if (result == null)
				{
					//Create an unsupported bitmap
					result = Bitmap.CreateBitmap(1000, 600, Bitmap.Config.Argb8888);
					Android.Graphics.Canvas c = new Android.Graphics.Canvas(result);
					Pen p = new Pen { Color = Android.Graphics.Color.DarkGray };

					p.SetStyle(Pen.Style.Fill);
					c.DrawPaint(p);
					
					string text = GlobalResources.UnsupportedFormat;

					p.TextSize = 48;
					p.AntiAlias = true;			
					p.Color = Android.Graphics.Color.White;
					p.TextAlign = Pen.Align.Center;

					// x 500 is the horizontal center of the 1000-pixel-wide bitmap, because the
					// text is center-aligned; the message is drawn near the top and near the
					// bottom.
					c.DrawText(text, 500, 113, p);
					c.DrawText(text, 500, 516, p);
				}
			}

			return result;
		}

		/// <summary>
		/// Only PDF files get a preview; any other extension, or a missing file, returns null.
		/// </summary>
		private async Task<Bitmap> LoadFilePreview(string filename)
        {
			Bitmap result = null;

			if (!string.IsNullOrWhiteSpace(filename) && File.Exists(filename))
			{
				bool isPDF = Path.GetExtension(filename)?.ToLower() == ".pdf";

				if (isPDF)
				{
					try
					{
						byte[] data = await File.ReadAllBytesAsync(filename);
						PdfiumCore core = new PdfiumCore(this.context);
						PdfDocument pdfDocument = core.NewDocument(data);
                        // Page index 0, so the preview shows the first page.
                        int pageNum = 0;
                        core.OpenPage(pdfDocument, pageNum);

                        // Get the actual width/height of the page
                        int width = core.GetPageWidthPoint(pdfDocument, pageNum);
                        int height = core.GetPageHeightPoint(pdfDocument, pageNum);

                        // The bitmap is page width by half the page height while the page is
                        // rendered at full size, so the preview holds the upper half of the page.
                        result = Bitmap.CreateBitmap(width, height / 2, Bitmap.Config.Rgb565);
                        core.RenderPageBitmap(pdfDocument, result, pageNum, 0, 0, width, height);
                        core.CloseDocument(pdfDocument);
                    }
                    catch (System.Exception ex)
					{
						result = null;

						LogHelper.Debug(nameof(LoadFilePreview), ex.Message, false);
					}
				}
			}

			return result;
        }

		/// <summary>
		/// A zero width or height means no bound: both are replaced by Globals.MaxTextureSize,
		/// which maxDim remembers for the check below.
		/// </summary>
		internal static async Task<Bitmap> LoadBitmapFromFile(string filename, int width, int height)
		{
			Bitmap result = null;

			if (!string.IsNullOrWhiteSpace(filename) && File.Exists(filename))
			{
				try
				{
					int maxDim = 0;

					if (width == 0 || height == 0)
					{
						maxDim = Globals.MaxTextureSize;

						width = maxDim;
						height = maxDim;
					}

					BitmapFactory.Options loadingOptions = new BitmapFactory.Options
					{
						InDither = true,
						InJustDecodeBounds = false,
						InPreferredConfig = Bitmap.Config.Rgb565
					};

					// Reached only when a zero size is still present, that is when
					// Globals.MaxTextureSize is itself zero; the file is then decoded at full
					// size.
					if (width == 0 || height == 0)
					{
						result = await BitmapFactory.DecodeFileAsync(filename, loadingOptions).ConfigureAwait(false);
					}
					else
					{
						BitmapFactory.Options decodingOptions = new BitmapFactory.Options()
						{
							InJustDecodeBounds = true
						};

						// The first pass reads only the image bounds into decodingOptions, so no
						// pixel memory is used before the sample size is chosen.
						await BitmapFactory.DecodeFileAsync(filename, decodingOptions).ConfigureAwait(false);

						loadingOptions.InSampleSize = CalculateInSampleSize(decodingOptions, width, height);

						// When sampling leaves the size unchanged but a side still exceeds the
						// texture limit, the image is halved. Example: limit 4096 and a 5000x3000
						// image give halves 2500x1500. That is below 4096, so the sample is 1;
						// since 5000 is over 4096, the sample becomes 2.
						if (loadingOptions.InSampleSize == 1 && maxDim != 0)
						{
							if (decodingOptions.OutWidth > maxDim || decodingOptions.OutHeight > maxDim)
							{
								loadingOptions.InSampleSize = 2;
							}
						}

						// RGB565 stores no alpha, so transparent areas of a PNG lose their
						// transparency.
						result = await BitmapFactory.DecodeFileAsync(filename, loadingOptions).ConfigureAwait(false);
					}

					result = RotateImage(result, filename);
					
				}
				catch (Exception ex)
				{
					LogHelper.Error(nameof(LoadBitmapFromFile), ex.Message + "\r\n" + ex.StackTrace);
				}
			}

			return result;
		}

		/// <summary>
		/// Decodes the whole bitmap on the thread pool only to read its size. A decode error gives
		/// 0x0; the GIF flag comes from the header bytes alone.
		/// </summary>
		internal static async Task<MediaInfos> GetMediasInfo(string filename)
		{
			MediaInfos result = await Task.Run(async () =>
			{
				MediaInfos infos = new MediaInfos();

				try
				{
					using (Bitmap bitmap = await BitmapFactory.DecodeFileAsync(filename).ConfigureAwait(false))
					{
						if (bitmap != null)
						{
							infos.Width = bitmap.Width;
							infos.Height = bitmap.Height;

						}
					}
				}
				catch
				{
					infos.Width = 0;
					infos.Height = 0;
				}

				infos.IsGif = (GetFileImageTypeFromHeader(filename) == ImageType.GIF);

				return infos;
			}).ConfigureAwait(false);

			return result;
		}

		/// <summary>
		/// Below API 33, missing write permission switches off both save-to-album settings and
		/// stops, so later saves see them disabled.
		/// </summary>
		internal async Task CopyToGallery(string filename, string origFilename, MediaType fileType)
		{
			string targetFolder;

			if ((int)Build.VERSION.SdkInt < 33 && !PermissionsRequests.HasPermission(this.context, Android.Manifest.Permission.WriteExternalStorage))
			{
				await SettingsDb.SetGlobalBoolValueAsync(SettingsDb.SAVERECORDEDTOALBUM, false);
				await SettingsDb.SetGlobalBoolValueAsync(SettingsDb.SAVERECEIVEDTOALBUM, false);

				return;
			}

			targetFolder = string.Empty;

			// Only four media types map to a folder; any other type leaves the folder empty and
			// nothing is copied.
			switch(fileType)
			{
				case MediaType.Audio:
					targetFolder = Environment.DirectoryMusic;
					break;
				case MediaType.File:
					targetFolder = Environment.DirectoryDocuments;
					break;
				case MediaType.Video:
					targetFolder = Environment.DirectoryMovies;
					break;
				case MediaType.Image:
					targetFolder = Environment.DirectoryPictures;
					break;
			}

			if (!string.IsNullOrWhiteSpace(targetFolder))
			{
				if ((int)Build.VERSION.SdkInt < 29)
				{
					// Before API 29 the target is an app-named subfolder of the public directory,
					// and the file is copied there below.
					targetFolder = Environment.GetExternalStoragePublicDirectory(Path.Combine(PlatformHelper.AppName, targetFolder)).AbsolutePath;
				}
				// From API 29 the file goes through MediaStore: relative_path is the folder name
				// alone, and origFilename becomes the display name.
				if ((int)Build.VERSION.SdkInt >= 29)
				{
					// https://stackoverflow.com/questions/56904485/how-to-save-file-in-download-folder-in-android-10-build-number-29
					string ext = Android.Webkit.MimeTypeMap.GetFileExtensionFromUrl(filename);
					string mimeType = Android.Webkit.MimeTypeMap.Singleton.GetMimeTypeFromExtension(ext);

					Android.Net.Uri imageAttachmentUri = null;
					ContentValues values = new ContentValues();
					values.Put("_display_name", origFilename);
					values.Put("mime_type", mimeType);
					values.Put("relative_path", targetFolder);

					// MediaType.File has no table in this switch, so on these versions such files
					// get no URI and are not copied.
					switch(fileType)
					{
						case MediaType.Audio:
							imageAttachmentUri = this.context.ContentResolver.Insert(MediaStore.Audio.Media.ExternalContentUri, values);
							break;
						case MediaType.Video:
							imageAttachmentUri = this.context.ContentResolver.Insert(MediaStore.Video.Media.ExternalContentUri, values);
							break;
						case MediaType.Image:
							imageAttachmentUri = this.context.ContentResolver.Insert(MediaStore.Images.Media.ExternalContentUri, values);
							break;
					}

					if(imageAttachmentUri != null && File.Exists(filename))
					{
						try
						{
							using(Stream fileStream = new FileStream(filename, FileMode.Open))
							using (Stream outputStream = this.context.ContentResolver.OpenOutputStream(imageAttachmentUri))
							{
								fileStream.CopyTo(outputStream);
							}
						}
						catch(System.Exception ex)
						{
							LogHelper.Error(nameof(CopyToGallery), ex.Message);
						}

						if (fileType != MediaType.File)
						{
							// The row's URI is resolved back to a path so the media scanner can
							// index the written file.
							string realPath = this.GetRealPathFromUri(imageAttachmentUri);

							if (!string.IsNullOrWhiteSpace(realPath))
							{
								MediaScannerConnection.ScanFile(this.context, new string [] { realPath }, null, this);
							}
						}
					}
				}
				else
				{
					// Copying runs on the thread pool. HandleNewFiles runs only when CopyFile
					// returned a name that now exists.
					await Task.Run(() =>
					{
						string targetFilename = CopyFile(filename, targetFolder, origFilename);

						if (!string.IsNullOrWhiteSpace(targetFilename) && File.Exists(targetFilename))
						{
							HandleNewFiles(targetFilename, fileType);
						}
				
					}).ConfigureAwait(false);
				}
			}
		}

        internal int DPToPixel(int dp)
		{
			// Convert.ToInt32 rounds halves to even. At density 2.75, 10 dp is 27.5 and becomes
			// 28, while 9 dp is 24.75 and becomes 25.
			return Convert.ToInt32(dp * this.density);
		}

		/// <summary>
		/// A missing resource or failed decode still returns a BitmapDrawable, wrapping a null
		/// bitmap, never null.
		/// </summary>
		internal BitmapDrawable GetDrawableFromResource(string iconName, int width, int height)
		{
			Bitmap bitmap = null;

			try
			{
				using (var stream = Resources.FileResources.GetEmbeddedResourceStream(Assembly.GetAssembly(typeof(Resources.FileResources)), iconName))
				{
					if (stream != null)
					{
						bitmap = BitmapFactory.DecodeStream(stream);
					}
				}
			}
			catch
			{
				bitmap = null;
			}

			if (bitmap != null)
			{
				bitmap = HandleImage(bitmap, width, height, true);
			}

			return new BitmapDrawable(bitmap);
		}

		internal Bitmap GetBitmapFromArray(byte[] bytes, int width, int height)
		{
			Bitmap bitmap;

			try
			{
				// Null bytes throw inside the try and return null, as does undecodable data.
				bitmap = BitmapFactory.DecodeByteArray(bytes, 0, bytes.Length);
			}
			catch
			{
				bitmap = null;
			}

			if (bitmap != null)
			{
				bitmap = HandleImage(bitmap, width, height, true);
			}

			return bitmap;
		}

		internal async Task<Bitmap> GetBitmapImage(string filename, int width, int height, MessageType fileType, bool scale = true, int inSampleSize = 0)
		{
			// The cache key joins filename, width and height, each divided by inSampleSize when it
			// is nonzero, and is then hashed. Example: "a.jpg", 300, 200 and sample 2 give
			// "a.jpg150100".
			string cacheFilename = GetCacheFilename(string.Format("{0}{1}{2}", filename, inSampleSize == 0 ? width : width / inSampleSize, inSampleSize == 0 ? height : height / inSampleSize));

			if (File.Exists(cacheFilename))
			{
				// A cache hit returns the stored PNG at its saved size, without running the
				// preview or fitting steps again.
				return await LoadBitmapFromFile(cacheFilename, 0, 0).ConfigureAwait(false);
			}

			Bitmap mediumImage;
			Bitmap imageToSet;

			switch (fileType)
			{
				case MessageType.Video:
					mediumImage = await LoadVideoPreview(filename).ConfigureAwait(false);
					break;
				case MessageType.File:
					mediumImage = await LoadFilePreview(filename).ConfigureAwait(false);
					break;
				// Pictures and every other type not listed are decoded as plain images.
				default:
					mediumImage = await LoadBitmapFromFile(filename, 0, 0).ConfigureAwait(false);
					break;
			}

			imageToSet = mediumImage;

			if ((imageToSet != null))
			{
				imageToSet = HandleImage(imageToSet, width, height, scale);
				// The fitted bitmap is stored under the cache name, so the next request with the
				// same key is served from disk.
				await SaveBitmapToFile(cacheFilename, imageToSet).ConfigureAwait(false);

			}

			return imageToSet;
		}

		internal async Task<string> GetBase64FromUri(Android.Net.Uri imageUri, int maxWidth, int maxHeight, ContentResolver contentResolver)
		{
			if(imageUri == null)
			{
				return string.Empty;
			}

			// The full-size image is decoded first; only an image larger than the bounds is then
			// fitted.
			Bitmap sourceImage = MediaStore.Images.Media.GetBitmap(contentResolver, imageUri);

			if (sourceImage.Width > maxWidth || sourceImage.Height > maxHeight)
			{
				sourceImage = HandleImage(sourceImage, maxWidth, maxHeight, true);
			}

			using (MemoryStream stream = new MemoryStream())
			{
				await sourceImage.CompressAsync(Bitmap.CompressFormat.Jpeg, 75, stream);

				byte[] data = stream.ToArray();
				// Always JPEG at quality 75, so the result starts with "data:image/jpeg;base64,".
				return GetImageAsBase64(data, ImageType.JPEG);
			}
		}

		internal byte[] GetImageAsArray(MessageType fileType, string filename, int width, int height, bool scale)
		{
			byte[] result = null;
			Bitmap bitmap = null;

			// Blocks the calling thread until the async load, preview and cache save finish.
			// inSampleSize keeps its default of 0.
			bitmap = AsyncHelper.RunSync(() =>
			{
				return GetBitmapImage(filename, width, height, fileType, scale);
			});

			if (bitmap != null)
			{
				using (MemoryStream stream = new MemoryStream())
				{
					bitmap.Compress(Android.Graphics.Bitmap.CompressFormat.Jpeg, 75, stream);
					result = stream.ToArray();
				}
			}

			return result;
		}

		/// <summary>
		/// Required by the scan listener; scan results are not used.
		/// </summary>
		public void OnScanCompleted(string path, Android.Net.Uri uri)
        {
        }

		static internal async Task<string> GetQuoteImage(string filename)
		{
			string result = string.Empty;

			if (!string.IsNullOrWhiteSpace(filename) && File.Exists(filename))
			{
				// Decoding uses QUOTEIMAGESIZE only as a sampling target; the bitmap is not
				// resized to exactly 40x40.
				Bitmap b = await LoadBitmapFromFile(filename, QUOTEIMAGESIZE, QUOTEIMAGESIZE);

				if (b != null)
				{
					using (MemoryStream stream = new MemoryStream())
					{
						await b.CompressAsync(Android.Graphics.Bitmap.CompressFormat.Png, 75, stream);

						byte[] bmpData = stream.GetBuffer();
						result = GetImageAsBase64(bmpData, ImageType.PNG);
					}
				}
			}

			return result;
		}

		/// <summary>
		/// The same key always maps to the same hashed name in the cache directory, which is what
		/// makes cache lookups in GetBitmapImage hit.
		/// </summary>
		private string GetCacheFilename(string urlFilename)
		{
			string dir = PlatformHelper.CacheDir;
			string filename = System.IO.Path.Combine(dir, Torrobex.Security.Crypt.HashIt(urlFilename));

			return filename;
		}

#endregion

#region public methods

		/// <summary>
		/// Runs as a menu callback. Devices without capture support get a message instead; a
		/// cancelled or failed capture leaves photo null and does nothing further.
		/// </summary>
		private async void TakePictureFromCamera()
		{
			if (!MediaPicker.IsCaptureSupported)
			{
				MessagesHelper mh = new MessagesHelper();
				mh.ShowNoCameraAppInstalled();

				return;
			}

			FileResult photo = null;
			try
			{
				photo = await MediaPicker.CapturePhotoAsync();
			}
			catch (System.Exception ex)
			{
				LogHelper.Debug(nameof(TakePictureFromCamera), ex.Message, false);
			}

			if (photo != null)
			{
				CreateProfileOrCoverImage(photo);
			}
		}

		/// <summary>
		/// A cancelled or failed pick is logged, and no crop is started.
		/// </summary>
		private async void TakePictureFromGallery()
		{
			FileResult file = null;
			try
			{
				file = await MediaPicker.PickPhotoAsync();
			}
			catch (System.Exception ex)
			{
				LogHelper.Debug(nameof(TakePictureFromGallery), ex.Message, false);
			}
			if (file != null)
			{
				CreateProfileOrCoverImage(file);
			}
		}

		/// <summary>
		/// Returns an already completed task with a new stream over the shared bytes, so each load
		/// reads from position zero. personPlaceholder must be filled first, which
		/// GetPlaceholderParamter does.
		/// </summary>
		private Task<Stream> FromPersonPlaceholder(System.Threading.CancellationToken arg)
		{
			var tcs = new TaskCompletionSource<Stream>();
			tcs.TrySetResult(new MemoryStream(personPlaceholder));

			return tcs.Task;
		}

		private Task<Stream> FromGroupPlaceholder(System.Threading.CancellationToken arg)
		{
			var tcs = new TaskCompletionSource<Stream>();
			tcs.TrySetResult(new MemoryStream(groupPlaceholder));

			return tcs.Task;
		}

		private Task<Stream> FromBroadcastPlaceholder(System.Threading.CancellationToken arg)
		{
			var tcs = new TaskCompletionSource<Stream>();
			tcs.TrySetResult(new MemoryStream(broadcastPlaceholder));

			return tcs.Task;
		}

		/// <summary>
		/// Fills the placeholder bytes on first use and loads them through a stream callback. A
		/// bordered circle is used only when the border width is nonzero and a color is given;
		/// otherwise a plain circle.
		/// </summary>
		private FFImageLoading.Work.TaskParameter GetPlaceholderParamter(UserImageType userType, int circleBorder, string circleBorderColor)
		{
			FFImageLoading.Work.TaskParameter result = null;

			switch (userType)
			{
				case UserImageType.User:
					if (personPlaceholder == null)
					{
						personPlaceholder = RoundedPlaceHolder(userType);
					}

					result = ImageService.Instance.LoadStream(FromPersonPlaceholder);
					break;
				case UserImageType.Group:
					if (groupPlaceholder == null)
					{
						groupPlaceholder = RoundedPlaceHolder(userType);
					}

					result = ImageService.Instance.LoadStream(FromGroupPlaceholder);
					break;
				case UserImageType.Broadcast:
					if (broadcastPlaceholder == null)
					{
						broadcastPlaceholder = RoundedPlaceHolder(userType);
					}

					result = ImageService.Instance.LoadStream(FromBroadcastPlaceholder);
					break;
			}

			if (result != null)
			{
				if (circleBorder != 0 && !string.IsNullOrWhiteSpace(circleBorderColor))
				{
					result = result.Transform(new CircleTransformation(circleBorder, circleBorderColor));
				}
				else
				{
					result = result.Transform(new CircleTransformation());
				}
			}

			result = result.FadeAnimation(false);

			return result;
		}

		private FFImageLoading.Work.TaskParameter GetImageParameter(string dataOrUrl, int width, int height, double blurFactor, bool blur, bool circle, int circleBorder, string circleBorderColor)
		{
			// A value starting with "data" is loaded as a base64 data URI; anything else goes to
			// LoadUrl.
			FFImageLoading.Work.TaskParameter taskParameter = dataOrUrl.StartsWith("data") ? ImageService.Instance.LoadBase64String(dataOrUrl) : ImageService.Instance.LoadUrl(dataOrUrl);

			// Up to 3 retries with 200 ms between them, cached in memory and on disk.
			taskParameter = taskParameter.Retry(3, 200).WithCache(CacheType.All);

			if (width > 0 && height > 0)
			{
				// Downsampling is applied only when both sizes are positive, so 0 in either keeps
				// the full decoded size.
				taskParameter = taskParameter.DownSample(width, height, true);
			}

			if (blur)
			{
				// LegacyMode is a static property, so setting it affects every later blur in the
				// process.
				BlurredTransformation.LegacyMode = true;
				taskParameter = taskParameter.Transform(new BlurredTransformation(blurFactor));
			}

			if (circle)
			{
				// Same border rule as the placeholders: nonzero width and a non-empty color, or
				// else a plain circle.
				if (circleBorder != 0 && !string.IsNullOrWhiteSpace(circleBorderColor))
				{
					taskParameter = taskParameter.Transform(new CircleTransformation(circleBorder, circleBorderColor));
				}
				else
				{
					taskParameter = taskParameter.Transform(new CircleTransformation());
				}
			}

			taskParameter = taskParameter.FadeAnimation(false);

			return taskParameter;
		}
		
		/// <summary>
		/// Any error while building or loading the placeholder is swallowed, leaving the view as it
		/// was.
		/// </summary>
		private async Task SetPlaceholderAsync(ImageView imageControl, UserImageType userType, int circleBorder, string circleBorderColor)
		{
			try
			{
				TaskParameter taskParameter = GetPlaceholderParamter(userType, circleBorder, circleBorderColor);

				await taskParameter.IntoAsync(imageControl).ConfigureAwait(false);
			}
			catch
			{
			}
		}
		
		private void SetPlaceholder(ImageView imageControl, UserImageType userType, int circleBorder, string circleBorderColor)
		{
			try
			{
				TaskParameter taskParameter = GetPlaceholderParamter(userType, circleBorder, circleBorderColor);

				taskParameter.Into(imageControl);
			}
			catch
			{
			}
		}

		/// <summary>
		/// An existing file counts as success and is not downloaded again. A non-success status, a
		/// missing content type or one not starting with the expected prefix returns false; for
		/// example, "image" accepts "image/png".
		/// </summary>
		private async Task<bool> DownloadFile(string url, string filename, string exceptedMime)
		{
			bool result = true;

			if (!File.Exists(filename))
			{
				try
				{
					using (HttpClient httpClient = UrlHelper.CreateHttpClient(5000, true, ""))
					using (HttpResponseMessage response = await httpClient.GetAsync(url).ConfigureAwait(false))
					{
						if (!response.IsSuccessStatusCode)
						{
							result = false;
						}
						else
						{
							string mime = UrlHelper.GetContentType(response);

							if (string.IsNullOrWhiteSpace(mime) || !mime.StartsWith(exceptedMime, StringComparison.OrdinalIgnoreCase))
							{
								result = false;
							}
							else
							{
								// Read and save media
								byte[] data = await response.Content.ReadAsByteArrayAsync().ConfigureAwait(false);

								// The whole body is buffered in memory and written in one call.
								File.WriteAllBytes(filename, data);
							}
						}
					}
				}
				catch(System.Exception ex)
				{
					result = false;

					LogHelper.Debug(nameof(DownloadFile), ex.Message, false);
				}
			}

			return result;
		}

		/// <summary>
		/// Returns the path actually written, or empty when the folder cannot be created or the
		/// copy fails.
		/// </summary>
		private string CopyFile(string sourceFilename, string targetFolder, string targetFilename)
		{
			string destFilename = Path.Combine(targetFolder, targetFilename);

			try
			{
				if (!Directory.Exists(targetFolder))
				{
					Directory.CreateDirectory(targetFolder);
				}
			}
			catch (System.Exception ex)
			{
				LogHelper.Error(MethodInfo.GetCurrentMethod().Name + " - CreateDirectory", ex.Message + " - " + targetFolder);
				destFilename = string.Empty;
			}

			if (!string.IsNullOrWhiteSpace(destFilename))
			{
				string extension = Path.GetExtension(targetFilename);
				string fileOnly = Path.GetFileNameWithoutExtension(targetFilename);

				try
				{
					int counter = 1;

					// Appends a counter until the name is free. If "photo.jpg" and "photo(1).jpg"
					// exist, the copy becomes "photo(2).jpg".
					while (File.Exists(destFilename))
					{
						string name = string.Format("{0}({1})", fileOnly, counter++);
						destFilename = Path.Combine(targetFolder, name + extension);
					}

					File.Copy(sourceFilename, destFilename, true);
				}
				catch (System.Exception ex)
				{
					LogHelper.Error(MethodInfo.GetCurrentMethod().Name + " - File", ex.Message + " - " + destFilename);
					destFilename = string.Empty;
				}
			}

			return destFilename;
		}

        /// <summary>
        /// Downloads into a temporary file named by ConversationHelper for this URL, with ".gif"
        /// appended for GIFs. Returns that path, or empty when the download fails or the content is
        /// not an image.
        /// </summary>
        internal async Task<string> DownloadImage(string url, bool isGif)
		{
			string result = await Task.Run(async () =>
			{

				ConversationHelper ch = new ConversationHelper(true);
				string filename = ch.CreateUriTempFilename(url, isGif ? ".gif" : string.Empty);

				bool res = await DownloadFile(url, filename, "image").ConfigureAwait(false);

				if (!res)
				{
					filename = string.Empty;
				}

				return filename;
			}).ConfigureAwait(false);
            return result;
		}

		/// <summary>
		/// Matches the MIME prefix without regard to case. Empty, null or unmatched types fall back
		/// to File.
		/// </summary>
		internal MessageType GetMediaType(string mimeType)
		{
			MessageType fileType = MessageType.File;

			if (!string.IsNullOrWhiteSpace(mimeType))
			{
				if (mimeType.StartsWith("audio/", StringComparison.OrdinalIgnoreCase))
				{
					fileType = MessageType.Audio;
				}
				else
				if (mimeType.StartsWith("video/", StringComparison.OrdinalIgnoreCase))
				{
					fileType = MessageType.Video;
				}
				else
				if (mimeType.StartsWith("image/", StringComparison.OrdinalIgnoreCase))
				{
					fileType = MessageType.Picture;
				}
			}

			return fileType;
		}

		/// <summary>
		/// Fire-and-forget profile load on the thread pool: circle crop, placeholder on an empty
		/// value or failure, and no downsampling.
		/// </summary>
		internal async void SetProfileImageAsync(ImageView imageControl, string dataOrUrl, UserImageType userType = UserImageType.User,
											int circleBorder = 0, string circleBorderColor = "")
		{
			await Task.Run(async () =>
			{
				await SetImageAsync(imageControl, dataOrUrl, 0, 0, 0, false, true, circleBorder,
				circleBorderColor, true, userType).ConfigureAwait(false);
			}).ConfigureAwait(false);
		}

		/// <summary>
		/// Synchronous counterpart with optional downsampling; always circular and always with a
		/// placeholder.
		/// </summary>
		internal void SetProfileImage(ImageView imageControl, string dataOrUrl, UserImageType userType = UserImageType.User,
									  int circleBorder = 0, string circleBorderColor = "", int width = 0, int height = 0)
		{
			this.SetImage(imageControl, dataOrUrl, width, height, 0, false, true, circleBorder,
					 circleBorderColor, true, userType);
		}

		internal async Task SetImageAsync(ImageView imageControl, string dataOrUrl, int width = 0, int height = 0, double blurFactor = 0,
											 bool blur = false, bool circle = false, int circleBorder = 0, string circleBorderColor = "",
											 bool withPlaceholder = false, UserImageType userType = UserImageType.User)
		{
			await Task.Run(async () =>
			{
				try
				{
					// "-" is treated like an empty value. Without withPlaceholder the view is left
					// unchanged.
					if (string.IsNullOrWhiteSpace(dataOrUrl) || dataOrUrl == "-")
					{
						if (withPlaceholder)
						{
							await this.SetPlaceholderAsync(imageControl, userType, circleBorder, circleBorderColor).ConfigureAwait(false);
						}
					}
					else
					{
						FFImageLoading.Work.TaskParameter taskParameter = GetImageParameter(dataOrUrl, width, height, blurFactor, blur, circle, circleBorder, circleBorderColor);

						// The error callback shows the placeholder only when withPlaceholder is
						// set; otherwise a failed load leaves the view as it was.
						taskParameter = taskParameter.Error(async delegate (Exception e)
						{
							if (withPlaceholder)
							{
								await this.SetPlaceholderAsync(imageControl, userType, circleBorder, circleBorderColor).ConfigureAwait(false);
							}
						});

						await taskParameter.IntoAsync(imageControl).ConfigureAwait(false);
					}
				}
				catch
				{
				}
			}).ConfigureAwait(false);
		}

		internal void SetImage(ImageView imageControl, string dataOrUrl, int width = 0, int height = 0, double blurFactor = 0,
											   bool blur = false, bool circle = false, int circleBorder = 0, string circleBorderColor = "",
											   bool withPlaceholder = false, UserImageType userType = UserImageType.User)
		{

			try
			{
				if (string.IsNullOrWhiteSpace(dataOrUrl) || dataOrUrl == "-")
				{
					if (withPlaceholder)
					{
						this.SetPlaceholder(imageControl, userType, circleBorder, circleBorderColor);
					}
				}
				else
				{
					FFImageLoading.Work.TaskParameter taskParameter = GetImageParameter(dataOrUrl, width, height, blurFactor, blur, circle, circleBorder, circleBorderColor);

					taskParameter = taskParameter.Error(delegate (Exception e)
					{
						if (withPlaceholder)
						{
							this.SetPlaceholder(imageControl, userType, circleBorder, circleBorderColor);
						}
					});

					// Into starts the load and returns without waiting; errors reach the callback
					// above.
					taskParameter.Into(imageControl);
				}
			}
			catch
			{
			}
		}

		/// <summary>
		/// An empty value or "-" yields the round user placeholder instead. Any load failure
		/// returns null.
		/// </summary>
		internal async Task<Bitmap> GetRoundedBitmapFromUrl(string dataOrUrl, int width = 0, int height = 0)
        {
			Bitmap result = await Task.Run(async () =>
			{
				Bitmap bitmap = null;

				FFImageLoading.Work.TaskParameter taskParameter = null;

				if (!string.IsNullOrWhiteSpace(dataOrUrl) && dataOrUrl != "-")
                {
					taskParameter = GetImageParameter(dataOrUrl, width, height, 0, false, true, 0, string.Empty);
                }

				if (taskParameter == null)
                {
					taskParameter = GetPlaceholderParamter(UserImageType.User, 0, string.Empty);
				}

				if (taskParameter != null)
                {
					bitmap = await this.GetRoundedBitmap(taskParameter).ConfigureAwait(false);
				}

				return bitmap;
			}).ConfigureAwait(false);

			return result;
		}

		internal void SetFileImage(ImageView imageControl, string filename)
		{
			if (!string.IsNullOrWhiteSpace(filename))
			{
				try
				{
					// Loads the file with no size limit, transformation or retry settings.
					TaskParameter taskParameter = ImageService.Instance.LoadFile(filename);
					taskParameter.Into(imageControl);
				}
				catch
				{
				}
			}
		}

		/// <summary>
		/// Stores the mode and activity before showing the camera/gallery menu, because the
		/// callbacks read them only after the user picks. A second call before a pick finishes
		/// overwrites them.
		/// </summary>
		internal void GetProfileOrCoverImage(bool profile, Activity activity)
		{
			this.profile = profile;
			MessagesHelper mh = new MessagesHelper();
			this.activity = activity;

			mh.CreateCutMenu(activity, this.TakePictureFromCamera, this.TakePictureFromGallery);
		}
		#endregion

		#region other static utilities

		/// <summary>
		/// Reads the first 11 bytes, the amount the byte overload indexes. Shorter, missing or
		/// unreadable files give Unknown.
		/// </summary>
		static internal ImageType GetFileImageTypeFromHeader(string filename)
		{
			ImageType result = ImageType.Unknown;

			if (File.Exists(filename))
			{
				byte[] imageHeader = null;

				try
				{
					using (FileStream fileStream = File.OpenRead(filename))
					{
						if (fileStream.Length < 11)
						{
							return ImageType.Unknown;
						}

						imageHeader = new byte[11];
						fileStream.Read(imageHeader, 0, 11);
					}
				}
				catch
				{
					imageHeader = null;
				}

				if (imageHeader != null)
				{
					result = GetFileImageTypeFromHeader(imageHeader);
				}
			}

			return result;
		}

        /// <summary>
        /// Expects at least 11 bytes, since the JPEG check reads up to index 10; a shorter array
        /// can throw IndexOutOfRangeException. Signatures are tested in the order JPEG, PNG, GIF,
        /// BMP, TIFF.
        /// </summary>
        static internal ImageType GetFileImageTypeFromHeader(byte[] headerBytes)
		{
			if (headerBytes != null)
			{
				if (headerBytes[0] == 0xFF && headerBytes[1] == 0xD8)
				{
					// A JPEG is recognized only when the start marker is followed by the JFIF or
					// Exif letters at bytes 6 to 9 and a zero at byte 10; other JPEG layouts fall
					// through to Unknown.
					if (headerBytes[6] == (byte)'J' && headerBytes[7] == (byte)'F' && headerBytes[8] == (byte)'I' && headerBytes[9] == (byte)'F'
						|| headerBytes[6] == (byte)'E' && headerBytes[7] == (byte)'x' && headerBytes[8] == (byte)'i' && headerBytes[9] == (byte)'f')
					{
						if (headerBytes[10] == 0)
						{
							return ImageType.JPEG;
						}
					}
				}

				if (headerBytes[0] == 0x89 && headerBytes[1] == 0x50 && headerBytes[2] == 0x4E && headerBytes[3] == 0x47 && headerBytes[4] == 0x0d && headerBytes[5] == 0x0A && headerBytes[6] == 0x1a && headerBytes[7] == 0x0A)
				{
					return ImageType.PNG;
				}

				if (headerBytes[0] == 0x47 && headerBytes[1] == 0x49 && headerBytes[2] == 0x46)
				{
					return ImageType.GIF;
				}

				if (headerBytes[0] == 0x42 && headerBytes[1] == 0x4D)
				{
					return ImageType.BMP;
				}

				if ((headerBytes[0] == 0x49 && headerBytes[1] == 0x49 && headerBytes[2] == 0x2A && headerBytes[3] == 0x0) ||
					 (headerBytes[0] == 0x4D && headerBytes[1] == 0x4D && headerBytes[2] == 0x0 && headerBytes[3] == 0x2A))
				{
					return ImageType.TIFF;
				}
			}

			return ImageType.Unknown;
		}

		/// <summary>
		/// Returns the size unchanged when it already fits, so it never enlarges. Otherwise one
		/// side is set to the bound and the other is derived from the image's aspect ratio.
		/// </summary>
		static internal Dimension CalculateDimensions(int currentWidth, int currentHeight, int maxWidth, int maxHeight)
		{
			Dimension result = new Dimension { Width = currentWidth, Height = currentHeight };

			if (currentWidth > maxWidth || currentHeight > maxHeight)
			{
				result.Width = maxWidth;
				result.Height = maxHeight;

				float maxRatio = (float)maxWidth / (float)maxHeight;
				float currentRatio = (float)currentWidth / (float)currentHeight;

				// Example: 2000x1000 into 800x600. The bounds are wider than tall, so width
				// becomes 600 × 2 = 1200 and height 600. Width exceeds 800, so ratio is 0.667 and
				// the result is 800x400.
				if (maxRatio > 1)
				{
					result.Width = (int)(maxHeight * currentRatio);
				}
				else
				{
					// Example: 2000x1000 into 600x800. Height becomes 600 / 2 = 300 and width 600;
					// both fit, so the result is 600x300.
					result.Height = (int)(maxWidth / currentRatio);
				}

				float ratio = 0;

				if (result.Width > maxWidth)
				{
					ratio = (float)maxWidth / (float)result.Width;
				}
				else if (result.Height > maxHeight)
				{
					ratio = (float)maxHeight / (float)result.Height;
				}

				// ratio stays 0 when the first pass already fits, and the result is kept as is.
				if (ratio != 0)
				{
					result.Width = Convert.ToInt32(result.Width * ratio);
					result.Height = Convert.ToInt32(result.Height * ratio);
				}
			}

			return result;
		}

		/// <summary>
		/// The MIME subtype is the enum name in lower case, so JPEG gives
		/// "data:image/jpeg;base64,". Null bytes or Unknown give an empty string.
		/// </summary>
		static internal string GetImageAsBase64(byte[] imageBytes, ImageType imageType)
		{
			string result = string.Empty;

			if (imageBytes != null && imageType != ImageType.Unknown)
			{
				try
				{
					result = "data:image/" + imageType.ToString().ToLower() + ";base64," + Convert.ToBase64String(imageBytes);
				}
				catch
				{
					result = string.Empty;
				}
			}

			return result;
		}
		#endregion

		/// <summary>
		/// The type is taken from the header, not the extension. Unknown types and unreadable files
		/// give an empty string.
		/// </summary>
		static internal string GetFileImageAsBase64(string filename)
		{
			string result = string.Empty;
			ImageType imageType = GetFileImageTypeFromHeader(filename);

			if (imageType != ImageType.Unknown)
			{
				byte[] bytes;

				try
				{
					bytes = File.ReadAllBytes(filename);
				}
				catch
				{
					bytes = null;
				}

				result = GetImageAsBase64(bytes, imageType);
			}

			return result;
		}
	}
}
