/*
 * Keeps typed settings in the SETTINGS table. Each row is addressed by ID, an optional SUBID and
 * NAME, and holds its value in one of STRINGVALUE, BOOLVALUE, INTEGERVALUE or NUMERICVALUE. The
 * per-type setters all go through SetValueAsync and the getters through GetValue or GetValueAsync,
 * and both paths build their keys with CreateQueryParams so reads and writes match the same rows.
 * The Global variants fix ID to GLOBALSETTINGSID with no SUBID. Every call opens and disposes its
 * own SqliteDatabase, and reads fall back to a caller-supplied default unless exactly one row
 * matches.
 */
using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using Torrobex.Shared;
using static Torrobex.Data.ObjectReader;

namespace Torrobex.Data {
	internal class SettingsDb {
		internal static readonly string DEFAULTSENDLIFEMINUTES = "60";

		internal static readonly string ROMID = "ROMID";
		internal static readonly string LOCKAPP = "LOCKAPP";
		internal static readonly string APPRATED = "APPRATED";
		internal static readonly string APPSTYLE = "APPSTYLE";
		internal static readonly string APPCOLOR = "APPCOLOR";
		internal static readonly string LIFETIME = "LIFETIME";
		internal static readonly string USEEDITOR = "USEEDITOR";
		internal static readonly string IGNOREDND = "IGNOREDND";
		internal static readonly string COVERIMAGE = "COVERIMAGE";
		internal static readonly string CANSHOWADS = "CANSHOWADS";
		internal static readonly string SENDREADED = "SENDREADED";
		internal static readonly string ALLOWSHARE = "ALLOWSHARE";
		internal static readonly string APPVERSION = "APPVERSION";
		internal static readonly string DOUBLEOPTIN = "DOUBLEOPTIN";
		internal static readonly string SINGLECOLOR = "SINGLECOLOR";

		/// <summary>
		/// Every Global* method passes this ID together with an empty subId, so global settings all
		/// sit under this one ID.
		/// </summary>
		internal static readonly string GLOBALSETTINGSID = "GLOBAL";
		internal static readonly string READEDSOUND = "READEDSOUND";
		internal static readonly string RECORDSOUND = "RECORDSOUND";
		internal static readonly string SENDEDSOUND = "SENDEDSOUND";
		internal static readonly string PROFILENAME = "PROFILENAME";
		internal static readonly string SHOWLASTSEEN = "SHOWLASTSEEN";
		internal static readonly string PROFILEIMAGE = "PROFILEIMAGE";
		internal static readonly string INCOMINGSOUND = "INCOMINGSOUND";
		internal static readonly string CURRENTACCOUNT = "CURRENTACCOUNT";
		internal static readonly string LASTUPDATECHECK = "LASTUPDATECHECK";
		internal static readonly string SHOWINDIRECTORY = "SHOWINDIRECTORY";
		internal static readonly string SHOWCALLHISTORY = "SHOWCALLHISTORY";
		internal static readonly string USEPROFILEIMAGE = "USEPROFILEIMAGE";
		internal static readonly string USERCALLPOPOUT = "USERCALLPOPOUT";
		internal static readonly string SENDLIFEMINUTES = "SENDLIFEMINUTES";
		internal static readonly string INTROALWAYSSHOWN = "INTROALWAYSSHOWN";
		internal static readonly string TONECALLRINGTONE = "TONECALLRINGTONE";
		internal static readonly string KEEPALIVEENABLED = "KEEPALIVEENABLED";
		internal static readonly string DELETEOWNLIFETIME = "DELETEOWNLIFETIME";
		internal static readonly string SHOWNOTIFICATIONS = "SHOWNOTIFICATIONS";
		internal static readonly string CHATWLANDATAUSAGE = "CHATWLANDATAUSAGE";
		internal static readonly string SAVERECEIVEDTOALBUM = "SAVERECEIVEDTOALBUM";
		internal static readonly string SAVERECORDEDTOALBUM = "SAVERECORDEDTOALBUM";
		internal static readonly string CHATMOBILEDATAUSAGE = "CHATMOBILEDATAUSAGE";
		internal static readonly string CHATROAMINGDATAUSAGE = "CHATROAMINGDATAUSAGE";
		/// <summary>
		/// These five are format templates with a {0} slot rather than finished names, so the slot
		/// has to be filled before they can serve as a valueName.
		/// </summary>
		internal static readonly string SHOWWHATNOTIFICATIONS = "SHOW{0}NOTIFICATIONS";
		internal static readonly string PLAYWHATNOTIFICATIONS = "PLAY{0}NOTIFICATIONS";
		internal static readonly string TONEWHATNOTIFICATIONS = "TONE{0}NOTIFICATIONS";
		internal static readonly string LIGHTWHATNOTIFICATIONS = "LIGHT{0}NOTIFICATIONS";
		internal static readonly string VIBRATEWHATNOTIFICATIONS = "VIBRATE{0}NOTIFICATIONS";

		/// <summary>
		/// Builds the row from the key columns plus the single value column named by fieldName.
		/// InsertOrUpdateAsync then matches on the same keys from CreateQueryParams, so writing a
		/// setting again targets its existing row instead of adding another. A blank or whitespace
		/// subId leaves SUBID out of both the row and the match.
		/// </summary>
		static async Task SetValueAsync(string id, string subId, string valueName, string fieldName, object value) {
			using SqliteDatabase database = new SqliteDatabase();
			Dictionary<string, object> values = new Dictionary<string, object> {
				{ "ID", id }
			};
			if (!string.IsNullOrWhiteSpace(subId)) {
				values.Add("SUBID", subId);
			}
			values.Add("NAME", valueName);
			// convert Boolean to Integer
			values.Add(fieldName, value is bool && fieldName == "BOOLVALUE" ? Convert.ToInt32(value) : value);

			Dictionary<string, object> where = SettingsDb.CreateQueryParams(id, subId, valueName);
			await database.InsertOrUpdateAsync("SETTINGS", values, where).ConfigureAwait(false);
		}

		/// <summary>
		/// Synchronous wrapper for the non-async setters, running SetValueAsync through
		/// AsyncHelper.RunSync.
		/// </summary>
		static void SetValue(string id, string subId, string valueName, string fieldName, object value) {
			AsyncHelper.RunSync(() => SetValueAsync(id, subId, valueName, fieldName, value));
		}

		/// <summary>
		/// Key filter shared by every read, write, delete and count: ID and NAME always, and SUBID
		/// only when subId has non-whitespace text. Without SUBID in the filter, rows with the same
		/// ID and NAME match whatever their SUBID is.
		/// </summary>
		static Dictionary<string, object> CreateQueryParams(string id, string subId, string valueName) {
			Dictionary<string, object> queryParams = new Dictionary<string, object> {
				{ "ID", id }
			};
			if (!string.IsNullOrWhiteSpace(subId)) {
				queryParams.Add("SUBID", subId);
			}
			queryParams.Add("NAME", valueName);
			return queryParams;
		}

		/// <summary>
		/// Selects only the requested value column for the matching rows; each caller decides how
		/// many rows count as a hit.
		/// </summary>
		static List<SettingsValues> GetValue(SqliteDatabase database, string id, string subId, string valueName, string fieldname) {
			return database.Select<SettingsValues>($"SETTINGS", new HashSet<string>() { fieldname }, SettingsDb.CreateQueryParams(id, subId, valueName));
		}

		/// <summary>
		/// Same query as GetValue, but awaited and using SQLite's INDEXED BY, which forces the
		/// SETTINGS_IDNAME index and makes the statement fail if that index cannot be used.
		/// </summary>
		static async Task<List<SettingsValues>> GetValueAsync(SqliteDatabase database, string id, string subId, string valueName, string fieldname) {
			return await database.SelectAsync<SettingsValues>($"SETTINGS INDEXED BY SETTINGS_IDNAME", new HashSet<string>() { fieldname }, SettingsDb.CreateQueryParams(id, subId, valueName)).ConfigureAwait(false); ;
		}

		/// <summary>
		/// The Global overloads below each forward to the general method with ID GLOBAL and an
		/// empty subId.
		/// </summary>
		internal static void SetGlobalStringValue(string valueName, string value) {
			SetStringValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, value);
		}

		internal static Task SetGlobalStringValueAsync(string valueName, string value) {
			return SetStringValueAsync(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, value);
		}

		/// <summary>
		/// With no default given, a missing global string reads back as an empty string.
		/// </summary>
		internal static string GetGlobalStringValue(string valueName) {
			return SettingsDb.GetGlobalStringValue(valueName, string.Empty);
		}

		internal static Task<string> GetGlobalStringValueAsync(string valueName) {
			return SettingsDb.GetGlobalStringValueAsync(valueName, string.Empty);
		}

		internal static string GetGlobalStringValue(string valueName, string defaultValue) {
			return SettingsDb.GetStringValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, defaultValue);
		}

		internal static Task<string> GetGlobalStringValueAsync(string valueName, string defaultValue) {
			return SettingsDb.GetStringValueAsync(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, defaultValue);
		}

		internal static void SetStringValue(string id, string subId, string valueName, string value) {
			SetValue(id, subId, valueName, "STRINGVALUE", value);
		}

		internal static Task SetStringValueAsync(string id, string subId, string valueName, string value) {
			return SetValueAsync(id, subId, valueName, "STRINGVALUE", value);
		}

		/// <summary>
		/// Returns the stored string only when exactly one row matches. No rows, a null list, or
		/// several rows all yield defaultValue; several rows can match when subId is blank and the
		/// ID and NAME exist under more than one SUBID.
		/// </summary>
		internal static string GetStringValue(string id, string subId, string valueName, string defaultValue) {
			string returnValue = string.Empty;
			using (SqliteDatabase database = new SqliteDatabase()) {
				List<SettingsValues> retVal = SettingsDb.GetValue(database, id, subId, valueName, "STRINGVALUE");
				returnValue = retVal?.Count == 1 ? retVal[0].StringValue : defaultValue;
			}

			return returnValue;
		}

		/// <summary>
		/// Async twin of GetStringValue with the same exactly-one-row rule, reading through the
		/// index-hinted GetValueAsync.
		/// </summary>
		internal static async Task<string> GetStringValueAsync(string id, string subId, string valueName, string defaultValue) {
			string returnValue = string.Empty;
			using (SqliteDatabase database = new SqliteDatabase()) {
				List<SettingsValues> retVal = await SettingsDb.GetValueAsync(database, id, subId, valueName, "STRINGVALUE").ConfigureAwait(false);
				returnValue = retVal?.Count == 1 ? retVal[0].StringValue : defaultValue;
			}

			return returnValue;
		}

		internal static void SetGlobalBoolValue(string valueName, bool value) {
			SetBoolValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, value);
		}

		internal static Task SetGlobalBoolValueAsync(string valueName, bool value) {
			return SetBoolValueAsync(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, value);
		}

		internal static bool GetGlobalBoolValue(string valueName, bool defaultValue = false) {
			return SettingsDb.GetBoolValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, defaultValue);
		}

		internal static Task<bool> GetGlobalBoolValueAsync(string valueName, bool defaultValue = false) {
			return SettingsDb.GetBoolValueAsync(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, defaultValue);
		}

		/// <summary>
		/// Stored as 0 or 1, because SetValueAsync converts a bool bound for BOOLVALUE to Int32.
		/// </summary>
		internal static void SetBoolValue(string id, string subId, string valueName, bool value) {
			SetValue(id, subId, valueName, "BOOLVALUE", value);
		}

		internal static Task SetBoolValueAsync(string id, string subId, string valueName, bool value) {
			return SetValueAsync(id, subId, valueName, "BOOLVALUE", value);
		}

		/// <summary>
		/// Same exactly-one-row rule as GetStringValue; the stored integer comes back through the
		/// BoolValue property of SettingsValues.
		/// </summary>
		internal static bool GetBoolValue(string id, string subId, string valueName, bool defaultValue) {
			bool returnValue = false;
			using (SqliteDatabase database = new SqliteDatabase()) {
				List<SettingsValues> retVal = SettingsDb.GetValue(database, id, subId, valueName, "BOOLVALUE");
				returnValue = retVal?.Count == 1 ? retVal[0].BoolValue : defaultValue;
			}

			return returnValue;
		}

		internal static async Task<bool> GetBoolValueAsync(string id, string subId, string valueName, bool defaultValue) {
			bool returnValue = false;
			using (SqliteDatabase database = new SqliteDatabase()) {
				List<SettingsValues> retVal = await SettingsDb.GetValueAsync(database, id, subId, valueName, "BOOLVALUE").ConfigureAwait(false);
				returnValue = retVal?.Count == 1 ? retVal[0].BoolValue : defaultValue;
			}

			return returnValue;
		}

		internal static void SetGlobalIntegerValue(string valueName, int value) {
			SetIntegerValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, value);
		}

		internal static Task SetGlobalIntegerValueAsync(string valueName, int value) {
			return SetIntegerValueAsync(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, value);
		}

		internal static int GetGlobalIntegerValue(string valueName, int defaultValue = 0) {
			return SettingsDb.GetIntegerValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, defaultValue);
		}

		internal static Task<int> GetGlobalIntegerValueAsync(string valueName, int defaultValue = 0) {
			return SettingsDb.GetIntegerValueAsync(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, defaultValue);
		}

		/// <summary>
		/// Integer and long settings share the INTEGERVALUE column, so under the same keys a value
		/// written by either setter is read by either getter.
		/// </summary>
		internal static void SetIntegerValue(string id, string subId, string valueName, int value) {
			SetValue(id, subId, valueName, "INTEGERVALUE", value);
		}

		internal static Task SetIntegerValueAsync(string id, string subId, string valueName, int Value) {
			return SetValueAsync(id, subId, valueName, "INTEGERVALUE", Value);
		}

		internal static int GetIntegerValue(string id, string subId, string valueName, int defaultValue) {
			int returnValue = 0;
			using (SqliteDatabase database = new SqliteDatabase()) {
				List<SettingsValues> retVal = SettingsDb.GetValue(database, id, subId, valueName, "INTEGERVALUE");
				// IntegerValue is cast down to int here, while GetLongValue assigns it to a long
				// unchanged.
				returnValue = retVal?.Count == 1 ? (int)retVal[0].IntegerValue : defaultValue;
			}

			return returnValue;
		}

		internal static async Task<int> GetIntegerValueAsync(string id, string subId, string valueName, int defaultValue) {
			int returnValue = 0;
			using (SqliteDatabase database = new SqliteDatabase()) {
				List<SettingsValues> retVal = await SettingsDb.GetValueAsync(database, id, subId, valueName, "INTEGERVALUE").ConfigureAwait(false);
				returnValue = retVal?.Count == 1 ? (int)retVal[0].IntegerValue : defaultValue;
			}

			return returnValue;
		}

		internal static void SetGlobalLongValue(string valueName, long Value) {
			SetLongValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, Value);
		}

		internal static Task SetGlobalLongValueAsync(string valueName, long Value) {
			return SetLongValueAsync(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, Value);
		}

		internal static long GetGlobalLongValue(string valueName, long defaultValue = 0) {
			return SettingsDb.GetLongValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, defaultValue);
		}

		internal static Task<long> GetGlobalLongValueAsync(string valueName, long defaultValue = 0) {
			return SettingsDb.GetLongValueAsync(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, defaultValue);
		}

		internal static void SetLongValue(string id, string subId, string valueName, long Value) {
			SetValue(id, subId, valueName, "INTEGERVALUE", Value);
		}

		internal static Task SetLongValueAsync(string id, string subId, string valueName, long Value) {
			return SetValueAsync(id, subId, valueName, "INTEGERVALUE", Value);
		}

		internal static long GetLongValue(string id, string subId, string valueName, long defaultValue) {
			long returnValue = 0;
			using (SqliteDatabase database = new SqliteDatabase()) {
				List<SettingsValues> retVal = SettingsDb.GetValue(database, id, subId, valueName, "INTEGERVALUE");
				returnValue = retVal?.Count == 1 ? retVal[0].IntegerValue : defaultValue;
			}

			return returnValue;
		}

		internal static async Task<long> GetLongValueAsync(string id, string subId, string valueName, long defaultValue) {
			long returnValue = 0;
			using (SqliteDatabase database = new SqliteDatabase()) {
				List<SettingsValues> retVal = await SettingsDb.GetValueAsync(database, id, subId, valueName, "INTEGERVALUE").ConfigureAwait(false);
				returnValue = retVal?.Count == 1 ? retVal[0].IntegerValue : defaultValue;
			}

			return returnValue;
		}

		/// <summary>
		/// Float settings use NUMERICVALUE and, unlike the other types, have only synchronous
		/// methods.
		/// </summary>
		internal static void SetGlobalFloatValue(string valueName, float Value) {
			SetFloatValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, Value);
		}

		internal static float GetGlobalFloatValue(string valueName, float defaultValue = 0) {
			return SettingsDb.GetFloatValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, defaultValue);
		}

		internal static void SetFloatValue(string id, string subId, string valueName, float Value) {
			SetValue(id, subId, valueName, "NUMERICVALUE", Value);
		}

		internal static float GetFloatValue(string id, string subId, string valueName, float defaultValue) {
			float returnValue = 0;
			using (SqliteDatabase database = new SqliteDatabase()) {
				List<SettingsValues> retVal = SettingsDb.GetValue(database, id, subId, valueName, "NUMERICVALUE");
				returnValue = retVal?.Count == 1 ? retVal[0].NumericValue : defaultValue;
			}

			return returnValue;
		}

		internal static void SetGlobalStringValues(string valueName, HashSet<string> Values) {
			SetStringValues(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, Values);
		}

		internal static HashSet<string> GetGlobalStringValues(string valueName, HashSet<string> defaultValues) {
			return GetStringValues(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName, defaultValues);
		}

		/// <summary>
		/// Stores a set as one string with each element on its own CRLF-separated line, e.g.
		/// {"a","b"} becomes "a\r\nb". An element that itself contains CRLF comes back as separate
		/// elements. An empty set stores an empty string, which GetStringValues treats as absent.
		/// </summary>
		internal static void SetStringValues(string id, string subId, string valueName, HashSet<string> values) {
			string stringValue = string.Join("\r\n", values);
			SetStringValue(id, subId, valueName, stringValue);
		}

		/// <summary>
		/// Reverses SetStringValues. A missing, empty or whitespace-only stored string returns the
		/// defaultValues instance itself. Otherwise the text is split on CRLF into a new set, so
		/// duplicate lines collapse into one entry.
		/// </summary>
		internal static HashSet<string> GetStringValues(string id, string subId, string valueName, HashSet<string> defaultValues) {
			HashSet<string> returnValue;
			string stringValue = SettingsDb.GetStringValue(id, subId, valueName, string.Empty);
			if (string.IsNullOrWhiteSpace(stringValue)) {
				returnValue = defaultValues;
			}
			else {
				// Regex.Split treats "\r\n" as a pattern, and here it matches only the literal CR
				// LF pair.
				string[] lines = System.Text.RegularExpressions.Regex.Split(stringValue, "\r\n");
				returnValue = new HashSet<string>(lines);
			}
			
			return returnValue;
		}

		internal static void RemoveGlobalValue(string valueName) {
			RemoveValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName);
		}

		/// <summary>
		/// Deletes every row matching the key filter; with a blank subId that covers all SUBIDs
		/// under this ID and NAME.
		/// </summary>
		internal static void RemoveValue(string id, string subId, string valueName) {
			using (SqliteDatabase database = new SqliteDatabase()) {
				database.Delete("SETTINGS", SettingsDb.CreateQueryParams(id, subId, valueName));
			}
		}

		internal static bool ContainsGlobalValue(string valueName) {
			return SettingsDb.ContainsValue(SettingsDb.GLOBALSETTINGSID, string.Empty, valueName);
		}

		/// <summary>
		/// True when at least one row matches the keys, whichever value column it holds. Unlike the
		/// getters, more than one match still counts as present.
		/// </summary>
		internal static bool ContainsValue(string id, string subId, string valueName) {
			bool returnValue = false;
			using (SqliteDatabase database = new SqliteDatabase()) {
				returnValue = database.ExecuteScalar<int>("SETTINGS", "COUNT(*)", SettingsDb.CreateQueryParams(id, subId, valueName)) > 0;
			}

			return returnValue;
		}
	}
}
