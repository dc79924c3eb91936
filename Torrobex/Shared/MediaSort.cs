/*
 * Assigns gallery items to display groups by date and inserts a header item before the first
 * member of each group. The constructor fixes today's date, the previous month and the current
 * week number from the current culture. A long-lived instance therefore keeps grouping relative to
 * the day it was created. GetSortString yields the label and AddMediaToList appends the item under
 * it, so items must arrive newest first for each label's members to stay together.
 */
using System;
using System.Collections.Generic;
using System.Globalization;

namespace Torrobex.Shared
{
    internal class MediaSort
    {
        private readonly DateTime today;
        private readonly string thisWeek;
        private readonly string thisMonth;
        private readonly string lastMonth;
        private readonly int thisWeekNumber;
        private readonly DateTimeFormatInfo dtf;
        private readonly DateTime lastMonthToday;
        internal MediaSort(string thisWeek, string thisMonth, string lastMonth)
        {
            this.today = DateTime.Today;
            this.thisWeek = thisWeek;
            this.thisMonth = thisMonth;
            this.lastMonth = lastMonth;
            this.lastMonthToday = today.AddMonths(-1);
            this.dtf = System.Globalization.DateTimeFormatInfo.CurrentInfo;
            this.thisWeekNumber = dtf.Calendar.GetWeekOfYear(DateTime.Today, dtf.CalendarWeekRule, dtf.FirstDayOfWeek);
        }
        /// <summary>
        /// The group a media item falls in by its time: this week, this month, last month, or its
        /// month and year.
        /// </summary>
        internal string GetSortString(long timeTicks)
        {
            var date = new DateTime(timeTicks, DateTimeKind.Utc).ToLocalTime().Date;
            // Checked first, so an item in the current week is labelled thisWeek even when the
            // week began in the previous month.
            if (date.Year == today.Year && dtf.Calendar.GetWeekOfYear(date, dtf.CalendarWeekRule, dtf.FirstDayOfWeek) == thisWeekNumber)
                return thisWeek;
            if (date.Year == today.Year && date.Month == today.Month)
                return thisMonth;
            // AddMonths(-1) handles the year change: in January, items from December of the
            // previous year map to lastMonth.
            if (date.Year == lastMonthToday.Year && date.Month == lastMonthToday.Month)
                return lastMonth;
            return $"{dtf.GetMonthName(date.Month)} {date.Year}";
        }

        internal static void AddMediaToList(List<GalleryItem> mediaList, string groupString, GalleryItem media, ref int groupCount)
        {
            // Items from GetGalleryMedias carry no Name, so only a header matches. For example,
            // two this-week videos then one this-month video give header, 0, 1, header, 0.
            GalleryItem lastMediaPhoto = mediaList.Find(g => g.Name == groupString);
            if (lastMediaPhoto != null)
            {
                groupCount++;
            }
            else
            {
                groupCount = 0;
                mediaList.Add(new GalleryItem() { Name = groupString, MediaType = MediaType.Group });
            }
            media.GroupPosition = groupCount;
            mediaList.Add(media);
        }
    }
}
