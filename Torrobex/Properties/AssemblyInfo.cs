[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Torrobex.Tests")]
