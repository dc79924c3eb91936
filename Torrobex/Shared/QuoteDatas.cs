/*
 * Name and text of a quote; plain data with no behavior.
 */
namespace Torrobex.Shared
{
    internal class QuoteDatas { 
        internal string Name { get; set; }
        internal string Text { get; set; }
    }
}
