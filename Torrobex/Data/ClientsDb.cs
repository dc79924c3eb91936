/*
 * Manages the WEBCLIENTS table through one lazily created instance, and creating it starts a
 * cleanup of inactive rows older than a week. Saving a client upserts its row by ID with ACTIVE
 * set to 0. A later IsAllowedClient call that finds exactly one row with that ID sets ACTIVE to 1.
 * Each method opens and disposes its own SqliteDatabase, except that IsAllowedClient can use a
 * connection the caller passes in.
 */
using Torrobex.Communication;
using Torrobex.Shared;
using System;
using System.Collections.Generic;
using System.Threading.Tasks;

namespace Torrobex.Data {
  class ClientsDb {
    /// <summary>
    /// The constructor does not await this, so deletion may still be running after Instance
    /// returns. The cutoff is local midnight seven days back, so on a Friday it removes inactive
    /// rows stamped before the previous Friday.
    /// </summary>
    private async void CleanInactiveClients() {
      long OneWeekAgo = DateTime.Today.AddDays(-7).Ticks;
      using (SqliteDatabase Database = new SqliteDatabase()) {
        await Database.ExecuteRawSQLAsync($"DELETE FROM WEBCLIENTS WHERE ACTIVE=0 AND TIMETICKS<{OneWeekAgo}").ConfigureAwait(false);
      }
    }
    internal ClientsDb() { CleanInactiveClients(); }

    static readonly Lazy<ClientsDb> instance = new(() => new());

    internal async Task<bool> SaveClient(Validation validation) {
      bool Result = false;

      if (validation != null) {
        using (SqliteDatabase Database = new SqliteDatabase()) {
          // A conflict on ID updates the existing row and resets ACTIVE to 0. VALIDUNTIL is the
          // validation's Valid ticks plus seven days.
          await Database.InsertOrUpdateAsync("WEBCLIENTS", values: new() {
            ["ACTIVE"] = 0,
            ["ID"] = validation.Id,
            ["CODE"] = validation.Code,
            ["HASH"] = validation.Hash,
            ["CLIENT"] = validation.Description,
            ["TIMETICKS"] = DateTime.UtcNow.Ticks,
            ["VALIDUNTIL"] = new DateTime(validation.Valid).AddDays(7).Ticks,
          }, conflictParams: new() {
            ["ID"] = validation.Id
          }).ConfigureAwait(false);

          Result = !Database.HasError;
        }
      }

      return Result;
    }
    internal async Task<bool> SaveAnonymousClient(Validation validation) {
      bool Result = false;

      if (validation != null) {
        using (SqliteDatabase Database = new SqliteDatabase()) {
          // If the ID already has exactly one row, that check also marks it active. The row
          // matching CODE and HASH is then deleted and the method returns false. Otherwise that
          // row takes this ID and description.
          if (await IsAllowedClient(validation.Id, Database)) {
            await Database.DeleteAsync("WEBCLIENTS", new() {
              ["CODE"] = validation.Code,
              ["HASH"] = validation.Hash
            }).ConfigureAwait(false);
          } else {
            await Database.UpdateAsync("WEBCLIENTS", new() {
              ["ID"] = validation.Id,
              ["CLIENT"] = validation.Description
            }, new() {
              ["CODE"] = validation.Code,
              ["HASH"] = validation.Hash
            }).ConfigureAwait(false);

            Result = !Database.HasError;
          }
        }
      }

      return Result;
    }
    internal async Task<bool> DeleteClients(HashSet<string> ids) {
      bool Result = false;

      using (SqliteDatabase Database = new SqliteDatabase()) {
        Dictionary<string, object> QueryParams = new();
        foreach (string id in ids) {
          // After one delete fails, the remaining IDs are skipped and false is returned. An empty
          // set returns true.
          if (!Database.HasError) {
            QueryParams.Clear();
            QueryParams.Add("ID", id);
            await Database.DeleteAsync("WEBCLIENTS", QueryParams).ConfigureAwait(false);
          }
        }

        Result = !Database.HasError;
      }

      return Result;
    }

    internal async Task<bool> IsAllowedClient(string id, SqliteDatabase database = null) {
      bool Result = false;
      bool MustDispose = false;

      if (database == null) {
        MustDispose = true;
        database = new SqliteDatabase();
      } 
      if (!database.HasError) {
        int Found = await database.ExecuteScalarAsync<int>("WEBCLIENTS", "COUNT(*)", new() {
          ["ID"] = id
        }).ConfigureAwait(false);
        // Zero rows or duplicate rows both deny access.
        Result = Found == 1;

        if (Result) {
          await database.UpdateAsync("WEBCLIENTS", new() {
            ["ACTIVE"] = 1
          }, new() {
            ["ID"] = id
          }).ConfigureAwait(false);
        }

      }
      // Only a connection created here is disposed; a passed one stays with the caller.
      if (MustDispose) { database.Dispose(); }

      return Result;
    }
    internal async Task<List<Desktop>> GetClients() {
      List<Desktop> Result = null;

      using (SqliteDatabase Database = new SqliteDatabase()) {
        // Rows come oldest TIMETICKS first, with columns aliased to NAME and VALID for Desktop.
        Result = await Database.SelectAsync<Desktop>("WEBCLIENTS", new() {
          "ID", "CODE", "CLIENT AS NAME", "TIMETICKS", "VALIDUNTIL AS VALID", "ACTIVE"
        }, order: "TIMETICKS").ConfigureAwait(false);
      }

      // A null query result becomes an empty list.
      return Result ?? new();
    }

    internal static ClientsDb Instance {
      get {
        return instance.Value;
      }
    }
  }
}
