using Torrobex.Communication;
using Torrobex.Logs;
using System.IO;

namespace Torrobex.Shared
{
    internal class MediaHelper
    {
        internal static readonly string ALLVIDEOS = "~ALLVIDEOS~";
        internal static readonly string ALLIMAGES = "~ALLIMAGES~";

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
            // Types that are not media fall back to File.
            return MediaType.File;
        }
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
            // Types without a matching message type fall back to Text.
            return MessageType.Text;
        }

        /// <summary>
        /// Returns an empty string when the file is missing, the name is blank, or reading it
        /// fails.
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

        internal static string GetFileSize(long filesize)
        {
            string[] Sizes = { "B", "kB", "MB", "GB", "TB" };
            double len = filesize;
            int order = 0;
            // ++order stops at TB, so larger sizes are shown in TB; for example, 1536 gives "1.5
            // kB".
            while (len >= 1024 && ++order < Sizes.Length)
            {
                len /= 1024;
            }
            // N1 uses the current culture, so the decimal separator depends on the locale.
            return string.Format("{0:N1} {1}", len, Sizes[order]);
        }
    }
}
