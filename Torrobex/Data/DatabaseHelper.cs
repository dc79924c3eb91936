using System;
using System.Collections.Generic;
using System.Reflection;

using SQLite;

using Torrobex.Logs;
using Torrobex.Shared;

namespace Torrobex.Data
{
    class DatabaseHelper
    {
        protected static readonly string TAG = "Database";

        /// <summary>
        /// Cache keyed by exact table name. Only tables that returned at least one column are
        /// stored, and entries are never removed, so columns added to a cached table later will not
        /// be seen.
        /// </summary>
        protected Dictionary<string, List<ColumnInfo>> tableInfos = new Dictionary<string, List<ColumnInfo>>();
        protected SQLiteConnection connection;

        internal bool IsNewVersion { get; set; } = true;

        class IndexColumnInfo
        {
            [Obfuscation(Exclude = true)]
            public int CId { get; set; }
            [Obfuscation(Exclude = true)]
            public int Seq { get; set; }
            [Obfuscation(Exclude = true)]
            public string Name { get; set; }
        }

        protected class ColumnInfo
        {
            [Obfuscation(Exclude = true)]
            public int CId { get; set; }
            [Obfuscation(Exclude = true)]
            public bool Pk { get; set; }
            [Obfuscation(Exclude = true)]
            public string Name { get; set; }
            [Obfuscation(Exclude = true)]
            public string Type { get; set; }
            [Obfuscation(Exclude = true)]
            public bool NotNull { get; set; }
            [Obfuscation(Exclude = true)]
            public string Dflt_Value {  get; set; }
        }

        private static string QuoteIdentifier(string name)
        {
            return "\"" + (name ?? string.Empty).Replace("\"", "\"\"") + "\"";
        }

        private void GetTableInfos(string tablename)
        {
            if (!tableInfos.ContainsKey(tablename))
            {
                try
                {
                    SQLiteCommand command = connection.CreateCommand("PRAGMA table_info(" + QuoteIdentifier(tablename) + ")");
                    List<ColumnInfo> columns = command.ExecuteQuery<ColumnInfo>();
                    // A missing table gives zero rows rather than an error, so only a non-empty
                    // result counts as existing; a missing table is therefore queried again on
                    // every call.
                    if (columns.Count > 0)
                    {
                        tableInfos.Add(tablename, columns);
                    }
                }
                catch (Exception e)
                {
                    LogHelper.Debug(nameof(GetTableInfos), e.Message);
                }
            }
        }

        protected string GetVersion()
        {
            // Stays empty if the query throws, so callers get an empty string instead of an
            // exception.
            string version = string.Empty;
            try
            {
                SQLiteCommand command = connection.CreateCommand("SELECT STRINGVALUE FROM SETTINGS WHERE ID=? AND NAME=?", SettingsDb.GLOBALSETTINGSID, SettingsDb.APPVERSION);
                version = command.ExecuteScalar<string>();
            }
            catch (Exception e)
            {
                LogHelper.Debug(nameof(GetVersion), e.Message);
            }
            return version;
        }

        protected void SetVersion()
        {
            try
            {
                // Deleting before inserting keeps a single version row for this ID and name, even
                // if the insert runs repeatedly; a null platform version is stored as an empty
                // string.
                SQLiteCommand command = connection.CreateCommand("DELETE FROM SETTINGS WHERE ID=? AND NAME=?", SettingsDb.GLOBALSETTINGSID, SettingsDb.APPVERSION);
                command.ExecuteNonQuery();
                command = connection.CreateCommand("INSERT INTO SETTINGS (ID, NAME, STRINGVALUE) VALUES(?, ?, ?)", SettingsDb.GLOBALSETTINGSID, SettingsDb.APPVERSION, PlatformHelper.Version ?? string.Empty);
                command.ExecuteNonQuery();
            }
            catch (Exception e)
            {
                LogHelper.Debug(nameof(SetVersion), e.Message);
            }
        }

        protected bool IndexExists(string indexname)
        {
            List<IndexColumnInfo> columns = null;
            try
            {
                SQLiteCommand command = connection.CreateCommand("PRAGMA index_info(" + QuoteIdentifier(indexname) + ")");
                columns = command.ExecuteQuery<IndexColumnInfo>();
            }
            catch (Exception e)
            {
                LogHelper.Debug(nameof(IndexExists), e.Message);
            }

            return columns?.Count > 0;
        }

        protected bool TableExists(string tablename)
        {
            GetTableInfos(tablename);

            return tableInfos.ContainsKey(tablename);
        }

        protected bool ColumnExists(string tablename, string columnname, out bool isPrimaryKey)
        {
            bool exists = false;
            isPrimaryKey = false;

            GetTableInfos(tablename);

            if (tableInfos.TryGetValue(tablename, out List<ColumnInfo> columns))
            {
                // Matching uses ordinary C# string equality, so it is case-sensitive even though
                // SQLite column names are not.
                ColumnInfo column = columns.Find(c => c.Name == columnname);
                if (column != null)
                {
                    exists = true;
                    // Pk comes from table_info and is true for any column that is part of the
                    // table's primary key.
                    isPrimaryKey = column.Pk;
                }
            }

            return exists;
        }

        internal void Vacuum()
        {
            try
            {
                // VACUUM rebuilds the database file to reclaim unused pages; failures are logged
                // under the TAG prefix.
                connection.Execute("VACUUM");
            }
            catch (Exception e)
            {
                LogHelper.Debug(TAG + " - Execute", e.Message);
            }
        }

        internal void CheckDatabase()
        {
        }

        internal SQLiteConnection Connection
        {
            get
            {
                return connection;
            }
        }
    }
}
