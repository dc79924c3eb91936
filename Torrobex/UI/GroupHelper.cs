/*
 * Renders an icon drawable to a square PNG and returns it as an already completed stream task, the
 * form the image views pass to FFImageLoading's LoadStream.
 */
using System;
using System.IO;
using System.Threading.Tasks;
using Android.App;
using Android.Content;
using Android.Graphics;
using Android.Util;
using Android.Widget;
using FFImageLoading;
using FFImageLoading.Transformations;
using Com.Elretia.Iconics;
using Com.Elretia.Typeface;
using Torrobex.Common;

namespace Torrobex.UI {
    class GroupHelper {
        internal static Task<Stream> ImageStream(IconicsDrawable image, int checkSize)
        {
            image.SizeXPx = checkSize;
            image.SizeYPx = checkSize;
            // Padding is the size divided by 4.5; a 90px size gives 20px on each side.
            image.PaddingPx = Convert.ToInt32((double)checkSize / 4.5);
            byte[] arr;
            var bmp = image.ToBitmap();
            using (var memory = new MemoryStream())
            {
                bmp.Compress(Bitmap.CompressFormat.Png, 100, memory);
                arr = memory.ToArray();
            }
            // The task is completed before it is returned, with a new MemoryStream over the PNG
            // bytes as its result.
            var taskCompletionSource = new TaskCompletionSource<Stream>();
            taskCompletionSource.TrySetResult(new MemoryStream(arr));
            return taskCompletionSource.Task;
        }
    }
}
