// The tests reach the app's internal classes (the Db helpers, JsonHelper, Crypt).
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Torrobex.Tests")]
