/*
 * Starts the device camera for a photo or a video and hands the captured file to subscribers of
 * OnMediaResult. The Start methods check that capture is supported and otherwise show a message.
 * The capture methods are async void, so the caller returns at once and the result arrives only
 * through the event. Before the event fires, SaveToGallery copies the file to the device gallery
 * when the save-recorded-to-album setting is on; its default passed here is off.
 */
using Torrobex.Common;
using Torrobex.Data;
using Torrobex.UI;
using System;
using System.Threading.Tasks;
using Xamarin.Essentials;

namespace Torrobex.Shared
{
    internal class MediaDevices
    {
        internal delegate void MediaResultEvent(FileResult File, MediaType FileType);
        internal event MediaResultEvent OnMediaResult;

        /// <summary>
        /// Fire-and-forget: ConfigureAwait(true) resumes on the captured context, so OnMediaResult
        /// is raised there after the optional gallery copy has finished or failed.
        /// </summary>
        private async void TakeVideo()
        {
            FileResult FileSummary = null;
            try
            {
                FileSummary = await MediaPicker.CaptureVideoAsync().ConfigureAwait(true);
                await SaveToGallery(FileSummary, MediaType.Video);
            }
            catch (Exception)
            {
                // A failed capture raises no event; a failed gallery copy still reports the capture.
            }
            if (FileSummary != null)
            {
                OnMediaResult?.Invoke(FileSummary, MediaType.Video);
            }
        }

        private async void TakePhoto()
        {
            FileResult FileSummary = null;
            try
            {
                FileSummary = await MediaPicker.CapturePhotoAsync().ConfigureAwait(true);
                await SaveToGallery(FileSummary, MediaType.Image);
            }
            catch (Exception)
            {
                // A failed capture raises no event; a failed gallery copy still reports the capture.
            }
            if (FileSummary != null)
            {
                OnMediaResult?.Invoke(FileSummary, MediaType.Image);
            }
        }

        /// <summary>
        /// A null file does nothing. The setting is read on every call, so a change applies to the
        /// next capture.
        /// </summary>
        private async Task SaveToGallery(FileResult File, MediaType fileType)
        {
            if (File != null)
            {
                if (await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.SAVERECORDEDTOALBUM, false))
                {
                    ImageFileUIHelper imgHelper = new ImageFileUIHelper();
                    await imgHelper.CopyToGallery(File.FullPath, File.FileName, fileType);
                }
            }
        }

        internal void StartVideoCamera()
        {
            // When capture is unsupported no event is raised; the user only sees the no-camera
            // message.
            if (MediaPicker.IsCaptureSupported)
            {
                TakeVideo();
            }
            else
            {
                MessagesHelper msg = new MessagesHelper();
                msg.ShowNoCameraAppInstalled();
            }
        }
        internal void StartPhotoCamera()
        {
            if (MediaPicker.IsCaptureSupported)
            {
                TakePhoto();
            }
            else
            {
                MessagesHelper msg = new MessagesHelper();
                msg.ShowNoCameraAppInstalled();
            }
        }
    }
}
