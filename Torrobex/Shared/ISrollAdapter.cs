namespace Torrobex.Shared
{ 
        /// <summary>
        /// Flag a scrolling list reads and sets to know whether stored items remain to load from
        /// the database.
        /// </summary>
        interface ISrollAdapter
        {
            bool HasElementsInDb
            {
                get;
                set;
            }
        }
 }
