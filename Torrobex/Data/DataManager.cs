/*
 * Opens the app's SQLCipher-encrypted SQLite database through one lazily created instance, and
 * creates or upgrades its schema on first use. The constructor removes a marked demo file, then
 * opens the demo copy if it exists, otherwise the regular file. It builds one list of SQL
 * statements (the full schema for a new file, guarded migrations when the stored version differs)
 * and runs them one at a time. Failures are collected and logged after the constructor finishes.
 * SwitchDemoDatabase toggles the demo copy for the next construction. The two token methods share
 * one semaphore to cache the Firebase Installations token in an encrypted file.
 */
using Android.Gms.Extensions;
using Torrobex.Logs;
using Torrobex.Resources;
using Torrobex.Security;
using Torrobex.Shared;
using Firebase.Installations;
using SQLite;
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Threading;
using System.Threading.Tasks;

namespace Torrobex.Data
{
    /// <summary>
    /// Singleton that owns the opened connection; the file it opens is chosen once, when the Lazy
    /// instance is first built.
    /// </summary>
    internal sealed class DataManager : DatabaseHelper
    {
        /// <summary>
        /// Compared as-is with the argument of SwitchDemoDatabase; any other value leaves the demo
        /// state unchanged.
        /// </summary>
        private static readonly string demoPassword = "DEMO_PASSWORD_PLACEHOLDER";
        /// <summary>
        /// Name of the embedded resource copied out as the demo database.
        /// </summary>
        private static readonly string databasenameDemo = "348deidudemo";
        private static readonly string databasename = "348deidu";
        private static readonly string cloudMessage = "623tfs65126";
        /// <summary>
        /// Marker file name; CheckFakeDB deletes the demo database only when this file and the demo
        /// file are both present.
        /// </summary>
        private static readonly string deleteFilename = "DeleteDemoDB";
        /// <summary>
        /// Passed as the key of the SQLite connection string, so the same value is needed to open
        /// any file this class has created.
        /// </summary>
        private static readonly string dbEncrypt = "DATABASE_KEY_PLACEHOLDER";
        /// <summary>
        /// File name of the demo database; its presence at startup is what makes the constructor
        /// open it instead of the regular file.
        /// </summary>
        private static readonly string databasenameFake = "348deidufake";

        /// <summary>
        /// Result of the last successful switch; starts false and is not read from the file system.
        /// </summary>
        private bool demoMode;
        /// <summary>
        /// Set before the switch is attempted, so only one switch per instance is possible even if
        /// writing the file then fails.
        /// </summary>
        private bool demoSwitched;
        /// <summary>
        /// Full path of the encrypted token file, fixed in the constructor.
        /// </summary>
        private readonly string cmFile;
        private readonly object demoLock = new object();
        /// <summary>
        /// Single-slot async lock around every read and write of the token file and of
        /// Globals.MessageIds.MessageId.
        /// </summary>
        private readonly SemaphoreSlim messageLock = new SemaphoreSlim(1, 1);

        /// <summary>
        /// Adds the SQL that builds the MESSAGESBROAD view; SQLite cannot alter a view, so on an
        /// existing file it is dropped and recreated.
        /// </summary>
        private void CreateMessagesView(List<string> sqls, bool newDatabase)
        {
            // Skipped for a new file, where the view cannot exist yet and the check would only
            // cost a query.
            if (!newDatabase && TableExists("MESSAGESBROAD")) { sqls.Add("DROP VIEW MESSAGESBROAD"); }

            // Received broadcast rows (ISSENDER=0, BROADCAST=1) are shown with GROUPID NULL and
            // BROADCAST 0; e.g. a row with ISSENDER 0, BROADCAST 1, GROUPID 'g' reads as GROUPID
            // NULL, BROADCAST 0, while a sent row keeps 'g' and 1.
            sqls.Add(@"CREATE VIEW MESSAGESBROAD AS SELECT
            ROWID,
            ID,
            FRIENDID,
            MESSAGE,
            TYPE,
            TIMETICKS,
            ISSENDER,
            LIFETIME,
            ALLOWSHARE,
            SENT,
            READED,
            CASE WHEN ISSENDER=0 AND BROADCAST=1 THEN NULL ELSE GROUPID END AS GROUPID,
            COUNT,
            PART,
            FORWARDED,
            HASLINKS,
            WEB,
            QUOTE,
            EDITEDTICKS,
            CASE WHEN ISSENDER=0 AND BROADCAST=1 THEN 0 ELSE BROADCAST END AS BROADCAST
            FROM MESSAGES");
        }

        /// <summary>
        /// Adds the USERPOSTS table and its four indexes to the list; with temp set, the table is
        /// named USERPOSTS_TEMP for the rebuild done during upgrade.
        /// </summary>
        private void CreateUserPosts(List<string> sqls, bool temp = false)
        {
            sqls.Add(@"CREATE TABLE IF NOT EXISTS USERPOSTS" + (temp ? "_TEMP" : string.Empty) + @" (
            POSTID     TEXT NOT NULL,
            ID         TEXT NOT NULL,
            FRIENDID   TEXT,
            CREATETIME INTEGER NOT NULL,
            WRITETIME  INTEGER NOT NULL,
            POST       TEXT NOT NULL,
            READED     INTEGER NOT NULL DEFAULT 0)");
            // The index names carry no _TEMP suffix; only the target table changes.
            sqls.Add("CREATE INDEX IF NOT EXISTS USERPOSTS_ID ON USERPOSTS" + (temp ? "_TEMP" : string.Empty) + " (ID)");
            sqls.Add("CREATE INDEX IF NOT EXISTS USERPOSTS_POSTID ON USERPOSTS" + (temp ? "_TEMP" : string.Empty) + " (POSTID)");
            sqls.Add("CREATE INDEX IF NOT EXISTS USERPOSTS_READED ON USERPOSTS" + (temp ? "_TEMP" : string.Empty) + " (READED)");
            sqls.Add("CREATE INDEX IF NOT EXISTS USERPOSTS_FRIENDID ON USERPOSTS" + (temp ? "_TEMP" : string.Empty) + " (FRIENDID)");
        }

        /// <summary>
        /// Completes a demo switch-off requested earlier: the marker and demo file are deleted
        /// together, and a lone marker or lone demo file is left alone.
        /// </summary>
        private void CheckFakeDB()
        {
            string pathFolder = GetFolder();
            string fileDelete = Path.Combine(pathFolder, deleteFilename);
            string fullPathFake = Path.Combine(pathFolder, databasenameFake);

            if (File.Exists(fileDelete) && File.Exists(fullPathFake))
            {
                File.Delete(fileDelete);
                File.Delete(fullPathFake);
            }
        }

        /// <summary>
        /// Writes the collected constructor errors on a thread-pool task; the constructor does not
        /// wait for it.
        /// </summary>
        private async void TrackConstructorError(List<ConstructorError> errors)
        {
            await Task.Run(() =>
            {
                foreach (ConstructorError item in errors)
                {
                    // Statement failures are flagged Debug, so they go to the debug log; open and
                    // mode failures go to the error log.
                    if (item.Debug) { LogHelper.Debug(item.Tag, item.Message); }
                    else { LogHelper.Error(item.Tag, item.Message); }
                }
            });
        }

        /// <summary>
        /// One deferred log entry built by the constructor.
        /// </summary>
        private class ConstructorError
        {
            internal bool Debug { get; set; }
            internal string Tag { get; set; }
            internal string Message { get; set; }
        }

        /// <summary>
        /// Lazy with default settings, so concurrent first calls still run the constructor only
        /// once.
        /// </summary>
        private static readonly Lazy<DataManager> instance = new Lazy<DataManager>(() => { return new DataManager(); });

        internal static DataManager Instance { get { return instance.Value; } }

        /// <summary>
        /// Each step runs only when the one before it succeeded, and errors are queued instead of
        /// thrown, so construction never fails; on failure no connection is opened.
        /// </summary>
        private DataManager()
        {
            List<ConstructorError> errors = new List<ConstructorError>();
            string pathFolder = GetFolder();
            // Fixed here so the token methods can use it without touching the folder again.
            cmFile = Path.Combine(pathFolder, cloudMessage);

            bool existsDB = false;
            bool error = false;
            string pathDB = string.Empty;

            try
            {
                // Must run before the demo file check below, so a copy marked for deletion is gone
                // and the regular file is opened instead.
                CheckFakeDB();
                pathDB = Path.Combine(pathFolder, databasenameFake);

                // The flag is set only here; on the regular path it is not written.
                if (File.Exists(pathDB)) { Globals.IsFakeDB = true; }
                else { pathDB = Path.Combine(pathFolder, databasename); }
            }
            catch (Exception e)
            {
                // An empty path skips opening entirely.
                pathDB = string.Empty;
                errors.Add(new ConstructorError() { Tag = TAG + " - Mode", Message = e.Message });
            }

            if (!string.IsNullOrWhiteSpace(pathDB))
            {
                // Checked before opening, because the Create flag makes the file exist afterwards
                // and the new-file branch would never run.
                try { existsDB = File.Exists(pathDB); }
                catch (Exception e)
                {
                    error = true;
                    errors.Add(new ConstructorError() { Tag = TAG + " - Exists", Message = e.Message });
                }

                if (!error)
                {
                    // FullMutex serialises use of the connection across threads; the true argument
                    // stores DateTime values as ticks; the key makes SQLCipher encrypt the file.
                    try { connection = new SQLiteConnection(new SQLiteConnectionString(pathDB, SQLiteOpenFlags.ReadWrite | SQLiteOpenFlags.Create | SQLiteOpenFlags.FullMutex, true, dbEncrypt, dateTimeStringFormat: "yyyy'-'MM'-'dd'T'HH':'mm':'ss'.'fff")); }
                    catch (Exception e)
                    {
                        error = true;
                        errors.Add(new ConstructorError() { Tag = TAG + " - Open", Message = e.Message });
                    }

                    if (!error)
                    {
                        // Sets SQLCipher's version 3 compatibility settings; a failure is logged
                        // but the connection is still used.
                        try { connection.Execute("PRAGMA cipher_compatibility=3"); }
                        catch (Exception e) { errors.Add(new ConstructorError() { Tag = TAG + " - Compatibility", Message = e.Message }); }

                        // Uses a rollback journal that is deleted after each transaction; failure
                        // here is ignored without logging.
                        try { connection.Execute("PRAGMA journal_mode=DELETE"); }
                        catch { }

                        List<string> sqls = new List<string>();

                        // A new file gets the complete current schema; an existing file gets only
                        // the migrations below.
                        if (!existsDB)
                        {
                            sqls.Add(@"CREATE TABLE IF NOT EXISTS SETTINGS (
                            ID           TEXT NOT NULL,
                            NAME         TEXT NOT NULL,
                            SUBID        TEXT,
                            BOOLVALUE    NUMERIC(1),
                            INTEGERVALUE INTEGER,
                            NUMERICVALUE NUMERIC,
                            STRINGVALUE  TEXT,
                            PRIMARY KEY (ID, NAME))");
                            sqls.Add("CREATE INDEX IF NOT EXISTS SETTINGS_SUBID ON SETTINGS (SUBID)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS SETTINGS_IDNAME ON SETTINGS (ID,NAME)");

                            sqls.Add(@"CREATE TABLE IF NOT EXISTS ACCOUNTS (
                            ID                TEXT PRIMARY KEY,
                            NAME              TEXT NOT NULL,
                            ACCOUNTNAME       TEXT NOT NULL,
                            PICTURE           TEXT NOT NULL,
                            URL               TEXT NOT NULL,
                            TESTUSER          NUMERIC(1),
                            PROVIDER          INTEGER NOT NULL,
                            EXPIRES           INTEGER NOT NULL,
                            ACCESSTOKEN       TEXT NOT NULL,
                            REFRESHTOKEN      TEXT,
                            ACCESSTOKENSECRET TEXT,
                            SECRET            TEXT,
                            STATUS            TEXT,
                            DETAILS           TEXT,
                            UPDATED           INTEGER NOT NULL DEFAULT 0,
                            ONLINE            NUMERIC(1) NOT NULL DEFAULT 1)");
                            sqls.Add("CREATE UNIQUE INDEX IF NOT EXISTS ACCOUNTS_ID ON ACCOUNTS (ID)");

                            sqls.Add(@"CREATE TABLE IF NOT EXISTS INVITES (
                            ID         TEXT NOT NULL,
                            FRIENDID   TEXT NOT NULL,
                            NAME       TEXT NOT NULL,
                            PICTURE    TEXT NOT NULL,
                            INVITETYPE NUMERIC(1) NOT NULL,
                            TIMETICKS  INTEGER NOT NULL,
                            PRIMARY KEY (ID, FRIENDID))");
                            sqls.Add("CREATE INDEX IF NOT EXISTS INVITES_ID ON INVITES (ID)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS INVITES_TYPE ON INVITES (INVITETYPE)");

                            sqls.Add(@"CREATE TABLE IF NOT EXISTS FRIENDS (
                            ID                TEXT NOT NULL,
                            FRIENDID          TEXT NOT NULL,
                            NAME              TEXT NOT NULL,
                            CUSTOMNAME        TEXT,
                            PICTURE           TEXT NOT NULL,
                            COVERIMAGE        TEXT,
                            DETAILS           TEXT,
                            TIMETICKS         INTEGER NOT NULL,
                            LASTMESSAGE       INTEGER NOT NULL DEFAULT 0,
                            LASTREADED        INTEGER NOT NULL DEFAULT 0,
                            LASTPOST          INTEGER NOT NULL DEFAULT 0,
                            STATUS            TEXT,
                            GROUPOWNER        TEXT,
                            IFOLLOWING        NUMERIC(1) NULL DEFAULT 0,
                            CANGETLOCATION    NUMERIC(1) NULL DEFAULT 0,
                            ISFOLLOWING       NUMERIC(1) NULL DEFAULT 0,
                            ALLOWEDMELOCATION NUMERIC(1) NULL DEFAULT 0,
                            LASTONLINE        INTEGER NOT NULL DEFAULT 0,
                            NEEDSCONFIRM      INTEGER NOT NULL DEFAULT 0,
                            BROADCAST         NUMERIC(1) NOT NULL DEFAULT 0,
                            PRIMARY KEY (ID, FRIENDID))");
                            sqls.Add("CREATE INDEX IF NOT EXISTS FRIENDS_ID ON FRIENDS (ID)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS FRIENDS_NAME ON FRIENDS (NAME)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS FRIENDS_GROUP ON FRIENDS (GROUPOWNER)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS FRIENDS_FRIENDID ON FRIENDS (FRIENDID)");

                            // A message is keyed by all five columns, so two rows may share ID and
                            // FRIENDID if their time, type or direction differ.
                            sqls.Add(@"CREATE TABLE IF NOT EXISTS MESSAGES (
                            ID          TEXT NOT NULL,
                            FRIENDID    TEXT NOT NULL,
                            MESSAGE     TEXT NOT NULL,
                            TYPE        INTEGER NOT NULL,
                            TIMETICKS   INTEGER NOT NULL,
                            ISSENDER    NUMERIC(1) NOT NULL,
                            LIFETIME    INTEGER NOT NULL,
                            ALLOWSHARE  NUMERIC(1) NOT NULL,
                            SENT        INTEGER NOT NULL DEFAULT 0,
                            READED      INTEGER NOT NULL DEFAULT 0,
                            GROUPID     TEXT,
                            QUOTE       TEXT,
                            COUNT       INTEGER NOT NULL DEFAULT 1,
                            PART        INTEGER NOT NULL DEFAULT 1,
                            FORWARDED   NUMERIC(1) NOT NULL DEFAULT 0,
                            HASLINKS    NUMERIC(1) NOT NULL DEFAULT 0,
                            WEB         NUMERIC(1) NOT NULL DEFAULT 0,
                            BROADCAST   NUMERIC(1) NOT NULL DEFAULT 0,
                            EDITEDTICKS INTEGER NOT NULL DEFAULT 0,
                            PRIMARY KEY (ID, FRIENDID, TIMETICKS, TYPE, ISSENDER))");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_IDFRIENDID ON MESSAGES (ID,FRIENDID)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_SENT ON MESSAGES (SENT)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_TYPE ON MESSAGES (TYPE)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_READED ON MESSAGES (READED)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_ISSENDER ON MESSAGES (ISSENDER)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_TIMETICKS ON MESSAGES (TIMETICKS)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_GROUPID ON MESSAGES (GROUPID)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_LIFETIME ON MESSAGES (LIFETIME)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_HASLINKS ON MESSAGES (HASLINKS)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_WEB ON MESSAGES (WEB)");

                            sqls.Add(@"CREATE TABLE IF NOT EXISTS STATES (
                            STATEID TEXT PRIMARY KEY,
                            ID      TEXT NOT NULL,
                            STATUS  TEXT NOT NULL)");
                            sqls.Add("CREATE INDEX IF NOT EXISTS STATES_ID ON STATES (ID)");

                            sqls.Add(@"CREATE TABLE IF NOT EXISTS GROUPMEMBER (
                            ID        TEXT NOT NULL,
                            GROUPID   TEXT NOT NULL,
                            FRIENDID  TEXT NOT NULL,
                            ACTIVE    INTEGER NOT NULL DEFAULT 1,
                            TIMETICKS INTEGER NOT NULL DEFAULT 0,
                            PRIMARY KEY (ID, GROUPID, FRIENDID))");
                            sqls.Add("CREATE INDEX IF NOT EXISTS GROUPMEMBER_ACTIVE ON GROUPMEMBER (ACTIVE)");

                            sqls.Add(@"CREATE TABLE IF NOT EXISTS DELETEDGROUPS (
                            ID         TEXT NOT NULL,
                            GROUPID    TEXT NOT NULL,
                            NAME       TEXT NOT NULL,
                            GROUPOWNER TEXT NOT NULL,
                            PRIMARY KEY (ID, GROUPID))");

                            sqls.Add(@"CREATE TABLE IF NOT EXISTS MUSTCONNECT (
                            ID       TEXT NOT NULL,
                            FRIENDID TEXT NOT NULL,
                            TRYCOUNT INTEGER NOT NULL DEFAULT 0,
                            PRIMARY KEY (ID, FRIENDID))");
                            sqls.Add("CREATE INDEX IF NOT EXISTS MUSTCONNECT_TRYCOUNT ON MUSTCONNECT (TRYCOUNT)");

                            sqls.Add(@"CREATE TABLE IF NOT EXISTS INVITESTOSEND (
                            ID       TEXT NOT NULL,
                            FROMUSER TEXT NOT NULL,
                            TOUSERS  TEXT NOT NULL,
                            PRIMARY KEY (ID))");

                            sqls.Add(@"CREATE TABLE IF NOT EXISTS WEBCLIENTS (
                            ID         TEXT NOT NULL,
                            CLIENT     TEXT NOT NULL,
                            TIMETICKS  INTEGER NOT NULL,
                            CODE       TEXT,
                            HASH       TEXT,
                            ACTIVE     NUMERIC(1) NOT NULL DEFAULT 0,
                            VALIDUNTIL INTEGER,
                            PRIMARY KEY (ID))");
                            sqls.Add("CREATE INDEX IF NOT EXISTS WEBCLIENTS_ACTIVE ON WEBCLIENTS (ACTIVE)");

                            sqls.Add(@"CREATE TABLE IF NOT EXISTS NEWS (
                            ID        INTEGER NOT NULL,
                            TIMETICKS INTEGER NOT NULL,
                            NEWSTEXT  TEXT NOT NULL,
                            READED    NUMERIC(1) NOT NULL DEFAULT 0,
                            PRIMARY KEY (ID))");
                            sqls.Add("CREATE INDEX IF NOT EXISTS NEWS_READED ON NEWS (READED)");

                            // Order matters: the view reads columns of MESSAGES, so it is added
                            // after that table.
                            CreateUserPosts(sqls);
                            CreateMessagesView(sqls, true);

                            // Last in the list, so statistics cover every table and index just
                            // created.
                            sqls.Add("ANALYZE");
                        }
                        else
                        {
                            // The version check runs only for files that existed before this
                            // start, so a new file does not go through the upgrade list.
                            IsNewVersion = GetVersion() != PlatformHelper.Version;

                            if (IsNewVersion)
                            {
                                // The new version is stored before the list below is executed, so
                                // this list is built once per version change whatever the outcome
                                // of its statements.
                                SetVersion();

                                // First in the list, so the file is compacted before the schema
                                // changes run.
                                sqls.Add("VACUUM");

                                // Each check reads the schema as it stands now, before any queued
                                // statement has run.
                                if (!ColumnExists("ACCOUNTS", "TESTUSER", out _)) { sqls.Add("ALTER TABLE ACCOUNTS ADD TESTUSER NUMERIC(1)"); }

                                if (!ColumnExists("GROUPMEMBER", "TIMETICKS", out _)) { sqls.Add("ALTER TABLE GROUPMEMBER ADD TIMETICKS INTEGER NOT NULL DEFAULT 0"); }

                                // SQLite requires a non-null default when adding a NOT NULL column
                                // to an existing table, hence '-' for the rows already present.
                                if (!ColumnExists("DELETEDGROUPS", "NAME", out _)) { sqls.Add("ALTER TABLE DELETEDGROUPS ADD NAME TEXT NOT NULL DEFAULT '-'"); }
                                if (!ColumnExists("DELETEDGROUPS", "GROUPOWNER", out _)) { sqls.Add("ALTER TABLE DELETEDGROUPS ADD GROUPOWNER TEXT NOT NULL DEFAULT '-'"); }

                                if (!ColumnExists("FRIENDS", "COVERIMAGE", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD COVERIMAGE TEXT"); }

                                if (!ColumnExists("FRIENDS", "DETAILS", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD DETAILS TEXT"); }
                                if (!ColumnExists("ACCOUNTS", "DETAILS", out _)) { sqls.Add("ALTER TABLE ACCOUNTS ADD DETAILS TEXT"); }

                                if (!ColumnExists("FRIENDS", "IFOLLOWING", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD IFOLLOWING NUMERIC(1) NULL DEFAULT 0"); }

                                if (!ColumnExists("FRIENDS", "CANGETLOCATION", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD CANGETLOCATION NUMERIC(1) NULL DEFAULT 0"); }

                                if (!ColumnExists("FRIENDS", "ISFOLLOWING", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD ISFOLLOWING NUMERIC(1) NULL DEFAULT 0"); }

                                if (!ColumnExists("FRIENDS", "ALLOWEDMELOCATION", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD ALLOWEDMELOCATION NUMERIC(1) NULL DEFAULT 0"); }

                                if (!ColumnExists("MESSAGES", "COUNT", out _)) { sqls.Add("ALTER TABLE MESSAGES ADD COUNT INTEGER NOT NULL DEFAULT 1"); }
                                if (!ColumnExists("MESSAGES", "PART", out _)) { sqls.Add("ALTER TABLE MESSAGES ADD PART INTEGER NOT NULL DEFAULT 1"); }

                                if (!ColumnExists("MESSAGES", "FORWARDED", out _)) { sqls.Add("ALTER TABLE MESSAGES ADD FORWARDED NUMERIC(1) NULL DEFAULT 0"); }

                                // Same definition as in the new-file branch.
                                if (!TableExists("INVITESTOSEND"))
                                {
                                    sqls.Add(@"CREATE TABLE IF NOT EXISTS INVITESTOSEND (
                                    ID       TEXT NOT NULL,
                                    FROMUSER TEXT NOT NULL,
                                    TOUSERS  TEXT NOT NULL,
                                    PRIMARY KEY (ID))");
                                }

                                // The POSTS table is removed during upgrade, with no data copied
                                // from it.
                                if (TableExists("POSTS")) { sqls.Add("DROP TABLE POSTS"); }

                                // A file without USERPOSTS gets the full table and indexes from
                                // the shared helper.
                                if (!TableExists("USERPOSTS")) { CreateUserPosts(sqls); }

                                if (!IndexExists("MESSAGES_GROUPID")) { sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_GROUPID ON MESSAGES (GROUPID)"); }
                                if (!IndexExists("FRIENDS_NAME")) { sqls.Add("CREATE INDEX IF NOT EXISTS FRIENDS_NAME ON FRIENDS (NAME)"); }

                                if (!ColumnExists("USERPOSTS", "READED", out _)) { sqls.Add("ALTER TABLE USERPOSTS ADD READED INTEGER NOT NULL DEFAULT 0"); }
                                if (!IndexExists("USERPOSTS_READED")) { sqls.Add("CREATE INDEX IF NOT EXISTS USERPOSTS_READED ON USERPOSTS (READED)"); }
                                if (!IndexExists("USERPOSTS_POSTID")) { sqls.Add("CREATE INDEX IF NOT EXISTS USERPOSTS_POSTID ON USERPOSTS (POSTID)"); }

                                // The rebuild is queued only when the call returns true and also
                                // sets its out flag to true.
                                if (ColumnExists("USERPOSTS", "POSTID", out bool colExists) && colExists)
                                {
                                    CreateUserPosts(sqls, true);
                                    // SELECT * copies by column position, so both tables must keep
                                    // the same column order for the data to land in the right
                                    // columns.
                                    sqls.Add("INSERT INTO USERPOSTS_TEMP SELECT * FROM USERPOSTS");
                                    sqls.Add("DROP TABLE USERPOSTS");
                                    // After the rename, the table again has the USERPOSTS name
                                    // that other statements use.
                                    sqls.Add("ALTER TABLE USERPOSTS_TEMP RENAME TO USERPOSTS");
                                }

                                if (!ColumnExists("FRIENDS", "LASTPOST", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD LASTPOST INTEGER NOT NULL DEFAULT 0"); }

                                if (!ColumnExists("MUSTCONNECT", "TRYCOUNT", out _)) { sqls.Add("ALTER TABLE MUSTCONNECT ADD TRYCOUNT INTEGER NOT NULL DEFAULT 0"); }
                                if (!IndexExists("MUSTCONNECT_TRYCOUNT")) { sqls.Add("CREATE INDEX IF NOT EXISTS MUSTCONNECT_TRYCOUNT ON MUSTCONNECT (TRYCOUNT)"); }

                                if (!IndexExists("FRIENDS_FRIENDID")) { sqls.Add("CREATE INDEX IF NOT EXISTS FRIENDS_FRIENDID ON FRIENDS (FRIENDID)"); }

                                if (!IndexExists("ACCOUNTS_ID")) { sqls.Add("CREATE UNIQUE INDEX IF NOT EXISTS ACCOUNTS_ID ON ACCOUNTS (ID)"); }

                                if (!IndexExists("SETTINGS_IDNAME")) { sqls.Add("CREATE INDEX IF NOT EXISTS SETTINGS_IDNAME ON SETTINGS (ID,NAME)"); }

                                if (!IndexExists("MESSAGES_IDFRIENDID")) { sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_IDFRIENDID ON MESSAGES (ID,FRIENDID)"); }

                                if (!IndexExists("MESSAGES_LIFETIME")) { sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_LIFETIME ON MESSAGES (LIFETIME)"); }

                                if (!ColumnExists("FRIENDS", "CUSTOMNAME", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD CUSTOMNAME TEXT"); }

                                if (!ColumnExists("ACCOUNTS", "UPDATED", out _)) { sqls.Add("ALTER TABLE ACCOUNTS ADD UPDATED INTEGER NOT NULL DEFAULT 0"); }
                                if (!ColumnExists("FRIENDS", "LASTONLINE", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD LASTONLINE INTEGER NOT NULL DEFAULT 0"); }
                                if (!ColumnExists("FRIENDS", "NEEDSCONFIRM", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD NEEDSCONFIRM INTEGER NOT NULL DEFAULT 0"); }

                                if (!ColumnExists("FRIENDS", "BROADCAST", out _)) { sqls.Add("ALTER TABLE FRIENDS ADD BROADCAST NUMERIC(1) NOT NULL DEFAULT 0"); }
                                if (!ColumnExists("MESSAGES", "BROADCAST", out _)) { sqls.Add("ALTER TABLE MESSAGES ADD BROADCAST NUMERIC(1) NOT NULL DEFAULT 0"); }

                                // This definition lacks CODE, HASH and VALIDUNTIL compared to the
                                // new-file schema.
                                if (!TableExists("WEBCLIENTS"))
                                {
                                    sqls.Add(@"CREATE TABLE IF NOT EXISTS WEBCLIENTS (
                                    ID        TEXT NOT NULL,
                                    CLIENT    TEXT NOT NULL,
                                    TIMETICKS INTEGER NOT NULL,
                                    ACTIVE    NUMERIC(1) NOT NULL DEFAULT 0,
                                    PRIMARY KEY (ID))");
                                    sqls.Add("CREATE INDEX IF NOT EXISTS WEBCLIENTS_ACTIVE ON WEBCLIENTS (ACTIVE)");
                                }

                                if (!ColumnExists("MESSAGES", "HASLINKS", out _)) { sqls.Add("ALTER TABLE MESSAGES ADD HASLINKS NUMERIC(1) NOT NULL DEFAULT 0"); }
                                if (!IndexExists("MESSAGES_HASLINKS")) { sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_HASLINKS ON MESSAGES (HASLINKS)"); }

                                if (!ColumnExists("MESSAGES", "WEB", out _)) { sqls.Add("ALTER TABLE MESSAGES ADD WEB NUMERIC(1) NOT NULL DEFAULT 0"); }
                                if (!IndexExists("MESSAGES_WEB")) { sqls.Add("CREATE INDEX IF NOT EXISTS MESSAGES_WEB ON MESSAGES (WEB)"); }

                                if (!ColumnExists("WEBCLIENTS", "CODE", out _)) { sqls.Add("ALTER TABLE WEBCLIENTS ADD CODE TEXT"); }
                                if (!ColumnExists("WEBCLIENTS", "HASH", out _)) { sqls.Add("ALTER TABLE WEBCLIENTS ADD HASH TEXT"); }
                                if (!ColumnExists("WEBCLIENTS", "VALIDUNTIL", out _)) { sqls.Add("ALTER TABLE WEBCLIENTS ADD VALIDUNTIL INTEGER"); }

                                if (!ColumnExists("MESSAGES", "QUOTE", out _)) { sqls.Add("ALTER TABLE MESSAGES ADD QUOTE TEXT"); }

                                if (!ColumnExists("MESSAGES", "EDITEDTICKS", out _)) { sqls.Add("ALTER TABLE MESSAGES ADD EDITEDTICKS INTEGER NOT NULL DEFAULT 0"); }

                                if (!TableExists("NEWS"))
                                {
                                    sqls.Add(@"CREATE TABLE IF NOT EXISTS NEWS (
                                    ID        INTEGER NOT NULL,
                                    TIMETICKS INTEGER NOT NULL,
                                    NEWSTEXT  TEXT NOT NULL,
                                    READED    NUMERIC(1) NOT NULL DEFAULT 0,
                                    PRIMARY KEY (ID))");
                                    sqls.Add("CREATE INDEX IF NOT EXISTS NEWS_READED ON NEWS (READED)");
                                }

                                // Queued after all MESSAGES column changes, so the recreated view
                                // can select every column it names.
                                CreateMessagesView(sqls, false);

                                // Resets TIMETICKS for every friend row each time the version
                                // changes.
                                sqls.Add("UPDATE FRIENDS SET TIMETICKS=0");
                                // Runs after all migrations so statistics include the added
                                // indexes.
                                sqls.Add("ANALYZE");
                            }
                        }

                        // Every statement runs on its own, so one failure (e.g. an ALTER for a
                        // column that already exists) is logged and the rest still run.
                        if (sqls.Count > 0)
                        {
                            foreach (string sql in sqls)
                            {
                                try { connection.Execute(sql); }
                                catch (Exception e) { errors.Add(new ConstructorError() { Debug = true, Message = e.Message, Tag = TAG + " - Execute" }); }
                            }
                        }
                    }
                }
            }

            // Errors are logged only after all statements ran, on a background task.
            if (errors.Count > 0) { TrackConstructorError(errors); }
        }

        /// <summary>
        /// Turns the demo copy on or off for the next construction and returns the resulting mode;
        /// with a wrong password, or after a first switch, it returns the current demoMode
        /// unchanged.
        /// </summary>
        internal bool SwitchDemoDatabase(string password)
        {
            // Checked before taking the lock, then the password decides inside the lock.
            if (!demoSwitched)
            {
                lock (demoLock)
                {
                    if (password == demoPassword)
                    {
                        try
                        {
                            demoSwitched = true;

                            string pathFolder = GetFolder();

                            string fullPathFake = Path.Combine(pathFolder, databasenameFake);

                            // With the demo copy present, switching means turning it off: the
                            // marker lets CheckFakeDB delete both files at the next construction.
                            if (File.Exists(fullPathFake))
                            {
                                string fileDelete = Path.Combine(pathFolder, deleteFilename);

                                // Only the existence of this file is checked; its text is not
                                // read.
                                File.WriteAllText(fileDelete, "Delete it.");

                                demoMode = false;
                            }
                            else
                            {
                                // Without a demo copy, the bundled demo database is written to the
                                // demo path, which the constructor opens next time it runs.
                                byte[] byDemoDB = FileResources.GetEmbeddedResourceBytes(Assembly.GetAssembly(typeof(FileResources)), databasenameDemo);

                                File.WriteAllBytes(fullPathFake, byDemoDB);

                                demoMode = true;
                            }
                        }
                        catch (Exception e) { LogHelper.Debug(TAG + " - SwitchDemoDatabase", e.Message); }
                    }
                }
            }

            // The connection already open is not changed by this method.
            return demoMode;
        }

        /// <summary>
        /// Ensures Globals.MessageIds.MessageId holds a token: memory first, then the encrypted
        /// file, then a token request to Firebase Installations.
        /// </summary>
        internal async Task GetCloudMessageToken()
        {
            bool mustSave = false;

            // ConfigureAwait(false) lets the remaining work continue on any thread after the wait.
            await messageLock.WaitAsync().ConfigureAwait(false);

            try
            {
                // The file is read only when memory holds no token, so a value already in memory
                // wins over the file.
                if (string.IsNullOrWhiteSpace(Globals.MessageIds.MessageId) && File.Exists(cmFile))
                {
                    string encryptedJson = await File.ReadAllTextAsync(cmFile).ConfigureAwait(false);
                    Globals.MessageIds.MessageId = Crypt.DecString(encryptedJson);
                }

                if (string.IsNullOrWhiteSpace(Globals.MessageIds.MessageId))
                {
                    // The false argument asks for the cached token without forcing a refresh.
                    InstallationTokenResult messageIDResult = await FirebaseInstallations.Instance.GetToken(false).AsAsync<InstallationTokenResult>();
                    Globals.MessageIds.MessageId = messageIDResult.Token;

                    // Only a token that came from Firebase is saved; one read from the file is
                    // already stored.
                    if (!string.IsNullOrWhiteSpace(Globals.MessageIds.MessageId)) { mustSave = true; }
                }
            }
            catch (Exception ex) { LogHelper.Error(TAG + " - GetCloudMessageToken", ex.Message); }
            finally { messageLock.Release(); }

            // Called after Release, because the semaphore allows one holder and SaveMessageToken
            // waits on it too; calling it inside would block forever.
            if (mustSave && !string.IsNullOrWhiteSpace(Globals.MessageIds.MessageId)) { await SaveMessageToken(Globals.MessageIds.MessageId); }
        }

        /// <summary>
        /// Writes the token in encrypted form only when it differs from the stored one, and returns
        /// whether it did; errors are logged and give false.
        /// </summary>
        internal async Task<bool> SaveMessageToken(string messageId)
        {
            bool result = false;

            await messageLock.WaitAsync().ConfigureAwait(false);

            try
            {
                string oldMessageId = string.Empty;

                if (File.Exists(cmFile))
                {
                    string encryptedJson = await File.ReadAllTextAsync(cmFile).ConfigureAwait(false);
                    oldMessageId = Crypt.DecString(encryptedJson);
                }

                // Ordinal, case-sensitive comparison; e.g. stored "abc" and new "abc" give false
                // and no write, while new "abd" gives true and overwrites the file.
                result = string.IsNullOrWhiteSpace(oldMessageId) || !messageId.Equals(oldMessageId);

                if (result) { await File.WriteAllTextAsync(cmFile, Crypt.EncString(messageId)).ConfigureAwait(false); }
            }
            catch (Exception ex) { LogHelper.Error(TAG + " - SaveMessageToken", ex.Message); }
            finally { messageLock.Release(); }

            return result;
        }

        /// <summary>
        /// Returns the personal folder of the current user and creates it if needed; the database,
        /// marker and token file all live there.
        /// </summary>
        private string GetFolder()
        {
            string pathFolder = string.Empty;
            pathFolder = Environment.GetFolderPath(Environment.SpecialFolder.Personal);

            // An empty path is returned as is, without creating anything.
            if (!string.IsNullOrWhiteSpace(pathFolder) && !Directory.Exists(pathFolder)) { Directory.CreateDirectory(pathFolder); }

            return pathFolder;
        }
    }
}
