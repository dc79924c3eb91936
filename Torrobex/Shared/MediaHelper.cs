/*
 * Converts between message and media types, formats file sizes, and builds the gallery views from
 * the device's public Pictures and Movies folders. GetGalleryMedias scans both trees on each call
 * and sorts the result newest first. GetFolderList and GetSortedGalleryMedias each run that scan
 * on a pool thread and rely on its order: the first to pick each folder's newest item, the second
 * so that MediaSort's groups come out newest first. The ALLVIDEOS and ALLIMAGES markers serve as
 * folder paths for the combined entries and are matched again by GetSortedGalleryMedias.
 */
using Torrobex.Communication;
using Torrobex.Logs;
using System.IO;
using System.Linq;
using System.Collections.Generic;
using System.Threading.Tasks;
using Environment = Android.OS.Environment;

namespace Torrobex.Shared
{
    internal class MediaHelper
    {
        /// <summary>
        /// Marker paths for the combined entries; GetSortedGalleryMedias compares folderPath
        /// against these before treating it as a directory.
        /// </summary>
        internal static readonly string ALLVIDEOS = "~ALLVIDEOS~";
        internal static readonly string ALLIMAGES = "~ALLIMAGES~";

        /// <summary>
        /// Message types with no media counterpart, such as Text, fall back to MediaType.File.
        /// </summary>
        internal static MediaType MessageToMediaType(MessageType typeToConvert)
        {
            switch (typeToConvert)
            {
                case MessageType.File:
                    return MediaType.File;
                case MessageType.Audio:
                    return MediaType.Audio;
                case MessageType.Video:
                    return MediaType.Video;
                case MessageType.Picture:
                    return MediaType.Image;
            }
            return MediaType.File;
        }
        /// <summary>
        /// Not a plain inverse: a media type outside the four listed, for example Group, maps to
        /// MessageType.Text, whereas an unlisted message type maps to File.
        /// </summary>
        internal static MessageType MediaToMessageType(MediaType typeToConvert)
        {
            switch (typeToConvert)
            {
                case MediaType.File:
                    return MessageType.File;
                case MediaType.Audio:
                    return MessageType.Audio;
                case MediaType.Video:
                    return MessageType.Video;
                case MediaType.Image:
                    return MessageType.Picture;
            }
            return MessageType.Text;
        }

        /// <summary>
        /// Returns an empty string for a blank or missing path. When reading the file fails, the
        /// error is logged and an empty string is returned as well.
        /// </summary>
        internal static string GetFileSize(string filename)
        {
            string result = string.Empty;
            try
            {
                if (!string.IsNullOrWhiteSpace(filename) && File.Exists(filename))
                {
                    FileInfo fileInfo = new FileInfo(filename);
                    result = GetFileSize(fileInfo.Length);
                }
            }
            catch (System.Exception ex)
            {
                result = string.Empty;
                LogHelper.Error("GetFileSize", ex.Message);
            }
            return result;
        }

        /// <summary>
        /// Divides by 1024 per step and moves one unit up. For example, 1536 becomes 1.5 with order
        /// 1 and is formatted with one decimal as "1.5 kB", using the current culture's separator.
        /// Values under 1024, including zero and negatives, stay in bytes, so 0 gives "0.0 B".
        /// </summary>
        internal static string GetFileSize(long filesize)
        {
            string[] Sizes = { "B", "kB", "MB", "GB", "TB" };
            double len = filesize;
            int order = 0;
            while (len >= 1024 && ++order < Sizes.Length)
            {
                len /= 1024;
            }
            return string.Format("{0:N1} {1}", len, Sizes[order]);
        }

        /// <summary>
        /// The device's images and videos, newest first: the files in the public Pictures and
        /// Movies folders and their subfolders.
        /// </summary>
        private static List<GalleryItem> GetGalleryMedias()
        {
            var result = new List<GalleryItem>();
            foreach (string type in new[] { Environment.DirectoryPictures, Environment.DirectoryMovies })
            {
                string root = Environment.GetExternalStoragePublicDirectory(type).AbsolutePath;
                // A missing public folder is skipped, since EnumerateFiles would throw for a
                // directory that does not exist.
                if (!Directory.Exists(root)) continue;
                foreach (string file in Directory.EnumerateFiles(root, "*", SearchOption.AllDirectories))
                {
                    string mimeType = MimeTypes.GetMimeType(file);
                    MediaType mediaType = mimeType.StartsWith("image/") ? MediaType.Image : mimeType.StartsWith("video/") ? MediaType.Video : MediaType.File;
                    // The MIME prefix decides the kind, and anything neither image nor video is
                    // dropped. TimeTicks is the file's last write time in UTC ticks, which
                    // MediaSort converts back to a local date.
                    if (mediaType != MediaType.File)
                        result.Add(new GalleryItem { MediaType = mediaType, Type = MediaToMessageType(mediaType), TimeTicks = File.GetLastWriteTimeUtc(file).Ticks, Media = new MediaItem { Filename = file, Original = Path.GetFileName(file) } });
                }
            }
            return result.OrderByDescending(m => m.TimeTicks).ToList();
        }

        /// <summary>
        /// The combined videos and images entries (when there are any), then one entry a folder
        /// holding media, each shown with its newest item.
        /// </summary>
        internal Task<List<MediaFolder>> GetFolderList(string allVideos, string allImages)
        {
            // Scans on a pool thread. Any combined entries come first, videos before images.
            return Task.Run(() =>
            {
                var medias = GetGalleryMedias();
                var result = new List<MediaFolder>();
                // Because medias is newest first, Find returns the newest video or image as that
                // entry's Latest.
                foreach (var (path, name, type) in new[] { (ALLVIDEOS, allVideos, MediaType.Video), (ALLIMAGES, allImages, MediaType.Image) })
                    if (medias.Find(m => m.MediaType == type) is GalleryItem latest)
                        result.Add(new MediaFolder { Folderpath = path, Foldername = name, Latest = latest });
                // GroupBy keeps the source order, so folders come ordered by their newest item and
                // folder.First() is each folder's newest. Foldername is the last segment of the
                // directory path.
                foreach (var folder in medias.GroupBy(m => Path.GetDirectoryName(m.Media.Filename)))
                    result.Add(new MediaFolder { Folderpath = folder.Key, Foldername = Path.GetFileName(folder.Key), Latest = folder.First() });
                return result;
            });
        }

        /// <summary>
        /// The images and videos of one folder (or all of one kind for the combined entries),
        /// grouped by MediaSort.
        /// </summary>
        internal Task<MediaLists> GetSortedGalleryMedias(string folderPath, string thisWeek, string thisMonth, string lastMonth)
        {
            // Rescans the device on each call instead of reusing the scan made for the folder
            // list.
            return Task.Run(() =>
            {
                var result = new MediaLists();
                var mediaSort = new MediaSort(thisWeek, thisMonth, lastMonth);
                // Separate counters, because videos and pictures go to separate lists and each
                // list numbers its group positions on its own.
                int indexV = 0, indexP = 0;
                foreach (GalleryItem media in GetGalleryMedias())
                {
                    // The marker paths select by kind across all folders. Any other path matches
                    // only files directly in that directory, not in its subfolders, because
                    // GetDirectoryName gives the immediate parent.
                    bool inFolder = folderPath == ALLVIDEOS ? media.MediaType == MediaType.Video : folderPath == ALLIMAGES ? media.MediaType == MediaType.Image : Path.GetDirectoryName(media.Media.Filename) == folderPath;
                    if (inFolder && media.MediaType == MediaType.Video)
                        MediaSort.AddMediaToList(result.Videos, mediaSort.GetSortString(media.TimeTicks), media, ref indexV);
                    else if (inFolder)
                        MediaSort.AddMediaToList(result.Pictures, mediaSort.GetSortString(media.TimeTicks), media, ref indexP);
                }
                return result;
            });
        }
    }
}
