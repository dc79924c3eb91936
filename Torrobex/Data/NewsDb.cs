/*
 * Stores news items in the NEWS table and reads them back. SaveNews adds only items whose ID is
 * not yet stored. GetUnreadedNews joins every row with READED = 0 into one dated text and reports
 * the highest ID it saw. MarkAsReaded takes that ID and flags that row and every lower one. Each
 * method opens its own SqliteDatabase.
 */
using System;
using System.Collections.Generic;
using System.Threading.Tasks;

using Torrobex.Communication;

namespace Torrobex.Data {
	internal class NewsMessage {
		internal int LastId { get; set; }

		internal string Text { get; set; }
	}

	internal class NewsDb {
		internal static async Task<int> GetLastNewsId() {
			int returnValue = 0;
			using (SqliteDatabase database = new SqliteDatabase()) {
				returnValue = await database.ExecuteScalarAsync<int>("NEWS", "MAX(ID)", null).ConfigureAwait(false);
			}

			return returnValue;
		}

		internal static async void SaveNews(List<News> news) {
			using (SqliteDatabase database = new SqliteDatabase()) {
				Dictionary<string, object> values = new Dictionary<string, object>();
				foreach (News newNews in news) {
					// values is cleared on each pass so the previous item's columns never reach
					// this item's COUNT query.
					values.Clear();
					values.Add("ID", newNews.Id);

					// Insert only when no row has this ID yet, so items saved earlier are skipped
					// rather than duplicated.
					bool insert = await database.ExecuteScalarAsync<int>("NEWS", "COUNT(*)", values).ConfigureAwait(false) <= 0;
					if (insert) {
						values.Add("NEWSTEXT", newNews.Text);
						values.Add("TIMETICKS", newNews.TimeTicks);

						await database.InsertAsync("NEWS", values).ConfigureAwait(false);
					}
				}
			}
		}

		internal static async Task<NewsMessage> GetUnreadedNews() {
			NewsMessage result = new NewsMessage();
			using (SqliteDatabase database = new SqliteDatabase()) {
				List<News> newsList = await database.SelectAsync<News>("NEWS", new HashSet<string>() { "ID", "TIMETICKS", "NEWSTEXT AS TEXT" }, new Dictionary<string, object>() { { "READED", 0 } }).ConfigureAwait(false);
				if (!database.HasError && newsList?.Count > 0) {
					foreach (News news in newsList) {
						if (news.Id > result.LastId) {
							result.LastId = news.Id;
						}

						// The first entry gets one leading line break and later ones a blank line
						// before them, e.g. two items give
						// "\r\n<date>\r\n\r\n<text1>\r\n\r\n<date>\r\n\r\n<text2>".
						result.Text += string.IsNullOrWhiteSpace(result.Text) ? "\r\n" : "\r\n\r\n";
						result.Text += new DateTime(news.TimeTicks).ToLocalTime().ToShortDateString() + "\r\n\r\n" + news.Text;
					}
				}
			}

			return result;
		}

		internal static async void MarkAsReaded(int lastId) {
			// A lastId of 0, which is what an empty unread result carries, leaves every row
			// untouched.
			if (lastId > 0) {
				using (SqliteDatabase database = new SqliteDatabase()) {
					await database.ExecuteRawSQLAsync($"UPDATE NEWS SET READED=1 WHERE ID<={lastId}");
				}
			}
		}
	}
}
