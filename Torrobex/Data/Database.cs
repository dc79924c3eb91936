/*
 * Holds the result of an insert-or-update and a helper that joins a string set with comma-space,
 * so A and B give "A, B".
 */
using System.Collections.Generic;
using System;
using System.Reflection;

namespace Torrobex.Data {
  class InsertOrUpdateResult {
    [Obfuscation(Exclude = true)] public bool Found { get; set; }
    [Obfuscation(Exclude = true)] public int RowsAffected { get; set; }
  }
  static class DbExtensions {
    internal static String AsCommaText(this HashSet<string> values) {
      return String.Join(", ", values);
    }
  }
}
