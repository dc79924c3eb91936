/*
 * Builds parameterized SQLite SELECT, INSERT, UPDATE, DELETE and EXPLAIN QUERY PLAN statements
 * from table names and field dictionaries, and runs them on the shared connection from
 * DataManager.Instance. Each entry method creates a command and hands it to a Prepare helper,
 * which sets CommandText and binds the @ parameters. The command runs only if that helper reports
 * valid input; otherwise the method returns null, 0 or default. Execution goes through three
 * wrappers that retry every 100 ms for up to 30000 ms while SQLite reports Busy or Locked, and set
 * the lasting HasError flag on any other failure or when retries run out. Synchronous variants
 * block on the async ones through AsyncHelper.RunSync.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Threading.Tasks;
using System.Linq;
using Newtonsoft.Json.Linq;
using Torrobex.Json;
using SQLite;
using Torrobex.Shared;

namespace Torrobex.Data {
	internal class SqliteDatabase : IDisposable {
		#region -- CONSTANTS ------------------------------------
		internal const bool Debug = false;
		#endregion

		#region -- HELPERS -------------------------------------
		/// <summary>
		/// True only for a non-null List&lt;T&gt; or HashSet&lt;T&gt;. Such values become an inline
		/// IN list instead of a bound parameter, while arrays or other collections are bound as a
		/// single value.
		/// </summary>
		private static bool IsGenericList(object instance) {
			return instance != null && instance.GetType().IsGenericType && (instance.GetType().GetGenericTypeDefinition() == typeof(List<>) || instance.GetType().GetGenericTypeDefinition() == typeof(HashSet<>));
		}

		private void DebugCommandParamsAndResult<T>(SQLiteCommand command, string recordsAffectedOrValue, List<T> reader = null, Exception ex = null) {
		}

		/// <summary>
		/// Drops everything up to and including the first dot and then adds the prefix, so key
		/// "t.Id" with prefix "QUERY" gives "QUERYId". This keeps parameter names free of dots
		/// while the WHERE text keeps the qualified column.
		/// </summary>
		private static string GetParamName(string field, string prefix) {
			string paramName = field;
			if (paramName.Contains('.')) {
				paramName = paramName.Substring(paramName.IndexOf(".", StringComparison.OrdinalIgnoreCase) + 1, paramName.Length - paramName.IndexOf(".", StringComparison.OrdinalIgnoreCase) - 1);
			}
			paramName = prefix + paramName;

			return paramName;
		}

		/// <summary>
		/// Binds each non-list value as "@" + prefix + name. These names must match the ones
		/// PrepareWhere built with the same prefix. A null or empty dictionary binds nothing.
		/// </summary>
		private static void AddParams(SQLiteCommand command, Dictionary<string, object> commandParams, string prefix = "") {
			if (commandParams != null && commandParams.Count > 0) {
				string paramName;
				foreach (string field in commandParams.Keys) {
					paramName = GetParamName(field, prefix);
					//  Don't bind in the IN (val1, val2, ... valn) clause. Handled separately in the where building code.
					if (!IsGenericList(commandParams[field])) {
						command.Bind("@" + paramName, commandParams[field]);
					}
				}
			}
		}

		private static string PrepareWhere(Dictionary<string, object> commandParams, string prefix = "") {
			string where = string.Empty;

			if (commandParams != null && commandParams.Count > 0) {
				foreach (string field in commandParams.Keys) {
					if (!string.IsNullOrWhiteSpace(where)) {
						where += " AND ";
					}
					where += IsGenericList(commandParams[field]) ? field + " IN (" + CreateCommaList(commandParams[field]) + ")" : field + "=@" + GetParamName(field, prefix);
				}

				if (!string.IsNullOrWhiteSpace(where)) {
					where = " WHERE " + where;
				}
			}
			return where;
		}

		/// <summary>
		/// Returns false without touching the command when the table name is blank or when there
		/// are neither params nor extraParams, so a DELETE never runs without filter text.
		/// extraParams is appended raw after the WHERE and needs its own leading space and keyword:
		/// " WHERE Age &gt; 3" with no params, or " AND ..." with params.
		/// </summary>
		private static bool PrepareDelete(SQLiteCommand command, string tablename, Dictionary<string, object> commandParams, string extraParams) {
			bool valid = true;

			//  No empty table name or empty command params or extra params allowed for a delete -- make sure to prevent truncations
			if (string.IsNullOrWhiteSpace(tablename) || ((commandParams == null || commandParams.Count == 0) && string.IsNullOrWhiteSpace(extraParams))) {
				valid = false;
			} else {
				string where = PrepareWhere(commandParams);

				command.CommandText = "DELETE FROM " + tablename + where + extraParams;

				AddParams(command, commandParams);
			}

			return valid;
		}

		private static bool PrepareSelectSQL(SQLiteCommand command, string sql, Dictionary<string, object> commandParams) {
			bool valid = true;

			if (string.IsNullOrWhiteSpace(sql)) {
				valid = false;
			} else {
				command.CommandText = sql;

				AddParams(command, commandParams);
			}
			return valid;
		}

		private static bool PrepareSelect(SQLiteCommand command, string tablename, HashSet<string> valueFields, Dictionary<string, object> commandParams, string extraParams, string order) {
			bool valid = true;

			//  No empty table name or empty value fields allowed for a select --> use selectSQL for inner joins and union all's etc.
			if (string.IsNullOrWhiteSpace(tablename) || valueFields == null || valueFields.Count == 0) {
				valid = false;
			} else {
				string values = string.Join(", ", valueFields);
				string where = PrepareWhere(commandParams);
				// Trim removes the leading space of " WHERE" so the line break takes its place.
				if (!string.IsNullOrWhiteSpace(where)) {
					where = "\r\n" + where.Trim();
				}

				string ordering = string.IsNullOrWhiteSpace(order) ? string.Empty : "\r\nORDER BY " + order;

				command.CommandText = "SELECT " + values + "\r\nFROM " + tablename + where + extraParams + ordering;

				AddParams(command, commandParams);
			}
			return valid;
		}

		private static bool PrepareInsert(SQLiteCommand command, string tablename, Dictionary<string, object> values) {
			bool valid = true;

			if (string.IsNullOrWhiteSpace(tablename) || values == null || values.Count == 0) {
				valid = false;
			} else {
				string params_sql = string.Empty;
				string values_sql = string.Empty;

				foreach (string field in values.Keys) {
					if (!string.IsNullOrWhiteSpace(values_sql)) {
						values_sql += ", ";
					}
					values_sql += field;

					if (!string.IsNullOrWhiteSpace(params_sql)) {
						params_sql += ", ";
					}
					params_sql += "@" + field;
				}

				command.CommandText = "INSERT INTO " + tablename + " (" + values_sql + ") VALUES (" + params_sql + ")";

				AddParams(command, values);
			}
			return valid;
		}

		/// <summary>
		/// The same WHERE is used twice. Inside the subquery it picks the source value from
		/// fromTablename, and outside it limits the rows of toTablename. Every key must therefore
		/// be a column in both tables, and each parameter is bound once and serves both places.
		/// </summary>
		private static bool PrepareUpdateFromSelect(SQLiteCommand command, string toTablename, string fromTablename, string targetField, string sourceField, Dictionary<string, object> commandParams) {
			bool valid = true;
			
			//  No empty table names, fields or command params allowed for an update -- use updateSQL for specialty queries
			if (string.IsNullOrWhiteSpace(toTablename) || string.IsNullOrWhiteSpace(fromTablename) || string.IsNullOrWhiteSpace(targetField) || string.IsNullOrWhiteSpace(sourceField) || commandParams == null || commandParams.Count == 0) {
				valid = false;
			} else {
				string where = PrepareWhere(commandParams);
				// Example: to "A", from "B", target "X", source "Y", params {"Id":7} gives "UPDATE
				// A SET X=(SELECT Y FROM B WHERE Id=@Id) WHERE Id=@Id".
				command.CommandText = "UPDATE " + toTablename + " SET " + targetField + "=(SELECT " + sourceField + " FROM " + fromTablename + where + ")" + where;
				AddParams(command, commandParams);
			}

			return valid;
		}

		private static bool PrepareUpdate(SQLiteCommand command, string tablename, Dictionary<string, object> values, Dictionary<string, object> commandParams, string extraParams = "") {
			bool valid = true;
			
			//  No empty values for an update -- use updateSQL for specialty queries
			if (values == null || values.Count == 0) {
				valid = false;
			} else {
				string values_sql = string.Empty;

				foreach (string field in values.Keys) {
					if (!string.IsNullOrWhiteSpace(values_sql)) {
						values_sql += ", ";
					}
					values_sql += field + "=@" + field;
				}

				string where = PrepareWhere(commandParams, "QUERY");

				command.CommandText = "UPDATE " + tablename + " SET " + values_sql + where + extraParams;

				// Values are bound without a prefix and conditions with "QUERY", matching the
				// names built above.
				AddParams(command, values);
				AddParams(command, commandParams, "QUERY");
			}
			return valid;
		}

		/// <summary>
		/// Every command comes from the one connection held by DataManager.Instance.
		/// </summary>
		private static SQLiteCommand CreateCommand(string commandText = "") {
			return DataManager.Instance.Connection.CreateCommand(commandText);
		}

		/// <summary>
		/// Error is true only for a transient Busy or Locked failure that the wrappers should
		/// retry.
		/// </summary>
		private class CommandException {
			internal bool Error { get; set; }
			internal Exception Exception { get; set; }
		}

		/// <summary>
		/// Busy and Locked are marked retryable and leave HasError unchanged. Any other exception
		/// sets HasError at once and is not retried, because Error stays false.
		/// </summary>
		private CommandException HandleException(Exception e) {
			CommandException commandException = new CommandException();
			if (e is SQLiteException && ((e as SQLiteException).Result == SQLite3.Result.Busy || (e as SQLiteException).Result == SQLite3.Result.Locked)) {
				//  We need to retry each time and let the caller know an error was encountered even though we're not storing that permanently
				commandException.Error = true;
				commandException.Exception = e;
			} else {
				HasError = true;
				commandException.Exception = e;
			}
			return commandException;
		}
		#endregion

		#region -- QUERY WRAPPERS -------------------------------
		/// <summary>
		/// Retry budget in milliseconds, measured against differences of Environment.TickCount.
		/// </summary>
		private readonly int commandTimeout = 30000;

		/// <summary>
		/// Runs the command and retries on Busy or Locked after 100 ms pauses. It stops when the
		/// command succeeds, fails some other way, or 30000 ms have passed since the first try. On
		/// failure it returns 0 without rethrowing, so callers must check HasError.
		/// </summary>
		private async Task<int> ExecuteNonQuery(SQLiteCommand command) {
			int result;
			CommandException commandException = null;
			int start = Environment.TickCount;
			do {
				// No pause on the first pass, because commandException starts out null.
				if (commandException != null && commandException.Error) {
					await Task.Delay(100).ConfigureAwait(false);
				}

				// Cleared before each try so that a success after a retry ends the loop.
				commandException = null;
				try {
					result = command.ExecuteNonQuery();
				}
				catch (Exception e) {
					result = 0;
					commandException = HandleException(e);
				}
			} while (commandException != null && commandException.Error && Environment.TickCount - start < commandTimeout);
			// A Busy or Locked error still present here means the time budget ran out, so it is
			// now recorded as a lasting error.
			if (commandException != null && commandException.Error) {
				HasError = true;
			}
			if (HasError) {
				DebugCommandParamsAndResult<int>(command, string.Empty, null, commandException?.Exception);
			}
			return result;
		}

		/// <summary>
		/// Same retry scheme as ExecuteNonQuery. Returns default(T) on failure, which for int is 0
		/// and cannot be told from a real zero without HasError.
		/// </summary>
		private async Task<T> ExecuteScalar<T>(SQLiteCommand command) {
			T result = default(T);
			CommandException commandException = null;
			int start = Environment.TickCount;
			do {
				if (commandException != null && commandException.Error) {
					await Task.Delay(100).ConfigureAwait(false);
				}

				commandException = null;
				try {
					result = command.ExecuteScalar<T>();
				}
				catch (Exception e) {
					result = default(T);
					commandException = HandleException(e);
				}
			} while (commandException != null && commandException.Error && Environment.TickCount - start < commandTimeout);
			if (commandException != null && commandException.Error) {
				HasError = true;
			}
			if (HasError) {
				DebugCommandParamsAndResult<int>(command, string.Empty, null, commandException?.Exception);
			}
			return result;
		}

		/// <summary>
		/// Same retry scheme; rows are mapped onto T by ExecuteQuery. Returns null on failure,
		/// which differs from the empty list returned for zero rows.
		/// </summary>
		private async Task<List<T>> ExecuteReader<T>(SQLiteCommand command) {
			List<T> result = null;
			CommandException commandException = null;
			int start = Environment.TickCount;
			do {
				if (commandException != null && commandException.Error) {
					await Task.Delay(100).ConfigureAwait(false);
				}

				commandException = null;
				try {
					result = command.ExecuteQuery<T>();
				}
				catch (Exception e) {
					result = null;
					commandException = HandleException(e);
				}
			} while (commandException != null && commandException.Error && Environment.TickCount - start < commandTimeout);
			if (commandException != null && commandException.Error) {
				HasError = true;
			}
			if (HasError) {
				DebugCommandParamsAndResult<int>(command, string.Empty, null, commandException?.Exception);
			}
			return result;
		}
		#endregion

		/// <summary>
		/// Runs CheckDatabase on the shared manager before any command of this instance is created.
		/// </summary>
		internal SqliteDatabase() {
			DataManager.Instance.CheckDatabase();
		}

		/// <summary>
		/// Set by non-transient errors or exhausted retries and never cleared in this class, so one
		/// failure marks all later calls on the instance.
		/// </summary>
		internal bool HasError { get; private set; }

		/// <summary>
		/// Writes each element inline. Strings are wrapped in single quotes with inner quotes
		/// doubled; other values use their default string form. Example: List{"O'Neil", "x"} gives
		/// "'O''Neil', 'x'", and HashSet{1, 2} gives "1, 2". Null or non-enumerable input gives an
		/// empty string.
		/// </summary>
		internal static string CreateCommaList(object valueList) {
			string commaList = string.Empty;

			if (valueList != null) {
				string quote;
				if (valueList is IEnumerable) {
					foreach (object value in (valueList as IEnumerable)) {
						quote = value is string ? "'" : string.Empty;
						if (!string.IsNullOrWhiteSpace(commaList)) {
							commaList += ", ";
						}
						object text = value is string ? ((string)value).Replace("'", "''") : value;
						commaList += $"{quote}{text}{quote}";
					}
				}
			}
			return commaList;
		}

		/// <summary>
		/// Splits on commas and keeps each piece Convert.ToInt64 accepts. Unparseable or empty
		/// pieces are dropped, duplicates collapse and the set is ascending. Example: "3, 1,x,,3"
		/// gives {1, 3}.
		/// </summary>
		internal static SortedSet<long> StringToSortedSetLong(string values) {
			SortedSet<long> ids = new SortedSet<long>();

			if (!string.IsNullOrWhiteSpace(values)) {
				long temp;
				bool error;
				string[] ids_string = values.Split(',');
				foreach (string id_string in ids_string) {
					temp = 0;
					error = false;
					try {
						temp = Convert.ToInt64(id_string);
					} catch {
						error = true;
					}
					if (!error) {
						ids.Add(temp);
					}
				}
			}

			return ids;
		}

		/// <summary>
		/// Runs the text without parameters and returns the affected-row count, or 0 on failure.
		/// </summary>
		internal async Task<int> ExecuteRawSQLAsync(string sql) {
			SQLiteCommand command = CreateCommand(sql);
			int result = await ExecuteNonQuery(command).ConfigureAwait(false);
			DebugCommandParamsAndResult<int>(command, result.ToString());
			return result;
		}
		/// <summary>
		/// Returns null when sql is blank or the query fails; otherwise returns the mapped rows.
		/// </summary>
		internal async Task<List<T>> SelectSQLAsync<T>(string sql, Dictionary<string, object> commandParams = null) {
			List<T> result = null;
			SQLiteCommand command = CreateCommand();
			if (PrepareSelectSQL(command, sql, commandParams)) {
				result = await ExecuteReader<T>(command).ConfigureAwait(false);
				DebugCommandParamsAndResult<T>(command, result == null ? string.Empty : result.Count.ToString(), result);
			}
			return result;
		}

		#region -- SELECT + EXECUTESCALAR -----------------------------
		/// <summary>
		/// Builds the same SELECT as SelectAsync and prefixes it with EXPLAIN QUERY PLAN. SQLite
		/// then returns plan rows, mapped onto ObjectReader.QueryPlan, instead of data.
		/// </summary>
		internal async Task<List<ObjectReader.QueryPlan>> PlanAsync(string tablename, HashSet<string> valueFields, Dictionary<string, object> commandParams = null, string extraParams = "", string order = "") {
			List<ObjectReader.QueryPlan> result = null;
			SQLiteCommand command = CreateCommand();
			if (PrepareSelect(command, tablename, valueFields, commandParams, extraParams, order)) {
				command.CommandText = "EXPLAIN QUERY PLAN " + command.CommandText;
				result = await ExecuteReader<ObjectReader.QueryPlan>(command).ConfigureAwait(false);
				DebugCommandParamsAndResult<ObjectReader.QueryPlan>(command, result == null ? string.Empty : result.Count.ToString(), result);
			}
			return result;
		}

		/// <summary>
		/// Returns null for a blank table, no fields, or a failed query.
		/// </summary>
		internal async Task<List<T>> SelectAsync<T>(string tablename, HashSet<string> valueFields, Dictionary<string, object> commandParams = null, string extraParams = "", string order = "") {
			List<T> result = null;
			SQLiteCommand command = CreateCommand();
			if (PrepareSelect(command, tablename, valueFields, commandParams, extraParams, order)) {
				result = await ExecuteReader<T>(command).ConfigureAwait(false);
				DebugCommandParamsAndResult<T>(command, result == null ? string.Empty : result.Count.ToString(), result);
			}
			return result;
		}
		/// <summary>
		/// Blocks the calling thread until SelectAsync completes.
		/// </summary>
		internal List<T> Select<T>(string tablename, HashSet<string> valueFields, Dictionary<string, object> commandParams = null, string extraParams = "", string order = "") {
			return AsyncHelper.RunSync(() => SelectAsync<T>(tablename, valueFields, commandParams, extraParams, order));
		}

		/// <summary>
		/// Wraps the single field in a set so PrepareSelect yields "SELECT field FROM ...".
		/// ExecuteScalar then reads the first column of the first row. Invalid input returns
		/// default(T).
		/// </summary>
		internal async Task<T> ExecuteScalarAsync<T>(string tablename, string valueField, Dictionary<string, object> commandParams, string extraParams = "") {
			T result = default(T);
			SQLiteCommand command = CreateCommand();
			if (PrepareSelect(command, tablename, new HashSet<string>() { valueField }, commandParams, extraParams, string.Empty)) {
				result = await ExecuteScalar<T>(command).ConfigureAwait(false);
				DebugCommandParamsAndResult<T>(command, Convert.ToString(result));
			}
			return result;
		}
		internal T ExecuteScalar<T>(string tablename, string valueField, Dictionary<string, object> commandParams, string extraParams = "") {
			return AsyncHelper.RunSync(() => ExecuteScalarAsync<T>(tablename, valueField, commandParams, extraParams));
		}
		#endregion

		#region -- UPDATE + DELETE -----------------------------
		/// <summary>
		/// Returns the changed-row count, or 0 when values is empty or the command fails.
		/// </summary>
		internal async Task<int> UpdateAsync(string tablename, Dictionary<string, object> values, Dictionary<string, object> commandParams, string extraParams = "") {
			int result = 0;
			SQLiteCommand command = CreateCommand();
			if (PrepareUpdate(command, tablename, values, commandParams, extraParams)) {
				result = await ExecuteNonQuery(command).ConfigureAwait(false);
				DebugCommandParamsAndResult<int>(command, result.ToString());
			}
			return result;
		}

		/// <summary>
		/// Returns 0 without running anything if any name is blank or commandParams is empty.
		/// </summary>
		internal async Task<int> UpdateAsync(string toTablename, string fromTablename, string targetField, string sourceField, Dictionary<string, object> commandParams) {
			int result = 0;
			SQLiteCommand command = CreateCommand();
			if (PrepareUpdateFromSelect(command, toTablename, fromTablename, targetField, sourceField, commandParams)) {
				result = await ExecuteNonQuery(command).ConfigureAwait(false);
				DebugCommandParamsAndResult<int>(command, result.ToString());
			}
			return result;
		}

		/// <summary>
		/// Returns 0 without running anything when PrepareDelete rejects the input.
		/// </summary>
		internal async Task<int> DeleteAsync(string tablename, Dictionary<string, object> commandParams, string extraParams = "") {
			int result = 0;
			SQLiteCommand command = CreateCommand();
			if (PrepareDelete(command, tablename, commandParams, extraParams)) {
				result = await ExecuteNonQuery(command).ConfigureAwait(false);
				DebugCommandParamsAndResult<int>(command, result.ToString());
			}
			return result;
		}
		internal int Delete(string tablename, Dictionary<string, object> commandParams, string extraParams = "") {
			return AsyncHelper.RunSync(() => DeleteAsync(tablename, commandParams, extraParams));
		}
		#endregion

		#region -- INSERT + INSERT/UPDATE ----------------------
		/// <summary>
		/// Returns the affected-row count from ExecuteNonQuery, or 0 for a blank table, empty
		/// values or a failure.
		/// </summary>
		internal async Task<int> InsertAsync(string tablename, Dictionary<string, object> values) {
			int result = 0;
			SQLiteCommand command = CreateCommand();
			if (PrepareInsert(command, tablename, values)) {
				result = await ExecuteNonQuery(command).ConfigureAwait(false);
				DebugCommandParamsAndResult<int>(command, result.ToString());
			}
			return result;
		}

		/// <summary>
		/// Counts the rows matching conflictParams plus extraParams. If any exist, the values are
		/// written by an UPDATE with those same conditions; otherwise a new row is inserted. A
		/// failed count reads as 0 and so leads to the insert path. With no conditions at all,
		/// COUNT(*) covers the whole table and the update reaches every row.
		/// </summary>
		internal async Task<InsertOrUpdateResult> InsertOrUpdateAsync(string tablename, Dictionary<string, object> values, Dictionary<string, object> conflictParams, string extraParams = "") {
			var result = new InsertOrUpdateResult();

			SQLiteCommand command = CreateCommand();
			if (PrepareSelect(command, tablename, new HashSet<string>() { "COUNT(*)" }, conflictParams, extraParams, string.Empty)) {
				result.Found = await ExecuteScalar<int>(command).ConfigureAwait(false) > 0;

				var insertUpdateCommand = CreateCommand();
				if (result.Found ? PrepareUpdate(insertUpdateCommand, tablename, values, conflictParams, extraParams) : PrepareInsert(insertUpdateCommand, tablename, values)) {
					result.RowsAffected = await ExecuteNonQuery(insertUpdateCommand).ConfigureAwait(false);
					DebugCommandParamsAndResult<int>(insertUpdateCommand, Json.JsonHelper.ConvertToJson<InsertOrUpdateResult>(result));
				}
			}

			return result;
		}
		#endregion

		/// <summary>
		/// Releases nothing, because the connection comes from DataManager.Instance and is not
		/// closed here.
		/// </summary>
		public void Dispose() { }
	}
}
